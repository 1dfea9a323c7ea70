' Handles the voucher line grid and the toolbar of the voucher form: editing, validating, browsing
' and deleting lines, keeping the debit, credit and balance totals current, printing, moving
' between vouchers, unposting and reversing. Grid events first call RefreshFocusedRow so that
' FocusedRow holds the line under the cursor, then CellValueChanged and QBrowseLists change that
' line and call CalculateTotals. Most edits call SetMode(VhrMode.Changed) to enable the save
' buttons. Deleted lines stay in Vhr.VhrItems with IsDeleted set; the grid filter hides them and
' CalculateTotals skips them.
Imports DevExpress.XtraEditors

Partial Public Class VoucherFrm
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick
        ' FocusedRow may be stale here, since this handler does not call RefreshFocusedRow.
        If FocusedRow Is Nothing Then Exit Sub
        ' Dimension columns carry their dimension id in the column name, so a double-click there
        ' opens a form for that dimension; any other column opens a form for the line's account
        ' and currency.
        If grdView.FocusedColumn.Name.StartsWith("colDim") Then
            ' The name suffix converts implicitly to Integer, so "colDim3" gives 3; a suffix that
            ' is not a number throws.
            Dim DimId As Integer = grdView.FocusedColumn.Name.Replace("colDim", "")
            Dim frm As New SODFrm
            frm.DimensionId = DimId

            Dim DimValue = FocusedRow.Dimensions.Find(Function(x) x.DimensionId = DimId)
            If DimValue IsNot Nothing Then frm.DimensionValueId = DimValue.ValueId
            ' Passes -1 as the currency here, while the account branch passes the line's own
            ' currency.
            frm.CurrencyId = -1
            frm.Show()
        Else
            Dim frm As New SOAFrm
            frm.AccountTypeId = FocusedRow.AccountTypeId
            frm.RefId = FocusedRow.RefId
            frm.CurrencyId = FocusedRow.CurrencyId
            frm.Show()
        End If

    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
        ' A CurrencyId of -1 marks a line whose currency has not been set yet; only such lines get
        ' the defaults below.
        If FocusedRow.CurrencyId = -1 Then
            FocusedRow.CurrencyId = CurrentUser.CurrentCompany.LCCurrencyId
            ' Index Count - 2 is used because the code treats the last item in VhrItems as the new
            ' line, so at least one earlier line must exist to copy from.
            If Vhr.VhrItems.Count > 1 Then
                Dim entry As Model.Finance.VoucherItem = Vhr.VhrItems(Vhr.VhrItems.Count - 2)
                FocusedRow.Description = entry.Description
                FocusedRow.DocNo = entry.DocNo

                ' Totals are recalculated first so that txtBalance reflects every line before the
                ' new line is filled.
                CalculateTotals()
                Dim BalanceT As Decimal = txtBalance.EditValue
                ' Balance is debit minus credit, so the new line takes the opposite side to bring
                ' it to zero. For example, debits of 800 and credits of 500 give 300, and the new
                ' line gets a credit of 300. The LC amount is set to the same value because the
                ' line was just set to the local currency.
                If BalanceT > 0 Then
                    FocusedRow.Credit = BalanceT
                    FocusedRow.LCCredit = BalanceT
                    CalculateTotals()
                ElseIf BalanceT < 0 Then
                    FocusedRow.Debit = Math.Abs(BalanceT)
                    FocusedRow.LCDebit = Math.Abs(BalanceT)
                    CalculateTotals()
                End If

            End If
        End If
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' The filter looks up each line object from its source row; a deleted line is hidden, and
        ' e.Handled stops the grid's own filter from showing it again.
        Dim entry As Model.Finance.VoucherItem = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If entry IsNot Nothing Then
            If entry.IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
        If FocusedRow Is Nothing Then Exit Sub
        txtAccountName.Text = FocusedRow.GLAccountNameFull
    End Sub
    Private Sub RefreshFocusedRow()
        Try
            ' GetRow returns the line object at the focused handle; FocusedRow is shared by every
            ' handler in this class.
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        CellValueChanged(e.Column.Name)
    End Sub

    Private Sub CellValueChanged(ColumnName As String)
        Dim LCDP As Integer
        Try

            ' Any edit marks the voucher as changed before the column-specific work runs.
            If IsNothing(FocusedRow) Then Exit Sub
            SetMode(VhrMode.Changed)
            LCDP = CurrentUser.CurrentCompany.LCDecimalPlaces
            Select Case ColumnName
                Case colAccountTypeId.Name
                    ' Changing the account type clears the chosen account, because the old
                    ' reference belongs to a different list.
                    If FocusedRow IsNot Nothing Then
                        FocusedRow.RefId = -1
                        FocusedRow.AccountName = ""
                        FocusedRow.GLAccountName = ""
                        FocusedRow.AccountNo = ""
                    End If
                Case colCurrencyId.Name
                    If FocusedRow IsNot Nothing Then
                        Dim Exch As Model.Common.Exchange
                        ' Asks the service for the rate from the line currency to the local
                        ' currency on the voucher date; both LCRate and LCRateTrns start from that
                        ' rate.
                        Using channel As New WCFReference.WCFServiceProvider
                            Exch = channel.channel.Exchange(CurrentUser.CurrentCompany.CompanyId, FocusedRow.CurrencyId, CurrentUser.CurrentCompany.LCCurrencyId, dtpVhrDate.EditValue)
                        End Using
                        If Exch IsNot Nothing Then
                            FocusedRow.ExchangeId = Exch.ExchangeId
                            FocusedRow.ExchDate = Exch.ExchDate
                            FocusedRow.LCRate = Exch.ExchRate
                            FocusedRow.LCRateTrns = Exch.ExchRate
                        Else
                            FocusedRow.ExchangeId = -1
                            FocusedRow.ExchDate = Today
                            FocusedRow.LCRate = 1
                            FocusedRow.LCRateTrns = 1
                            If FocusedRow.CurrencyId <> CurrentUser.CurrentCompany.LCCurrencyId Then
                                XtraMessageBox.Show(String.Format("{0} {1}", Res.GetRes("NoExchangeRateFor", ""), ddlCurrency.GetDisplayText(FocusedRow.CurrencyId)), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                        ' Recursion into the rate case recomputes the LC amount with the new rate.
                        CellValueChanged(colLCRateTrns.Name)

                    End If
                Case colDebit.Name
                    ' A line keeps only one side: entering a non-zero debit clears the credit, but
                    ' entering zero leaves the credit as it was.
                    If FocusedRow.Debit <> 0 Then
                        FocusedRow.Credit = 0
                        FocusedRow.LCCredit = 0
                    End If
                    ' The amount is rounded to the local currency's decimal places, then converted
                    ' and rounded again. For example, with 2 places, 12.3449 becomes 12.34, and at
                    ' a rate of 1.5 LCDebit is 18.51.
                    FocusedRow.Debit = Math.Round(FocusedRow.Debit, LCDP)
                    FocusedRow.LCDebit = FocusedRow.Debit * FocusedRow.LCRateTrns
                    FocusedRow.LCDebit = Math.Round(FocusedRow.LCDebit, LCDP)
                    CalculateTotals()
                Case colCredit.Name
                    ' Mirrors the debit case: a non-zero credit clears the debit side, and the
                    ' credit is rounded, converted with LCRateTrns and rounded again.
                    If FocusedRow.Credit <> 0 Then
                        FocusedRow.Debit = 0
                        FocusedRow.LCDebit = 0
                    End If
                    FocusedRow.Credit = Math.Round(FocusedRow.Credit, LCDP)
                    FocusedRow.LCCredit = FocusedRow.Credit * FocusedRow.LCRateTrns
                    FocusedRow.LCCredit = Math.Round(FocusedRow.LCCredit, LCDP)
                    CalculateTotals()
                Case colLCRateTrns.Name
                    ' Only the side that holds an amount is converted; if both sides are zero,
                    ' nothing changes except the totals.
                    If FocusedRow.Debit <> 0 Then
                        FocusedRow.LCDebit = FocusedRow.Debit * FocusedRow.LCRateTrns
                        FocusedRow.LCDebit = Math.Round(FocusedRow.LCDebit, LCDP)
                    ElseIf FocusedRow.Credit <> 0 Then
                        FocusedRow.LCCredit = FocusedRow.Credit * FocusedRow.LCRateTrns
                        FocusedRow.LCCredit = Math.Round(FocusedRow.LCCredit, LCDP)
                    End If
                    CalculateTotals()
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try

            ' In a read-only grid every shortcut is ignored, including Ctrl+S.
            If grdView.Editable = False Then Exit Sub
            If e.KeyCode = Keys.F1 Then
                QBrowseLists()
            ElseIf e.Control = True AndAlso e.KeyCode = Keys.S Then
                Save(False, False, False)
            ElseIf e.KeyCode = Keys.Delete Then
                If FocusedRow IsNot Nothing Then
                    Dim ColumnName As String = grdView.FocusedColumn.Name
                    ' Delete on a dimension cell removes only that dimension value from the line;
                    ' RefreshData makes the cell show the change.
                    If ColumnName.Contains("colDim") Then
                        Dim DimId As Integer = ColumnName.Replace("colDim", "")
                        If FocusedRow.Dimensions.Exists(Function(x) x.DimensionId = DimId) Then
                            FocusedRow.Dimensions.Remove(FocusedRow.Dimensions.Find(Function(x) x.DimensionId = DimId))
                            grdView.RefreshData()
                            SetMode(VhrMode.Changed)
                        End If
                    Else
                        Select Case ColumnName
                            ' Delete on the account type cell deletes the whole line after
                            ' confirmation. The line number in the prompt is the visible index
                            ' plus 1, so hidden deleted lines are not counted.
                            Case colAccountTypeId.Name
                                If XtraMessageBox.Show(String.Format(Res.GetRes("SureToDeleteVoucherLine", ""), (grdView.GetVisibleIndex(grdView.FocusedRowHandle) + 1).ToString), ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    ' The line is only flagged, not removed; the row filter then
                                    ' hides it and CalculateTotals leaves it out.
                                    FocusedRow.IsDeleted = True
                                    grdView.RefreshData()
                                    CalculateTotals()
                                    SetMode(VhrMode.Changed)
                                End If
                        End Select
                    End If

                End If

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdView.ValidatingEditor
        ' An empty value passes validation without a lookup.
        If e.Value Is Nothing OrElse e.Value.ToString = "" Then Exit Sub
        Using channel As New WCFReference.WCFServiceProvider
            Dim result As Model.Common.QuickSearchResult
            Dim ListT As Model.Common.ListType
            ' Only the account name column is looked up. The account type picks the list to
            ' search, where 1 to 5 map to customer, employee, student, donor and vendor.
            If grdView.FocusedColumn.Name = colRefName.Name Then
                Select Case FocusedRow.AccountTypeId
                    Case 1 'Customer
                        ListT = Model.Common.ListType.Customer
                    Case 2 'Employee
                        ListT = Model.Common.ListType.Employee
                    Case 3 'Student
                        ListT = Model.Common.ListType.Student
                    Case 4 'Donor
                        ListT = Model.Common.ListType.Donor
                    Case 5 'Vendor
                        ListT = Model.Common.ListType.Vendor
                End Select
                result = channel.channel.QuickLookup(ListT, e.Value.ToString, CurrentUser.CurrentCompany.CompanyId)
                ' On a match, the typed text is replaced with the matching record's name and the
                ' reference id is stored. With no match, e.Valid is False and the editor stays
                ' open.
                If result IsNot Nothing Then
                    FocusedRow.RefId = result.RecordId
                    FocusedRow.AccountName = result.RecordName
                    e.Value = result.RecordName
                    FocusedRow.AccountNo = result.Description
                Else
                    e.Valid = False
                End If
            End If
        End Using
    End Sub

    Private Sub QBrowseLists()
        Select Case grdView.FocusedColumn.Name
            ' F1 on the rate cell opens a dialog that shows the date, the default rate and the
            ' line rate; after OK, the new line rate is applied through CellValueChanged so that
            ' the LC amounts follow.
            Case colLCRateTrns.Name
                If FocusedRow Is Nothing Then Exit Sub
                Dim frm As New VhrItemExchRateFrm
                frm.ExchDate = FocusedRow.ExchDate
                frm.LCRate = FocusedRow.LCRate
                frm.LCRateTrns = FocusedRow.LCRateTrns
                If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    FocusedRow.LCRateTrns = frm.txtLCRateTrns.EditValue
                    CellValueChanged(colLCRateTrns.Name)
                    SetMode(VhrMode.Changed)
                End If
            Case colRefName.Name
                If FocusedRow Is Nothing Then Exit Sub
                Dim QBR As QBrowseResult = Nothing
                ' Picks the list to browse by account type, using the same mapping as
                ' ValidatingEditor; the customer call alone passes 1 rather than -1 in its fourth
                ' argument.
                Select Case FocusedRow.AccountTypeId
                    Case 1 'Customer
                        QBR = QBrowse.ShowListView(Model.Common.ListType.Customer, -1, -1, 1, -1, True)
                    Case 2 'Employee
                        QBR = QBrowse.ShowListView(Model.Common.ListType.Employee, -1, -1, -1, -1, True)
                    Case 3 'Student
                        QBR = QBrowse.ShowListView(Model.Common.ListType.Student, -1, -1, -1, -1, True)
                    Case 4 'Donor
                        QBR = QBrowse.ShowListView(Model.Common.ListType.Donor, -1, -1, -1, -1, True)
                    Case 5 'Vendor
                        QBR = QBrowse.ShowListView(Model.Common.ListType.Vendor, -1, -1, -1, -1, True)
                End Select
                If QBR IsNot Nothing Then
                    FocusedRow.RefId = QBR.QValue
                    FocusedRow.AccountName = QBR.QText
                    Dim Account As Model.Finance.Account
                    ' After a pick, the account details are fetched to fill the line's account id,
                    ' number, GL name and ADConditionId; if no account is returned, only the
                    ' reference and name change.
                    Using channel As New WCFReference.WCFServiceProvider
                        Account = channel.channel.AccountInfo(FocusedRow.AccountTypeId, QBR.QValue)
                    End Using
                    If Account IsNot Nothing Then
                        FocusedRow.AccountId = Account.AccountId
                        FocusedRow.AccountNo = Account.AccountNo
                        FocusedRow.GLAccountName = Account.AccountName
                        FocusedRow.ADConditionId = Account.ADConditionId
                    End If
                    SetMode(VhrMode.Changed)
                End If
            Case colDescription.Name
                If FocusedRow Is Nothing Then Exit Sub
                Dim QBR As QBrowseResult = Nothing
                ' The description column browses the memo list and stores both the label id and
                ' its text on the line.
                QBR = QBrowse.ShowListView(Model.Common.ListType.Memo, -1, -1, -1, -1, True)
                If QBR IsNot Nothing Then
                    FocusedRow.LabelId = QBR.QValue
                    FocusedRow.Description = QBR.QText
                    SetMode(VhrMode.Changed)
                End If
            Case Else
                If FocusedRow Is Nothing Then Exit Sub
                Dim ColumnName As String = grdView.FocusedColumn.Name
                ' A dimension cell opens a value picker and then updates the existing entry for
                ' that dimension, or adds one, so each line holds at most one value per dimension.
                If ColumnName.Contains("colDim") Then
                    Dim DimId As Integer = ColumnName.Replace("colDim", "")
                    Dim frm As New DimensionValueFrm
                    frm.DimensionId = DimId
                    If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        If FocusedRow.Dimensions.Exists(Function(x) x.DimensionId = DimId) Then
                            FocusedRow.Dimensions.Find(Function(x) x.DimensionId = DimId).ValueId = frm.SelectedValue
                            FocusedRow.Dimensions.Find(Function(x) x.DimensionId = DimId).ValueText = frm.SelectedText
                        Else
                            ' New dimension entries get RefId -1, the same value
                            ' btnReverse_ItemClick assigns to copied entries.
                            FocusedRow.Dimensions.Add(New Model.Finance.ObjectDimension With {.DimensionId = DimId, .ValueId = frm.SelectedValue, .ValueText = frm.SelectedText, .RefId = -1})
                        End If
                        SetMode(VhrMode.Changed)
                    End If
                End If
        End Select
    End Sub

    Private Sub grdView_ShownEditor(sender As Object, e As EventArgs) Handles grdView.ShownEditor
        ' Hooks the grid's key handler onto the in-cell text editor, so that F1, Ctrl+S and Delete
        ' also work while a cell is being edited.
        Dim view As DevExpress.XtraEditors.TextEdit = TryCast(TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).ActiveEditor, DevExpress.XtraEditors.TextEdit)
        If view Is Nothing Then Exit Sub
        ' Removing the handler before adding it keeps one subscription per editor when the editor
        ' is shown again; removing a handler that is not attached does nothing.
        RemoveHandler view.KeyDown, AddressOf grdView_KeyDown
        AddHandler view.KeyDown, AddressOf grdView_KeyDown
    End Sub
    Private Sub ddlVhrType_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpVhrDate.KeyDown, ddlVhrType.KeyDown
        ' Enter moves focus from the voucher type to the date, and from the date to the note.
        If e.KeyCode = Keys.Enter Then
            If sender.Equals(ddlVhrType) Then
                dtpVhrDate.Focus()
            ElseIf sender.Equals(dtpVhrDate) Then
                txtNote.Focus()
            ElseIf sender.Equals(txtNote) Then
                grdVhrItem.Focus()
            End If
        End If
    End Sub

    Private Sub ddlVhrType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlVhrType.EditValueChanged
        ' Shows the chosen voucher type's text as the form's voucher name caption.
        lblVhrName.Caption = ddlVhrType.Text
        SetMode(VhrMode.Changed)
    End Sub
    Private Sub CalculateTotals()
        Dim Debit As Decimal = 0
        Dim Credit As Decimal = 0
        If Vhr.VhrItems IsNot Nothing Then
            ' Only lines not flagged as deleted are summed, and only their local currency amounts
            ' are used. Lines in different currencies therefore add up correctly.
            For Each i As Model.Finance.VoucherItem In Vhr.VhrItems.Where(Function(x) x.IsDeleted = False)
                Debit += i.LCDebit
                Credit += i.LCCredit
            Next
        End If
        txtDebit.EditValue = Debit
        txtCredit.EditValue = Credit
        ' A positive balance means debits exceed credits; grdView_InitNewRow relies on this sign.
        txtBalance.EditValue = Debit - Credit
    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        DocumentPrint(FReport.ReportDestination.PrintToPrinter)
    End Sub
    Private Sub btnPrintPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintPreview.ItemClick
        DocumentPrint(FReport.ReportDestination.PrintPreview)
    End Sub
    Private Sub DocumentPrint(dest As FReport.ReportDestination)
        Try
            ' Printing is skipped when there is no voucher, when it has not been saved yet (id
            ' -1), or when the user lacks access.
            If Vhr Is Nothing Then Exit Sub
            If Vhr.VhrId = -1 Then Exit Sub
            If Vhr.UserHasAccess = False Then Exit Sub
            Dim R As New FastReport.Report
            Dim Para As New List(Of Model.Common.ReportParameter)
            ' The report gets the voucher id from the form's VhrId field, together with the
            ' current user's id and display name, and these parameters are passed by name to
            ' FReport.Show.
            Para.Add(New Model.Common.ReportParameter() With {.ParameterName = "VhrId", .ParameterValue = VhrId.ToString})
            Para.Add(New Model.Common.ReportParameter() With {.ParameterName = "UserId", .ParameterValue = CurrentUser.UserId.ToString})
            Para.Add(New Model.Common.ReportParameter() With {.ParameterName = "PrintedBy", .ParameterValue = CurrentUser.DisplayName})

            FReport.Show(Me.Text, "fnVoucherRpt", Para, dest, "")

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub SetMode(Mode As VhrMode)
        ' Changed enables all three save buttons and Saved disables them; any other mode leaves
        ' them unchanged.
        Select Case Mode
            Case VhrMode.Changed
                btnSave.Enabled = True
                btnSaveClose.Enabled = True
                btnSaveNew.Enabled = True
            Case VhrMode.Saved
                btnSave.Enabled = False
                btnSaveClose.Enabled = False
                btnSaveNew.Enabled = False
        End Select
    End Sub
    Private Sub NavigateVhr(Direction As Model.Common.NavigateEnum)
        Try
            Dim NewVhrId As Integer = -1
            Using channel As New WCFReference.WCFServiceProvider
                ' The service returns the id of the neighbouring voucher in the requested
                ' direction, starting from the current one.
                NewVhrId = channel.channel.VhrNavigate(CurrentUser.CurrentCompany.CompanyId, VhrId, Direction)
            End Using
            Select Case Direction
                Case Model.Common.NavigateEnum.First, Model.Common.NavigateEnum.Previous
                    ' When the returned id equals the current one, there is no voucher further in
                    ' that direction. First and Previous show the first-voucher message; Next and
                    ' Last show the last-voucher message.
                    If NewVhrId <> VhrId Then
                        VhrId = NewVhrId
                        GetVoucher()
                    Else
                        XtraMessageBox.Show(Res.GetRes("FirstVoucherReached", ""), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                Case Model.Common.NavigateEnum.Next, Model.Common.NavigateEnum.Last
                    If NewVhrId <> VhrId Then
                        VhrId = NewVhrId
                        GetVoucher()
                    Else
                        XtraMessageBox.Show(Res.GetRes("LastVoucherReached", ""), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnFirst_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFirst.ItemClick
        NavigateVhr(Model.Common.NavigateEnum.First)
    End Sub

    Private Sub btnPrevious_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrevious.ItemClick
        NavigateVhr(Model.Common.NavigateEnum.Previous)
    End Sub

    Private Sub btnNext_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNext.ItemClick
        NavigateVhr(Model.Common.NavigateEnum.Next)
    End Sub

    Private Sub btnLast_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLast.ItemClick
        NavigateVhr(Model.Common.NavigateEnum.Last)
    End Sub

    Private Sub btnFind_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFind.ItemClick
        Dim frm As New VoucherFindFrm
        ' Loads the voucher picked in the find dialog; a cancelled dialog leaves the current
        ' voucher loaded.
        If frm.ShowDialog = DialogResult.OK Then
            VhrId = frm.VhrId
            GetVoucher()
        End If
    End Sub

    Private Sub dtpVhrDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpVhrDate.EditValueChanged
        SetMode(VhrMode.Changed)
    End Sub

    Private Sub txtNote_EditValueChanged(sender As Object, e As EventArgs)
        SetMode(VhrMode.Changed)
    End Sub

    Private Sub btnUnPost_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUnPost.ItemClick
        Try

            ' Unposting needs a saved voucher and a fiscal period check to pass; SetVhrStatus then
            ' refreshes the form from the new status.
            If Vhr.VhrId = -1 Then Exit Sub
            If IsValidFiscalPeriodStatus(False) = False Then Exit Sub
            Using channel As New WCFReference.WCFServiceProvider
                channel.channel.VhrUnPost(Vhr.VhrId)
            End Using
            SetVhrStatus()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnReverse_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReverse.ItemClick
        Try
            If Vhr IsNot Nothing Then
                ' Turns the loaded voucher into an unsaved reversing copy; the user must save it
                ' to create it.
                Vhr.Note &= String.Format(Res.GetRes("ReverseOfVhrNo", ""), Vhr.VhrNo)
                txtNote.Text = Vhr.Note
                ' ReverseOfVhrId must be set before VhrId is reset, otherwise the link would store
                ' -1.
                Vhr.ReverseOfVhrId = Vhr.VhrId
                ' Ids of -1 on the voucher, its lines and dimension entries mark them as new
                ' records for the next save.
                Vhr.VhrId = -1
                Vhr.VhrDate = Today
                dtpVhrDate.EditValue = Today
                dtpSourceDate.EditValue = Today
                dtpVhrDate.FormatAsDate()
                dtpSourceDate.FormatAsDate()
                Vhr.VhrNo = ""
                txtVhrNo.Text = ""
                txtSourceNo.Text = ""
                VhrId = -1
                Vhr.IsPosted = False
                Vhr.SourceName = ""
                Vhr.SourceId = -1
                DocumentsCtrl1.Clear()
                For Each i As Model.Finance.VoucherItem In Vhr.VhrItems
                    i.VhrItemId = -1
                    i.VhrId = -1
                    ' Each line swaps sides together with its LC amounts. For example, Debit 250
                    ' and Credit 0 become Debit 0 and Credit 250, so the copy cancels the
                    ' original. A line with amounts on both sides is left as it is.
                    If i.Debit = 0 Then
                        i.Debit = i.Credit
                        i.Credit = 0
                        i.LCDebit = i.LCCredit
                        i.LCCredit = 0
                    ElseIf i.Credit = 0 Then
                        i.Credit = i.Debit
                        i.Debit = 0
                        i.LCCredit = i.LCDebit
                        i.LCDebit = 0
                    End If
                    For Each od In i.Dimensions
                        od.RefId = -1
                    Next
                Next
                ' Refreshes the status display, since the copy is no longer posted.
                SetVhrStatus()
                XtraMessageBox.Show(Res.GetRes("VoucherReversedButNotSaved", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

End Class
