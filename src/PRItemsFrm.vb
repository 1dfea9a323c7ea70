' Shows the pending transaction items that the WCF service returns for the current company, the
' Target form type and DimensionValueId, and lets the user pick some of them. The caller sets
' Target, IsForSelection and DimensionValueId before showing the form, because Load reads all
' three to set captions, column visibility and the title, and then calls BindData. Double-click,
' Enter and the Select button all go through SelectItem, which fills SelectedItems and closes with
' OK for the caller to read.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class PRItemsFrm
    ''' <summary>
    ''' Filled only by SelectItem from the grid's selected rows. It is read by the caller after the
    ''' dialog returns OK.
    ''' </summary>
    Public Property SelectedItems As New List(Of PRTransItem)
    Public Property Target As Integer
    Public Property IsForSelection As Boolean = True
    ''' <summary>
    ''' Passed unchanged to PRTransItemPending, so it must be set before the form loads.
    ''' </summary>
    Public Property DimensionValueId As Integer = -1
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        colReqQuantity.SetRes("ReqQty")
        btnRefresh.SetRes("Refresh")
        btnCancel.SetRes("Cancel")
        btnSelect.SetRes("Select")
        colProductName.SetRes("Product")
        colDescription.SetRes("Description")
        colQuantity.SetRes("Qty")
        colStatusId.SetRes("Status")
        colTransNo.SetRes("TransNo")
        colAltTransNo.SetRes("AltTransNo")
        colTransDate.SetRes("Date")
        colRemQuantity.SetRes("RemQty")
        colLineTotal.SetRes("TotalPrice")
        colUnitDiscount.SetRes("UDiscount")
        colCurrencyCode.SetRes("CurrencyCode")
        colItemTypeName.SetRes("ItemTypeName")
        colLCUnitPrice.SetRes("UnitPrice")
    End Sub

    Private Sub PRItemsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView()
        ddlStatus.FillLookup(LookupTypeEnum.PRTRANSITEMSTATUS)

        'CONTROLS FORMAT 
        colUnitPrice.FormatAsDecimal
        colQuantity.FormatAsDecimal
        colLCUnitPrice.FormatAsDecimal
        colLineTotal.FormatAsDecimal
        colTransDate.FormatAsDate
        colRemQuantity.FormatAsDecimal
        colReqQuantity.FormatAsDecimal(False, True, 0)
        colQuantity.SetColor(ThemeColorType.TextROrangeColor)
        colRemQuantity.SetColor(ThemeColorType.TextRGreenColor)
        colReqQuantity.SetColor(ThemeColorType.TextRBlueColor)
        ' A sales order (SMSo) lists customers and shows the requested column as ActualQty. Every
        ' other target labels the reference column Vendor.
        Select Case CType(Target, FormEnum)
            Case FormEnum.SMSo
                colRefName.SetRes("Customer")
                colReqQuantity.SetRes("ActualQty")
            Case Else
                colRefName.SetRes("Vendor")
        End Select
        ' Purchase invoices and sales orders hide both price columns and the currency column.
        If CType(Target, FormEnum) = FormEnum.EXPInv OrElse CType(Target, FormEnum) = FormEnum.SMSo Then
            colUnitPrice.Visible = False
            colLCUnitPrice.Visible = False
            colCurrencyCode.Visible = False
        End If
        If Not IsForSelection Then
            btnSelect.Visible = False
        End If
        ' A target not listed here keeps the designer's title text.
        Select Case CType(Target, FormEnum)
            Case FormEnum.EXPReq
                Text = "Requsitions"
            Case FormEnum.EXPPo
                Text = "Purchase Orders"
            Case FormEnum.EXPInv
                Text = "Purchase Invoices"
            Case FormEnum.SMSo
                Text = "Sales Orders"
            Case FormEnum.SMSq
                Text = "Sales Quotations"
            Case FormEnum.PJPInv
                Text = "Projects Purchase Invoice"
        End Select
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim _LstPendingItems As New List(Of PRTransItem)
            Using _WCF As New WCFServiceProvider
                ' Target goes to the service as its raw integer. The whole result list replaces
                ' the grid source, so Refresh reloads from the service rather than merging.
                _LstPendingItems = _WCF.channel.PRTransItemPending(CurrentUser.CurrentCompany.CompanyId, Target, DimensionValueId)
            End Using
            grdData.DataSource = _LstPendingItems
            ' Groups are expanded so that item rows can be seen and selected without opening each
            ' group.
            grdvData.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        SelectItem()
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectItem()
        End If
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectItem()
    End Sub

    ''' <summary>
    ''' Does nothing when IsForSelection is False, so Enter and double-click are ignored in
    ''' view-only mode.
    ''' </summary>
    Private Sub SelectItem()
        Try
            If IsForSelection Then
                For Each _rowIndex In grdvData.GetSelectedRows
                    ' Negative handles are DevExpress group rows, not items, so they are skipped.
                    If _rowIndex >= 0 Then SelectedItems.Add(grdvData.GetRow(_rowIndex))
                Next
                ' With no data rows selected the form stays open and warns the user.
                If SelectedItems.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("NoItemsSelected"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf SelectedItems.Count > 0 Then
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub grdView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdvData.ValidatingEditor
        If grdvData.FocusedColumn.Name = colReqQuantity.Name Then
            Dim _SelectedItem As PRTransItem = grdvData.GetFocusedRow
            ' Blocks a requested quantity above the row's remaining quantity. For example, with
            ' RemQuantity 5, entering 7 is rejected and the message is formatted with 7, while
            ' entering 5 is accepted.
            If CDec(e.Value) > CDec(_SelectedItem.RemQuantity) Then
                e.ErrorText = String.Format(Res.GetRes("InvalidQuantity"), CDec(e.Value))
                e.Valid = False
            End If
        End If
    End Sub
End Class
