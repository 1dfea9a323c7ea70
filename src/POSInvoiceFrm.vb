' Shows one point-of-sale invoice with its payment and, for some order types, its delivery order.
' On load, the lookups and date formats are set up first. Then the invoice, payment and delivery
' rows are fetched from the WCF service and copied into the fields and grids. The details bar
' drives navigation: picking another record stores its id and rebinds. Print preview builds report
' parameters from whatever invoice was last bound.
Imports LORSAZO.Model.POS
Imports System.Drawing.Printing
Imports LORSAZO.Model
Imports DevExpress.XtraPrinting
Imports LORSAZO.Model.Common


Public Class POSInvoiceFrm
    ''' <summary>
    ''' A value of -1 means no existing record, so BindDataRow only sets the "[New]" caption and
    ''' skips all service calls.
    ''' </summary>
    Public _RecordId As Integer = -1
    Dim obj As New Invoice
    ''' <summary>
    ''' The payment and delivery order are reset to Nothing on each bind, so a record without them
    ''' never shows the previous record's values.
    ''' </summary>
    Dim pay As Payment
    Dim del As LORSAZO.Model.CRM.DeliveryOrder
    Public TransType As psTransType
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General", "")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The list control is assigned before LoadControl, which receives the current record
            ' id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            FillLookup(rdoOrderType, Model.Common.LookupTypeEnum.Order_Type, False, "", True)
            FillLookup(ddlStatus, Model.Common.LookupTypeEnum.Delivery_Status, False, True, "", True, -1, -1, "")

            FormatAsDate(dtpInvoiceDate)
            FormatAsDate(dtpOrderDate)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                ' One service connection serves all three fetches and is disposed when the Using
                ' block ends.
                Using svc As New WCFReference.WCFServiceProvider
                    obj = svc.channel.POSInvoiceRow(-1, _RecordId)
                    pay = Nothing
                    ' A PaymentId of -1 means no linked payment, so the payment fields and grid
                    ' are cleared below.
                    If obj IsNot Nothing AndAlso obj.PaymentId <> -1 Then
                        pay = svc.channel.POSPaymentRow(obj.PaymentId)
                    End If
                    del = Nothing
                    ' The delivery order is loaded only for order type 3 with a linked delivery
                    ' id; the same value 3 decides whether the delivery tab is visible.
                    If obj IsNot Nothing AndAlso obj.OrderTypeId = 3 AndAlso obj.DeliveryOrderId <> -1 Then
                        del = svc.channel.DeliveryOrderRow(obj.DeliveryOrderId)
                    End If
                End Using

                If Not obj Is Nothing Then
                    ' Changing the radio group's value here can raise SelectedIndexChanged, which
                    ' keeps the delivery tab in step with the loaded record.
                    rdoOrderType.EditValue = obj.OrderTypeId
                    qbCustomer.EditValue = obj.CustomerId
                    dtpInvoiceDate.EditValue = obj.InvoiceDate
                    txtDiscount.EditValue = obj.DiscountAmount
                    txtInvoiceNo.Text = obj.InvoiceNo

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = String.Format("{0}: {1}", Res.GetRes("Invoice", ""), obj.InvoiceId)
                End If

                If Not pay Is Nothing Then
                    txtChange.Value = pay.ChangeAmount
                    txtPaymentSubTotal.EditValue = pay.PaymentItems.Sum(Function(x) x.Amount)
                    ' The net amount paid is the sum of the payment items minus the change, e.g.
                    ' items of 60 and 50 with change 10 give 110 - 10 = 100.
                    txtPaymentTotal.EditValue = CDec(txtPaymentSubTotal.EditValue) - CDec(txtChange.EditValue)

                    grdPayments.DataSource = pay.PaymentItems
                Else
                    txtChange.Value = 0
                    txtPaymentSubTotal.EditValue = 0
                    txtPaymentTotal.EditValue = 0
                    grdPayments.DataSource = Nothing
                End If

                If Not del Is Nothing Then
                    txtArea.Text = del.DeliveryAreaName
                    txtAgent.Text = del.DeliveryAgentName
                    txtSlot.Text = del.DeliverySlotName
                    dtpOrderDate.DateTime = del.OrderDate
                    txtOrderNo.Text = del.OrderNo
                    ddlStatus.EditValue = del.DeliveryStatusId
                    txtAddress.Text = del.Address
                    txtNote.Text = del.Note
                Else
                    txtArea.Text = ""
                    txtAgent.Text = ""
                    txtSlot.Text = ""
                    dtpOrderDate.EditValue = Nothing
                    txtOrderNo.Text = ""
                    ddlStatus.EditValue = Nothing
                    txtAddress.Text = ""
                    txtNote.Text = ""
                End If

            Else
                Me.Text = Res.GetRes("[New]", "")
            End If

            ' This runs for new records too, so the grid and totals reflect the default invoice
            ' object when nothing was fetched.
            grdItems.DataSource = If(obj Is Nothing, Nothing, obj.InvoiceItems)
            If Not obj Is Nothing Then
                txtSubTotal.EditValue = obj.InvoiceItems.Sum(Function(x) x.LineTotal)
                txtTotal.EditValue = CDec(txtSubTotal.EditValue) - CDec(txtDiscount.EditValue)
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        Return Not err.HasErrors
    End Function


#Region "Events"
    ''' <summary>
    ''' The lookups are filled before binding, so the bound ids for order type and status match
    ''' items that are already loaded.
    ''' </summary>
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_PrintPreview() Handles DetailsBarCtl1.PrintPreview
        PrintPreview(FReport.ReportDestination.PrintPreview)
    End Sub
    Private Sub PrintPreview(dest As FReport.ReportDestination)
        Dim pars As New List(Of ReportParameter)
        pars.Add(New ReportParameter() With {.ParameterName = "PrintedBy", .ParameterValue = CurrentUser.DisplayName})
        pars.Add(New ReportParameter() With {.ParameterName = "CompanyId", .ParameterValue = CurrentUser.CurrentCompany.CompanyId.ToString})
        ' CustomerId and SessionId are sent as -1, so the report selects by invoice and payment
        ' id.
        pars.Add(New ReportParameter() With {.ParameterName = "CustomerId", .ParameterValue = "-1"})
        pars.Add(New ReportParameter() With {.ParameterName = "InvoiceId", .ParameterValue = obj.InvoiceId.ToString})
        pars.Add(New ReportParameter() With {.ParameterName = "PaymentId", .ParameterValue = obj.PaymentId.ToString})
        pars.Add(New ReportParameter() With {.ParameterName = "SessionId", .ParameterValue = "-1"})
        FReport.Show("Cash Invoice", "psCashInvoiceRpt", pars, dest, "")
    End Sub

    Private Sub rdoOrderType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOrderType.SelectedIndexChanged
        ' The order type's value is converted with CInt, so the radio group must hold a value that
        ' converts to an integer.
        If CInt(rdoOrderType.EditValue) = 3 Then
            tabDelivery.PageVisible = True
        Else
            tabDelivery.PageVisible = False
        End If
    End Sub
#End Region
End Class
