' Lists cheques for the chosen currency and date range, fetched from the WCF service, and lets the
' user record or reverse their deposit into a bank account. BindData reloads the shared field lst
' and binds it to the grid; GenerateVoucher later looks up each selected grid row in lst by
' PaymentId, so both must come from the same load. GenerateVoucher checks the selection, builds a
' balanced voucher of per-cheque bank lines against one combined line on the cheques' common
' account, and opens it in VoucherFrm as a dialog. Only when that dialog returns OK are the
' cheques' statuses changed through the service and the list reloaded.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports LORSAZO.Model

Public Class ChequeDepositListFrm
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(grpDatePeriod)
        SetRTL(grpOptions)
    End Sub

    Private Sub LocalizeMe()
        grpDatePeriod.SetRes("DatePeriod", "")
        grpOptions.SetRes("Options", "")
        lblCurrency.SetRes("Currency", ":")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblLines.SetRes("Lines", ":")
        lblTotal.SetRes("Total", ":")
        lblBank.SetRes("Bank", ":")
        chkShowDeposited.SetRes("ShowDeposited", "")
        btnRefresh.SetRes("Refresh", "")
        btnPreview.SetRes("Preview", "")
        btnPrint.SetRes("Print", "")
        btnDeposit.SetRes("Deposited", "")
        btnReverse.SetRes("Reverse", "")
        btnToExcel.SetRes("ExportToExcel", "")
        colLCAmount.SetRes("Amount", "")
        colAmount.SetRes("Amount", "")
        colNote.SetRes("Note", "")
        colIsPosted.SetRes("IsPosted", "")
        colPaymentDate.SetRes("PaymentDate", "")
        colPaymentNo.SetRes("PaymentNo", "")
        colIsDeposited.SetRes("Deposited", "")
        colCustomerName.SetRes("Customer", "")
        colDocBankName.SetRes("Bank", "")
        colDocDate.SetRes("DueDate", "")
        colDocNo.SetRes("ChequeNo", "")
    End Sub

    Private Sub ChequeDepositListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitiateGridView(grdView, -1)
        FillLookup(ddlCurrency, Model.Common.LookupTypeEnum.Currencies, False, "", True, True, -1, -1, "")
        SetReqField(ddlCurrency)
        SetReqField(dtpFrom)
        SetReqField(dtpTo)
        ' The default period runs from the first to the last day of the current year: one year
        ' after the first day, minus one day.
        dtpFrom.EditValue = New DateTime(Year(Today), 1, 1)
        dtpTo.EditValue = dtpFrom.DateTime.AddYears(1).AddDays(-1)
        dtpFrom.FormatAsDate()
        dtpTo.FormatAsDate()
        colDocDate.FormatAsDate()
        colPaymentDate.FormatAsDate()
        colAmount.FormatAsDecimal(False, True, -1)
        colLCAmount.FormatAsDecimal(False, True, -1)
        colCustomerName.SetColor(Common.ThemeColorType.GroupName)
        colAmount.SetColor(Common.ThemeColorType.MoneyOrange)
        colLCAmount.SetColor(Common.ThemeColorType.MoneyOrange)
        ' The local-currency column caption gets the company's local currency code appended in
        ' parentheses, so it differs from the plain Amount column.
        colLCAmount.Caption &= String.Format(" ({0})", CurrentUser.CurrentCompany.LCCurrencyCode)

        ' Preselecting currency id 1 gives the first BindData a value that CInt can convert.
        ddlCurrency.EditValue = 1
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Using client As New WCFReference.WCFServiceProvider
                ' CInt and CDate throw if an editor is empty; the Catch below shows the error and
                ' leaves the previous lst and grid data in place.
                lst = client.channel.ChequeDepositList(CInt(ddlCurrency.EditValue), CDate(dtpFrom.EditValue), CDate(dtpTo.EditValue), chkShowDeposited.Checked)
            End Using
            grdData.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick
        BindData()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the To date reloads without using the Refresh button.
    ''' </summary>
    Private Sub dtpTo_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            BindData()
        End If
    End Sub

    Private Sub btnToExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnToExcel.ItemClick
        Dim filename As String = FilesHelper.SaveDialog("Cheque_Deposit.xlsx", "")
        If filename <> "" Then
            grdView.ExportToXlsx(filename)
        End If
    End Sub

    Private Sub btnDeposit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeposit.ItemClick
        GenerateVoucher(True)
    End Sub

    Private Sub btnReverse_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReverse.ItemClick
        GenerateVoucher(False)
    End Sub

    ''' <summary>
    ''' Holds the most recently loaded rows; GenerateVoucher calls First on it for each selected
    ''' PaymentId, which throws if a row is missing, and the Catch in GenerateVoucher reports that.
    ''' </summary>
    Dim lst As List(Of Finance.ChequeDeposit)

    Private Sub GenerateVoucher(IsDeposit As Boolean)
        Try
            Dim PaymentIds As List(Of Integer) = grdView.GetSelectedIdsList("PaymentId")

            If PaymentIds.Count = 0 Then
                XtraMessageBox.Show(Res.GetRes("NoRecordsSelected", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' An EditValue of -1 is treated as no bank chosen.
            If qbBank.EditValue = -1 Then
                XtraMessageBox.Show(Res.GetRes("SelectBankAccount", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim accountTypeId As Integer = -1
            Dim accountRefId As Integer = -1
            Dim accountName As String = ""
            Dim Amount, LCAmount As Decimal
            Dim cheq As Finance.ChequeDeposit
            ' Every selected cheque must be undeposited when depositing, deposited when reversing,
            ' and share one RefId; any failure aborts before a voucher is built. Because
            ' accountRefId starts at -1, the first cheque always passes the RefId check. For
            ' example, RefIds 5, 5, 7 stop at the third cheque. Only RefId is compared, and the
            ' account type and name are taken from the last cheque.
            For Each id As Integer In PaymentIds
                cheq = lst.First(Function(x) x.PaymentId = id)
                If cheq.IsDeposited Then
                    If IsDeposit Then
                        XtraMessageBox.Show(Res.GetRes("ChequeAlreadyDeposited", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
                If Not cheq.IsDeposited And Not IsDeposit Then
                    XtraMessageBox.Show(Res.GetRes("OnlyDepositedChequeCanBeReversed", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If (accountRefId <> -1 And cheq.RefId <> accountRefId) Then
                    XtraMessageBox.Show(Res.GetRes("GLAccountDifferentForSelectedCheques", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Running totals feed the single combined line; for example, cheques of 100 and
                ' 250 give Amount 350 against two bank lines of 100 and 250, so the voucher
                ' balances.
                Amount = Amount + cheq.Amount
                LCAmount = LCAmount + cheq.LCAmount
                accountRefId = cheq.RefId
                accountName = cheq.AccountName
                accountTypeId = cheq.AccountTypeId
            Next
            Dim VhrItems As New BindingList(Of Finance.VoucherItem)

            Dim VhrItem As Finance.VoucherItem
            Dim IsAccountCredit As Boolean
            ' On deposit, each cheque debits the chosen bank at its own amount and one line
            ' credits the common account with the total.
            If IsDeposit Then
                IsAccountCredit = True
                For Each id As Integer In PaymentIds
                    cheq = lst.First(Function(x) x.PaymentId = id)
                    ' DocNo joins the cheque's bank name and number with a hyphen, such as
                    ' "BankName-123".
                    VhrItem = New Finance.VoucherItem With {.AccountTypeId = Common.DataSource.Banks, .RefId = qbBank.EditValue, .AccountName = qbBank.QBText, .AccountId = -1, .Description = cheq.PaymentNote, .CurrencyId = ddlCurrency.EditValue, .Debit = cheq.Amount, .Credit = 0, .LCDebit = cheq.LCAmount, .LCCredit = 0, .DocNo = String.Format("{0}-{1}", cheq.DocBankName, cheq.DocNo)}
                    VhrItems.Add(VhrItem)
                Next
                VhrItem = New Finance.VoucherItem With {.AccountTypeId = accountTypeId, .RefId = accountRefId, .AccountName = accountName, .AccountId = -1, .Description = "Cheque Deposit", .DocNo = "Cheque Deposit", .CurrencyId = ddlCurrency.EditValue, .Debit = 0, .Credit = Amount, .LCDebit = 0, .LCCredit = LCAmount}
                VhrItems.Add(VhrItem)
            Else
                ' Reversal mirrors the deposit: the common account is debited with the total, and
                ' each cheque is credited back from the bank.
                IsAccountCredit = False
                VhrItem = New Finance.VoucherItem With {.AccountTypeId = accountTypeId, .RefId = accountRefId, .AccountName = accountName, .AccountId = -1, .Description = "Cheque Deposit", .DocNo = "Cheque Deposit", .CurrencyId = ddlCurrency.EditValue, .Debit = Amount, .Credit = 0, .LCDebit = LCAmount, .LCCredit = 0}
                VhrItems.Add(VhrItem)
                For Each id As Integer In PaymentIds
                    cheq = lst.First(Function(x) x.PaymentId = id)
                    VhrItem = New Finance.VoucherItem With {.AccountTypeId = Common.DataSource.Banks, .RefId = qbBank.EditValue, .AccountName = qbBank.QBText, .AccountId = -1, .Description = cheq.PaymentNote, .CurrencyId = ddlCurrency.EditValue, .Debit = 0, .Credit = cheq.Amount, .LCDebit = 0, .LCCredit = cheq.LCAmount, .DocNo = String.Format("{0}-{1}", cheq.DocBankName, cheq.DocNo)}
                    VhrItems.Add(VhrItem)
                Next
            End If
            ' The voucher is only prepared here; VoucherFrm receives it as a dialog and decides
            ' whether it is accepted.
            Dim Vhr As New Finance.Voucher With {.CompanyId = CurrentUser.CurrentCompany.CompanyId, .Note = "Cheque Deposit", .VhrTypeId = Common.VoucherType.BankCash}
            Vhr.VhrItems = VhrItems
            Dim frm As New VoucherFrm With {.DialogVoucher = True, .Vhr = Vhr}
            If frm.ShowDialog = DialogResult.OK Then
                ' Ids are read again from the grid selection as a string after the modal dialog
                ' closes, and IsAccountCredit tells the service which direction to apply: True
                ' after a deposit and False after a reversal.
                Dim ids As String = grdView.GetSelectedIds("PaymentId")
                Using client As New WCFReference.WCFServiceProvider
                    client.channel.ChequeDepositStatusChange(ids, IsAccountCredit)
                End Using
                ' Reloading refreshes each cheque's deposited flag so that a second deposit of the
                ' same rows is caught by the checks above.
                BindData()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the focused cheque's payment record in a separate, non-modal PaymentFrm, keyed by its
    ''' PaymentId.
    ''' </summary>
    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        If Me.grdView.GetFocusedRow() IsNot Nothing Then
            Dim frm As New PaymentFrm
            Dim obj As Finance.ChequeDeposit = Me.grdView.GetRow(Me.grdView.FocusedRowHandle)
            frm._RecordId = obj.PaymentId
            frm.Show()
        End If
    End Sub
    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        ' Ctrl+F toggles the grid's find panel, and Exit Sub keeps the key from falling through to
        ' the Enter check.
        If e.Control = True AndAlso e.KeyCode = Keys.F Then
            grdView.OptionsFind.AlwaysVisible = Not grdView.OptionsFind.AlwaysVisible
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the double-click handler, which ignores its arguments, so Nothing is
            ' passed for both.
            grdData_DoubleClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the count and total of the selected rows up to date. The total sums LCAmount, not
    ''' Amount, and is shown in the local-currency format; an empty selection resets both boxes to
    ''' "0".
    ''' </summary>
    Private Sub grdView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdView.SelectionChanged
        If grdView.SelectedRowsCount > 0 Then
            txtQuantity.Text = grdView.SelectedRowsCount.ToString
            Dim arr As Integer() = grdView.GetSelectedRows
            Dim Amount As Decimal = 0
            For Each RowHandle As Integer In arr
                Amount += CType(grdView.GetRow(RowHandle), Finance.ChequeDeposit).LCAmount
            Next
            txtAmount.Text = Format(Amount, DataFormatExtensions.GetLCCurrencyFormat(False, False))
        Else
            txtAmount.Text = "0"
            txtQuantity.Text = "0"
        End If
    End Sub

End Class
