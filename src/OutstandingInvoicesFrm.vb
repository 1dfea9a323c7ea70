' Lists a customer's or vendor's outstanding settlement invoices, fetched from a WCF service, so
' the user can pick some for the caller or open their vouchers. The caller sets RefName and RefId
' before showing the form. Load formats the columns and then calls BindData. Double-click, when
' RefId is set, or Enter copies the selected rows into lstSelectedInvoices and closes with OK. F1
' opens the focused row's voucher and F5 reloads.
Imports System.ComponentModel
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Common

Public Class OutstandingInvoicesFrm
    ''' <summary>
    ''' Rebuilt on each selection. Each entry holds only the invoice number, with the due amount
    ''' stored in LCAmount.
    ''' </summary>
    Public lstSelectedInvoices As List(Of SettlementInvoice)
    Public Sub New()
        InitializeComponent()

        colInvoiceAmount.SetRes("Amount")
        colInvoiceCurCode.SetRes("CUR")
        colInvoiceDate.SetRes("Date")
        colInvoiceDue.SetRes("Due")
        ' Built by hand so the local currency code appears in parentheses after the translated
        ' "Due".
        colInvoiceLCDue.Caption = String.Format("{0} ({1})", Res.GetRes("Due"), CurrentUser.CurrentCompany.LCCurrencyCode)
        colInvoiceNo.SetRes("InvoiceNo")
        colInvoiceNote.SetRes("Note")
        colInvoiceSettledAmount.SetRes("Settled")
        colInvoiceVhrNo.SetRes("GLNo")
        btnExport.SetRes("Export")

        Me.SetRTL
    End Sub
    Public Property RefName As String = "coCustomer"
    ''' <summary>
    ''' With -1, a double-click opens the voucher instead of returning a selection.
    ''' </summary>
    Public Property RefId As Integer = -1
    Private Sub OutstandingInvoicesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.grdvInvoices.InitiateGridView()
        colInvoiceAmount.FormatAsDecimal(False)
        colInvoiceDate.FormatAsDate
        colInvoiceDue.FormatAsDecimal(False)
        colInvoiceSettledAmount.FormatAsDecimal(False)
        colInvoiceLCDue.FormatAsDecimal(False)

        colInvoiceAmount.SetColor(ThemeColorType.Dark)
        colInvoiceSettledAmount.SetColor(ThemeColorType.Info)
        colInvoiceDue.SetColor(ThemeColorType.Warning)


        ' Any other RefName leaves the name column caption unset.
        Select Case RefName
            Case "coCustomer"
                colInvoiceFullName.SetRes("CustomerName")
            Case "coVendor"
                colInvoiceFullName.SetRes("VendorName")
        End Select
        BindData()
    End Sub
    Private Sub BindData()
        Try
            Dim Invoices As BindingList(Of SettlementInvoice)
            Using provider As WCFReference.WCFServiceProvider = New WCFReference.WCFServiceProvider
                ' The provider is disposed right after this call, so the grid keeps only the
                ' returned list.
                Invoices = provider.channel.SettlementInvoice(RefName, RefId, False)
            End Using
            grdInvoices.DataSource = Invoices
        Catch ex As Exception
            ' On any failure the grid keeps its previous data source.
            ex.Show()
        End Try
    End Sub

    Private Sub grdvInvoices_DoubleClick(sender As Object, e As EventArgs) Handles grdvInvoices.DoubleClick
        ' Ignores double-clicks that land on no data row.
        If grdvInvoices.GetFocusedRow Is Nothing Then Exit Sub
        If RefId <> -1 Then
            ItemSelected()
        Else
            ViewVoucher()
        End If
    End Sub

    Private Sub grdvInvoices_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvInvoices.KeyDown
        If e.KeyCode = Keys.F5 Then
            BindData()
        ElseIf e.KeyCode = Keys.F1 Then
            ViewVoucher()
        ElseIf e.KeyCode = Keys.Enter Then
            ItemSelected()
        End If
    End Sub
    Private Sub ViewVoucher()
        Dim _Inv As SettlementInvoice
        _Inv = CType(grdvInvoices.GetFocusedRow, SettlementInvoice)
        If _Inv Is Nothing Then Exit Sub

        Dim FrmVoucher As VoucherFrm
        FrmVoucher = New VoucherFrm
        FrmVoucher.VhrId = _Inv.VhrId
        FrmVoucher.Show()
    End Sub
    Private Sub ItemSelected()
        lstSelectedInvoices = New List(Of SettlementInvoice)
        Dim Ind() As Integer
        Dim Inv As SettlementInvoice
        Ind = grdvInvoices.GetSelectedRows()
        For i = 0 To Ind.Length - 1
            ' GetSelectedRows gives row handles, and GetRow turns each handle into its bound
            ' invoice.
            Inv = CType(grdvInvoices.GetRow(Ind(i)), SettlementInvoice)
            lstSelectedInvoices.Add(New SettlementInvoice With {.InvoiceNo = Inv.InvoiceNo, .LCAmount = Inv.DueAmount})
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        grdvInvoices.ExportToExcel("Outstanding_Invoices")
    End Sub

End Class
