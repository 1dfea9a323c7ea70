' Shows one POS payment: on load it hands the list control and record id to the details bar, then
' fetches the payment over the WCF channel and fills the customer, date, change, number, item grid
' and totals. When the details bar reports another selected record, the id is replaced and the
' same binding runs again. The obj field carries the fetched payment from the fetch into the grid
' and totals.
Imports LORSAZO.WCFReference
Public Class POSPaymentDetailsFrm
    Public _RecordId As Integer = -10
    ''' <summary>
    ''' Starts as an empty Payment, so a form opened with id -1 binds its grid and totals from this
    ''' instance.
    ''' </summary>
    Dim obj As New Model.POS.Payment
    Public TransType As Model.POS.psTransType
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        Me.tabGeneral.SetRTL
    End Sub
    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General")
    End Sub
    Private Sub InitializeControls()
        Try
            Me.DetailsBarCtl1.CurrentListControl = Me.lControl
            Me.DetailsBarCtl1.LoadControl(Me._RecordId)

        Catch ex As System.Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If Me._RecordId <> -1 Then
                Using wcf As New WCFReference.WCFServiceProvider
                    ' If the service returns Nothing, the earlier field values stay but the grid
                    ' is cleared.
                    obj = wcf.channel.POSPaymentRow(Me._RecordId)
                End Using
                If Not obj Is Nothing Then
                    qbCustomer.EditValue = obj.CustomerId
                    dtpPaymentDate.EditValue = obj.PaymentDate
                    txtChange.Value = obj.ChangeAmount
                    txtPaymentNo.Text = obj.PaymentNo
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Text = String.Format("{0}: {1}", PublicMdl.Res.GetRes("Payment"), obj.PaymentId)
                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]")
            End If
            ' With id -1 nothing is fetched, so obj still holds the initial or last fetched
            ' payment.
            grdItems.DataSource = If(obj Is Nothing, Nothing, obj.PaymentItems)
            If Not obj Is Nothing Then
                txtTotal.EditValue = obj.PaymentItems.Sum(Function(x As Model.POS.PaymentItem) x.Amount)
                ' Items of 50 and 30 with change 5 give a total of 80 and a grand total of 75.
                txtGrandTotal.EditValue = CDec(txtTotal.EditValue) - CDec(txtChange.EditValue)
            End If

        Catch ex As System.Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Set before rebinding because BindDataRow reads _RecordId to choose what to fetch.
        Me._RecordId = RecordId
        Me.BindDataRow()
    End Sub
End Class
