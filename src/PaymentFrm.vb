Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' A payment of one of the payment lists, whose kind (TransType) the list sets; one opened by id alone, as from the
''' cheque deposit list, takes its own kind. It holds the party, the bank account the money goes through, the amount and
''' method, the cheque's number, due date and bank, and the invoices it settles. Post writes its voucher.
''' </summary>
Public Class PaymentFrm
    ''' <summary>
    ''' -1 means a new payment. A caller may set it before the form loads, and it is then replaced
    ''' by the id the server returns on save or the record the details bar moves to.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' The payment list sets this before showing the form. When a stored payment is loaded, its own
    ''' kind replaces it.
    ''' </summary>
    Public TransType As fnTransType = fnTransType.ARPmt
    ''' <summary>
    ''' The payment being edited. The invoices grid is bound to its Invoices list, so adding or
    ''' removing invoices changes this object directly.
    ''' </summary>
    Private obj As New Payment
    ''' <summary>The party's account type: 1 customer, 5 vendor, or a bank account for a transfer.</summary>
    Private AccountTypeId As Integer

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(tabInvoices)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.tabInvoices, "Invoices", "")
        SetRes(Me.lblPaymentNo, "PaymentNo", ":")
        SetRes(Me.lblPaymentDate, "PaymentDate", ":")
        SetRes(Me.lblBankAccount, "BankAccount", ":")
        SetRes(Me.lblCurrency, "Currency", ":")
        SetRes(Me.lblAmount, "Amount", ":")
        SetRes(Me.lblPaymentMethod, "PaymentMethod", ":")
        SetRes(Me.lblChequeNo, "ChequeNo", ":")
        SetRes(Me.lblChequeDate, "DueDate", ":")
        SetRes(Me.lblChequeBank, "Bank", ":")
        SetRes(Me.lblNote, "Note", ":")
        btnInvoices.SetRes("OutstandingInvoices", "")
        colInvoiceNo.SetRes("InvoiceNo", "")
        colInvoiceAmount.SetRes("Amount", "")
    End Sub

    ''' <summary>
    ''' Runs once on load, before BindDataRow. It ties the details bar to the list and record, turns
    ''' on posting and printing, fills the lookups and sets formats and required marks.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.PostButton = True
            DetailsBarCtl1.PrintButton = True
            DetailsBarCtl1.LoadControl(_RecordId)
            FillLookup(Me.ddlCurrency, LookupTypeEnum.Currencies, False, "", True, True, -1, -1, "")
            FillLookup(Me.ddlPaymentMethod, LookupTypeEnum.PaymentMethod, False, "", True, True, -1, -1, "")
            dtpPaymentDate.FormatAsDate()
            dtpChequeDate.FormatAsDate()
            txtAmount.FormatAsDecimal()
            colInvoiceAmount.FormatAsDecimal(False)
            SetReqField(dtpPaymentDate)
            SetReqField(ddlCurrency)
            SetReqField(txtAmount)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>The party by the kind of payment: a customer pays in, a vendor is paid, a transfer goes to another bank account.</summary>
    Private Sub SetParty()
        ' This must run after TransType is final, which is why BindDataRow calls it only after a
        ' stored row has set the kind. Sales and purchase payments take the same party as
        ' receivable and payable payments.
        Select Case TransType
            Case fnTransType.ARPmt, fnTransType.SalesPmt
                qbParty.QBType = ListType.Customer
                AccountTypeId = 1
                SetRes(Me.lblParty, "Customer", ":")
            Case fnTransType.APPmt, fnTransType.PurchasePmt
                qbParty.QBType = ListType.Vendor
                AccountTypeId = 5
                SetRes(Me.lblParty, "Vendor", ":")
            Case Else
                qbParty.QBType = ListType.FinBanks
                AccountTypeId = DataSource.Banks
                SetRes(Me.lblParty, "ToBankAccount", ":")
        End Select
        ' A transfer settles no invoice.
        btnInvoices.Enabled = AccountTypeId <> DataSource.Banks
    End Sub

    ''' <summary>
    ''' Fills obj either from the server (a stored id) or with defaults (-1), then copies it to
    ''' every control.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using s As New WCFServiceProvider
                    obj = s.channel.PaymentRow(_RecordId)
                End Using
                ' When the server returns no row, the controls are left as they were.
                If obj Is Nothing Then Exit Sub
                TransType = obj.TransTypeId
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = obj.PaymentNo
            Else
                ' Defaults for a new payment are today, the company's local currency and payment
                ' method 1. The party and bank account are -1, which IsValidForm rejects until the
                ' user picks them.
                obj = New Payment With {.PaymentId = -1, .TransTypeId = TransType, .PaymentDate = Today, .RefId = -1, .BankAccountId = -1,
                    .CurrencyId = CurrentUser.CurrentCompany.LCCurrencyId, .PaymentMethodId = 1}
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
            SetParty()
            txtPaymentNo.Text = obj.PaymentNo
            dtpPaymentDate.DateTime = obj.PaymentDate
            qbParty.EditValue = obj.RefId
            qbBankAccount.EditValue = obj.BankAccountId
            ddlCurrency.EditValue = obj.CurrencyId
            txtAmount.Value = obj.Amount
            ddlPaymentMethod.EditValue = obj.PaymentMethodId
            txtChequeNo.Text = obj.DocNo
            dtpChequeDate.EditValue = obj.DocDate
            txtChequeBank.Text = obj.DocBankName
            txtNote.Text = obj.Note
            grdInvoices.DataSource = obj.Invoices
            grdInvoices.RefreshDataSource()
            ' Status 2 marks a posted payment and 1 any other. The time shown comes from the
            ' record info when there is one.
            DetailsBarCtl1.SetStatus(If(obj.IsPosted, 2, 1), If(obj.RecordInfo Is Nothing, Nothing, obj.RecordInfo.ModifiedAt))
            ' A posted payment can't change.
            tabGeneral.Enabled = Not obj.IsPosted
            tabInvoices.Enabled = Not obj.IsPosted
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Validates, copies the controls into obj and sends it. Rebinding afterwards shows the number,
    ''' status and record info exactly as the server stored them.
    ''' </summary>
    Private Function Save(WithPost As Boolean) As Boolean
        Try
            If IsValidForm() = False Then Return False
            obj.PaymentId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.TransTypeId = TransType
            obj.AccountTypeId = AccountTypeId
            obj.PaymentDate = dtpPaymentDate.DateTime.Date
            obj.RefId = qbParty.EditValue
            obj.PartyName = qbParty.QBText
            obj.BankAccountId = qbBankAccount.EditValue
            obj.BankAccountName = qbBankAccount.QBText
            obj.CurrencyId = CInt(ddlCurrency.EditValue)
            obj.Amount = txtAmount.Value
            obj.PaymentMethodId = CInt(ddlPaymentMethod.EditValue)
            obj.DocNo = txtChequeNo.Text
            ' An empty cheque date is stored as Nothing; otherwise only the date part is kept.
            obj.DocDate = If(dtpChequeDate.EditValue Is Nothing, Nothing, CType(dtpChequeDate.DateTime.Date, Date?))
            obj.DocBankName = txtChequeBank.Text
            obj.Note = txtNote.Text
            obj.IsPosted = WithPost
            Using s As New WCFServiceProvider
                _RecordId = s.channel.PaymentSave(obj, CurrentUser.UserId)
            End Using
            BindDataRow()
            Return True
        Catch ex As Exception
            ' On failure the posted flag is cleared, so obj does not keep a post that did not
            ' happen.
            obj.IsPosted = False
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every check runs before the result is returned, so all missing fields are marked at once
    ''' rather than stopping at the first.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If qbParty.EditValue <= 0 Then err.SetError(qbParty.txtQBField, Res.GetRes("RequiredField", ""))
        If qbBankAccount.EditValue <= 0 Then err.SetError(qbBankAccount.txtQBField, Res.GetRes("RequiredField", ""))
        If CInt(ddlCurrency.EditValue) <= 0 Then err.SetError(ddlCurrency, Res.GetRes("RequiredField", ""))
        If txtAmount.Value <= 0 Then err.SetError(txtAmount, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' An unsaved payment has no report. The report gets the id as a string parameter.
    ''' </summary>
    Private Sub PrintPayment(dest As FReport.ReportDestination)
        If _RecordId = -1 Then Exit Sub
        Dim pars As New List(Of ReportParameter) From {New ReportParameter With {.ParameterName = "PaymentId", .ParameterValue = _RecordId.ToString}}
        FReport.Show(Me.Text, "fnPaymentRpt", pars, dest, "")
    End Sub

#Region "Form Events/Handles"
    Private Sub PaymentFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookups and the details bar must be set up before BindDataRow assigns values to
        ' them.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    ''' <summary>
    ''' After "save and new", the form binds a blank payment. TransType stays unchanged, so the new
    ''' payment keeps the same kind.
    ''' </summary>
    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save(e.WithPost)
        If e.Succeded = True And e.SaveAndNew = True Then
            _RecordId = -1
            BindDataRow()
        End If
    End Sub

    Private Sub DetailsBarCtl1_Print() Handles DetailsBarCtl1.Print
        PrintPayment(FReport.ReportDestination.PrintToPrinter)
    End Sub

    Private Sub DetailsBarCtl1_PrintPreview() Handles DetailsBarCtl1.PrintPreview
        PrintPayment(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>Adds the party's outstanding invoices that the user picks, each for what is still due, and pays their total.</summary>
    Private Sub btnInvoices_Click(sender As Object, e As EventArgs) Handles btnInvoices.Click
        ' Outstanding invoices need a party. Account type 1 looks up a customer's invoices and any
        ' other type a vendor's; transfers never get here because the button is disabled for them.
        If qbParty.EditValue <= 0 Then Exit Sub
        Dim frm As New OutstandingInvoicesFrm With {.RefName = If(AccountTypeId = 1, "coCustomer", "coVendor"), .RefId = qbParty.EditValue}
        If frm.ShowDialog() = DialogResult.OK Then
            ' Invoices already listed, matched by invoice number, are not added twice. The amount
            ' is then replaced by the local-currency total of all listed invoices.
            obj.Invoices.AddRange(frm.lstSelectedInvoices.Where(Function(x) Not obj.Invoices.Any(Function(i) i.InvoiceNo = x.InvoiceNo)))
            grdInvoices.RefreshDataSource()
            txtAmount.Value = obj.Invoices.Sum(Function(x) x.LCAmount)
        End If
    End Sub

    Private Sub grdvInvoices_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvInvoices.KeyDown
        If e.KeyCode = Keys.Delete AndAlso grdvInvoices.GetFocusedRow() IsNot Nothing Then
            ' The focused row is the invoice object itself, so removing it from obj.Invoices drops
            ' it from the payment.
            obj.Invoices.Remove(grdvInvoices.GetFocusedRow())
            grdInvoices.RefreshDataSource()
        End If
    End Sub
#End Region

End Class
