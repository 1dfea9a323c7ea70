Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO
Imports LORSAZO.Model.Finance

''' <summary>
''' Finance jobs from the main window: journal vouchers (lines, totals, post and reopen), the setup lists.
''' </summary>
<Collection("Server")>
Public Class FinanceTests

    ''' <summary>
    ''' Every instance starts the session before any window opens; the shared collection keeps these
    ''' tests serial with the other Server tests.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>A new line as the grid's new-item row makes it (InitNewRow fills it); its handle.</summary>
    Private Shared Function NewLine(view As ColumnView) As Integer
        ' AddNewRow is non-public on ColumnView, so it is invoked by reflection; its result is the
        ' new row's handle, and going through the view runs its new-row initialisation, which
        ' fills the line as the grid would.
        Return CInt(GetType(ColumnView).GetMethod("AddNewRow", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, Nothing))
    End Function

    ''' <summary>Fills a line's account as the account cell's lookup does (type, party, name).</summary>
    Private Shared Sub SetAccount(frm As VoucherFrm, h As Integer, Name As String, RefId As Integer)
        ' The account type, the party id and the name are set one by one, in the order the lookup
        ' fills them.
        frm.grdView.SetRowCellValue(h, "AccountTypeId", 2)
        frm.grdView.SetRowCellValue(h, "RefId", RefId)
        frm.grdView.SetRowCellValue(h, "AccountName", Name)
    End Sub

    ''' <summary>
    ''' Opens a voucher from the VHR list (a new one, or the one of VhrId by double-click) and lets Fill drive it once
    ''' it is loaded (its Load yields to the message loop first); the voucher search, when it opens, looks for Find; Other
    ''' drives any other dialog the voucher opens. Returns how many message boxes were shown.
    ''' </summary>
    Friend Shared Function OpenVoucher(Fill As Action(Of VoucherFrm), Optional VhrId As Integer = -1, Optional Find As String = "", Optional Other As Action(Of Form) = Nothing) As Integer
        ' The VHR list is opened first; whatever the outcome, its form is closed at the end of the
        ' method.
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("VHR"), ListFrm).ListCtl1
        Dim shown As Integer
        Dim failure As Exception = Nothing
        ' run is declared before it is assigned so the lambda can call itself again from the timer
        ' tick.
        Dim run As Action(Of Form) = Nothing
        run = Sub(f)
                  ' The search dialog gets the Find text and is submitted; the voucher form stays
                  ' open behind it, so run returns without closing anything.
                  If TypeOf f Is VoucherFindFrm Then
                      CType(f, VoucherFindFrm).txtSearch.Text = Find
                      CType(f, VoucherFindFrm).btnFind.PerformClick()
                      Return
                  End If
                  ' Any non-voucher dialog goes to Other when one is given; with no Other it falls
                  ' through to the cast below and fails there.
                  If Other IsNot Nothing AndAlso Not TypeOf f Is VoucherFrm Then
                      Other(f)
                      Return
                  End If
                  Dim frm = CType(f, VoucherFrm)
                  ' Vhr is still Nothing while the form's Load has not finished, so run retries
                  ' every 50 ms on a Windows Forms timer, which ticks on the UI thread.
                  If frm.Vhr Is Nothing Then
                      Dim t As New Timer With {.Interval = 50}
                      AddHandler t.Tick, Sub()
                                             ' Each tick disposes its own timer before retrying,
                                             ' so at most one timer is alive for each pending
                                             ' form.
                                             t.Dispose()
                                             run(f)
                                         End Sub
                      t.Start()
                      Return
                  End If
                  ' A failure inside Fill is caught so the voucher form still closes and the
                  ' watcher scope can end; it is rethrown after cleanup.
                  Try
                      Fill(frm)
                  Catch ex As Exception
                      failure = ex
                  End Try
                  f.Close()
              End Sub
        Using w As New DialogWatcher With {.Handler = run}
            ' A new voucher is opened with New; an existing one by double-clicking its row in the
            ' list.
            If VhrId = -1 Then lst.btnNew.PerformClick() Else Ui.DoubleClickRow(lst.grdView, "VhrId", VhrId)
            ' The voucher form's own closing is one of the closings counted, so one is subtracted.
            shown = w.Closed.Count - 1
        End Using
        lst.ParentForm.Close()
        ' The captured failure becomes the inner exception, keeping Fill's assertion message.
        If failure IsNot Nothing Then Throw New Exception("The voucher job failed", failure)
        Return shown
    End Function

    <Fact>
    Public Sub VoucherJob_LinesBalanceThenPostAndReopen()
        Dim id As Integer = -1
        OpenVoucher(Sub(frm)
                       ' The first line: 250.5 on the debit side leaves a balance of 250.5 open.
                       Dim h1 = NewLine(frm.grdView)
                       SetAccount(frm, h1, "Cash", 7)
                       frm.grdView.SetRowCellValue(h1, "Debit", 250.5D)
                       Assert.Equal(250.5D, CDec(frm.txtBalance.EditValue))
                       ' The next line takes the open balance on the other side.
                       Dim h2 = NewLine(frm.grdView)
                       Assert.Equal(250.5D, CDec(frm.grdView.GetRowCellValue(h2, "Credit")))
                       SetAccount(frm, h2, "Capital", 8)
                       ' With both sides at 250.5, the balance is 0 and the debit total is 250.5.
                       Assert.Equal(0D, CDec(frm.txtBalance.EditValue))
                       Assert.Equal(250.5D, CDec(frm.txtDebit.EditValue))
                       frm.btnPost.PerformClick()
                       ' Posting saves the voucher, so VhrId turns from -1 to the server's id and
                       ' the number gets its JV- prefix.
                       id = frm.VhrId
                       Assert.True(frm.Vhr.IsPosted)
                       Assert.Equal(id, frm.Vhr.VhrId)
                       Assert.Equal("JV-", frm.txtVhrNo.Text.Substring(0, 3))
                       ' A posted voucher's grid is read-only.
                       Assert.False(frm.grdView.OptionsBehavior.Editable)
                       ' The posted line drills down to its account's statement.
                       frm.grdView.FocusedColumn = frm.colDebit
                       ' Statements already open are remembered so the one this drill-down opens
                       ' can be told apart.
                       Dim before = Application.OpenForms.OfType(Of SOAFrm).ToList()
                       Ui.DoubleClickRow(frm.grdView, "AccountName", "Cash")
                       Dim soa = Application.OpenForms.OfType(Of SOAFrm).Single(Function(x) Not before.Contains(x))
                       Dim h = Ui.FocusRow(soa.grdView, "VhrId", id)
                       ' The voucher's row needs a handle above zero, so a row exists before it to
                       ' compare with.
                       Assert.True(h > 0)
                       ' The statement keeps a running balance: this row's equals the previous
                       ' row's plus the 250.5 debit.
                       Assert.Equal(soa.grdView.GetRowCellValue(h - 1, "Balance") + 250.5D, soa.grdView.GetRowCellValue(h, "Balance"))
                       soa.Close()
                       ' Unposting makes the grid editable again; the server check below confirms
                       ' the unpost was stored.
                       frm.btnUnPost.PerformClick()
                       Assert.True(frm.grdView.OptionsBehavior.Editable)
                   End Sub)
        Assert.True(id > 0)
        Using s As New WCFReference.WCFServiceProvider
            Dim v = s.channel.VhrRow(id, PublicMdl.CurrentUser.UserId)
            Assert.False(v.IsPosted)
            Assert.Equal(2, v.VhrItems.Count)
            ' Both sides were stored in full: 250.5 debit and 250.5 credit across the two lines.
            Assert.Equal(250.5D, v.VhrItems.Sum(Function(x) x.LCDebit))
            Assert.Equal(250.5D, v.VhrItems.Sum(Function(x) x.LCCredit))
        End Using
    End Sub

    <Fact>
    Public Sub Voucher_UnbalancedOrOutsideAFiscalPeriodIsNotPosted()
        ' Holds the id of the final plain save, read back from the server afterwards.
        Dim saved As Integer = 0
        Dim messages As Integer = OpenVoucher(Sub(frm)
                                      Dim h1 = NewLine(frm.grdView)
                                      SetAccount(frm, h1, "Cash", 7)
                                      frm.grdView.SetRowCellValue(h1, "Debit", 100D)
                                      Dim h2 = NewLine(frm.grdView)
                                      SetAccount(frm, h2, "Capital", 8)
                                      frm.grdView.SetRowCellValue(h2, "Credit", 40D)
                                      ' 100 debit against 40 credit is unbalanced, so Post leaves
                                      ' the voucher unsaved at -1.
                                      frm.btnPost.PerformClick()
                                      Assert.Equal(-1, frm.VhrId)
                                      frm.grdView.SetRowCellValue(h2, "Credit", 100D)
                                      ' Once balanced, the voucher gets a date outside any fiscal
                                      ' period, so the second Post is refused as well.
                                      frm.dtpVhrDate.EditValue = New Date(2001, 1, 1)
                                      frm.btnPost.PerformClick()
                                      Assert.Equal(-1, frm.VhrId)
                                      Assert.False(frm.Vhr.IsPosted)
                                      ' A plain Save still stores the voucher, unposted.
                                      frm.btnSave.PerformClick()
                                      saved = frm.VhrId
                                  End Sub)
        ' Two message boxes: one for the imbalance, one for the date; the plain save adds none.
        Assert.Equal(2, messages)
        Using s As New WCFReference.WCFServiceProvider
            Assert.False(s.channel.VhrRow(saved, PublicMdl.CurrentUser.UserId).IsPosted)
        End Using
    End Sub

    <Fact>
    Public Sub Voucher_AUserRefusedPostingHasNeitherPostNorSaveAndPost()
        ' The cached permission is switched off in memory, so the form builds its toolbar without
        ' posting.
        Dim post = PublicMdl.CachedPermissions.Single(Function(p) p.PermissionCode = "PostVoucher")
        post.IsAllowed = False
        ' Finally restores the permission so a failing assertion cannot leave the other tests
        ' without posting.
        Try
            OpenVoucher(Sub(frm)
                            Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, frm.btnPost.Visibility)
                            Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, frm.btnSavePost.Visibility)
                        End Sub)
        Finally
            post.IsAllowed = True
        End Try
    End Sub

    <Fact>
    Public Sub VhrTypeJob_NumbersItsVouchersAndSecuresThemToItsRoles()
        Dim roleId As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' A new role is saved; only this role is then given access to the new voucher type.
            roleId = s.channel.RoleSave(New Model.Common.Role With {.RoleId = -1, .RoleName = "Treasury"}, PublicMdl.CurrentUser.UserId)
        End Using
        ' A four-character code from a GUID keeps the type code unique across runs.
        Dim code As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 4)
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("VhrType"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, VhrTypeFrm)
                                                          frm.txtVhrTypeCode.Text = code
                                                          frm.txtVhrTypeName.Text = "Treasury voucher"
                                                          ' IsSecured with access limited to the checked role;
                                                          ' the current user's access is asserted false below.
                                                          frm.chkIsSecured.Checked = True
                                                          frm.AccessCtl1.rdoAccess.EditValue = 1
                                                          frm.AccessCtl1.chkRoles.CheckIds(CStr(roleId))
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' The saved type is found in the list by its unique code to get its id.
        Dim typeId As Integer = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "VhrTypeCode", code), "VhrTypeId"))
        lst.ParentForm.Close()
        Using s As New WCFReference.WCFServiceProvider
            Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = typeId, .VhrDate = Today, .IsSecured = True}
            ' VhrSave fills VhrNo on the passed object; the first voucher of a new type is
            ' numbered code-00001.
            Dim id = s.channel.VhrSave(v)
            Assert.Equal(code & "-00001", v.VhrNo)
            Assert.False(s.channel.VhrRow(id, PublicMdl.CurrentUser.UserId).UserHasAccess)
            ' Once AccessSave is called for the type, the same voucher reports access.
            s.channel.AccessSave("fnVhrType", typeId, "", PublicMdl.CurrentUser.UserId)
            Assert.True(s.channel.VhrRow(id, PublicMdl.CurrentUser.UserId).UserHasAccess)
        End Using
    End Sub

    <Fact>
    Public Sub DimensionJob_ValuesAreSavedInTheTreeAndOfferedForVoucherLines()
        Dim name As String = "Project " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("Dimension"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, DimensionFrm)
                                                          frm.txtDimensionName.Text = name
                                                          frm.chkIsActive.Checked = True
                                                          ' Two clicks add two top-level values, read back as
                                                          ' nodes 0 and 1.
                                                          frm.btnAddParent.PerformClick()
                                                          frm.btnAddParent.PerformClick()
                                                          frm.trvValues.Nodes(0).SetValue("Value", "Alpha")
                                                          frm.trvValues.Nodes(1).SetValue("Value", "Beta")
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' The new dimension's id is taken from its list row, found by its unique name.
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "DimensionName", name), "DimensionId"))
        Dim shown As New List(Of String)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, DimensionFrm)
                                                          ' The reopened form's values are collected inside
                                                          ' the handler, before it closes, in tree order.
                                                          shown.AddRange(frm.trvValues.Nodes.Select(Function(n) CStr(n.GetValue("Value"))))
                                                          frm.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "DimensionId", id)
        End Using
        lst.ParentForm.Close()
        Assert.Equal({"Alpha", "Beta"}, shown.ToArray())
        Dim values As List(Of FDimensionValue)
        Using s As New WCFReference.WCFServiceProvider
            values = s.channel.DimensionValueList(id, True).ToList()
        End Using
        ' After saving, every value id is positive, so the placeholder ids were replaced.
        Assert.All(values, Sub(x) Assert.True(x.DimensionValueId > 0))
        ' A posted line allocated to the value shows it in the dimension's column, which drills down to the value's statement.
        Dim valueId = values.Single(Function(x) x.Value = "Alpha").DimensionValueId
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = Today, .IsPosted = True}
        ' Only the cash line is allocated to Alpha; the capital line carries no dimension.
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 7, .AccountName = "Cash", .Debit = 60D, .LCDebit = 60D, .Dimensions = New List(Of ObjectDimension) From {New ObjectDimension With {.DimensionId = id, .ValueId = valueId, .ValueText = "Alpha"}}})
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 8, .AccountName = "Capital", .Credit = 60D, .LCCredit = 60D})
        Using s As New WCFReference.WCFServiceProvider
            s.channel.VhrSave(v)
        End Using
        OpenVoucher(Sub(frm)
                        ' Each dimension has its own grid column, named colDim followed by the
                        ' dimension id.
                        Dim col = frm.grdView.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Single(Function(c) c.Name = "colDim" & id)
                        Dim h = Ui.FocusRow(frm.grdView, "AccountName", "Cash")
                        Assert.Equal("Alpha", frm.grdView.GetRowCellValue(h, col))
                        ' Focusing the dimension column makes the double-click open the value's
                        ' statement instead of the account's.
                        frm.grdView.FocusedColumn = col
                        Dim before = Application.OpenForms.OfType(Of SODFrm).ToList()
                        Ui.DoubleClickRow(frm.grdView, "AccountName", "Cash")
                        Dim sod = Application.OpenForms.OfType(Of SODFrm).Single(Function(x) Not before.Contains(x))
                        Dim r = Ui.FocusRow(sod.grdView, "VhrId", v.VhrId)
                        ' The allocated debit of 60 is listed.
                        Assert.Equal(60D, sod.grdView.GetRowCellValue(r, "Debit"))
                        ' No credit of 60 appears, because the capital line was never allocated.
                        Assert.Equal(-1, Ui.FocusRow(sod.grdView, "Credit", 60D))
                        sod.Close()
                    End Sub, v.VhrId)
    End Sub

    <Fact>
    Public Sub DimensionJob_SavingAgainKeepsTheValuesAValueTakesNoDescendantAsParentAndSaveAndNewStartsEmpty()
        ' Unique names keep both dimensions apart from those of other runs.
        Dim names = {Ui.Unique("Region"), Ui.Unique("Channel")}
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("Dimension"), ListFrm).ListCtl1
        Dim firstId As Integer
        Dim saved As New List(Of Integer())
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The value picker opened by F1 focuses Beta and
                                                          ' confirms, asking for Alpha to take its own child
                                                          ' as parent.
                                                          If TypeOf f Is DimensionValueFrm Then
                                                              Dim pick = CType(f, DimensionValueFrm)
                                                              pick.trvValues.FocusedNode = pick.trvValues.GetNodeList().Single(Function(n) CStr(n.GetValue("Value")) = "Beta")
                                                              pick.btnOK.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, DimensionFrm)
                                                          frm.txtDimensionName.Text = names(0)
                                                          ' Inactive and sort number 5 for the first
                                                          ' dimension, so the second can show that Save and
                                                          ' New cleared them.
                                                          frm.chkIsActive.Checked = False
                                                          frm.txtSortNo.EditValue = 5
                                                          frm.btnAddParent.PerformClick()
                                                          frm.trvValues.Nodes(0).SetValue("Value", "Alpha")
                                                          ' Saving twice in a row, with the value ids read
                                                          ' after each save; equal arrays show the second save
                                                          ' kept the values rather than replacing them.
                                                          For i = 1 To 2
                                                              frm.DetailsBarCtl1.btnSave.PerformClick()
                                                              Using s As New WCFReference.WCFServiceProvider
                                                                  saved.Add(s.channel.DimensionValueList(frm._RecordId, False).Select(Function(x) x.DimensionValueId).ToArray())
                                                              End Using
                                                          Next
                                                          frm.trvValues.FocusedNode = frm.trvValues.Nodes(0)
                                                          frm.btnAddChild.PerformClick()
                                                          ' The new child is the only node without a value
                                                          ' yet, which is how it is found.
                                                          frm.trvValues.GetNodeList().Single(Function(n) n.GetValue("Value") Is Nothing).SetValue("Value", "Beta")
                                                          frm.DetailsBarCtl1.btnSave.PerformClick()
                                                          ' F1 on Alpha, picking its own child Beta as its parent.
                                                          frm.trvValues.FocusedNode = frm.trvValues.Nodes(0)
                                                          ' F1 on Alpha opens the picker handled above.
                                                          Ui.PressKey(frm.trvValues, Keys.F1)
                                                          ' The first dimension's id is taken before Save and
                                                          ' New resets the record.
                                                          firstId = frm._RecordId
                                                          frm.DetailsBarCtl1.btnSaveNew.PerformClick()
                                                          frm.txtDimensionName.Text = names(1)
                                                          frm.btnAddParent.PerformClick()
                                                          ' After Save and New the tree holds only the new,
                                                          ' empty node.
                                                          frm.trvValues.GetNodeList().Single(Function(n) n.GetValue("Value") Is Nothing).SetValue("Value", "Gamma")
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim secondId As Integer = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "DimensionName", names(1)), "DimensionId"))
        lst.ParentForm.Close()
        ' The second save returned the same value ids as the first.
        Assert.Equal(saved(0), saved(1))
        Using s As New WCFReference.WCFServiceProvider
            Dim first = s.channel.DimensionValueList(firstId, False)
            ' Alpha still has no parent: choosing its descendant Beta was refused.
            Assert.Equal(-1, first.Single(Function(x) x.Value = "Alpha").ParentId)
            Assert.Equal(first.Single(Function(x) x.Value = "Alpha").DimensionValueId, first.Single(Function(x) x.Value = "Beta").ParentId)
            Dim second = s.channel.DimensionRow(secondId)
            Assert.Equal({"Gamma"}, second.DimensionValues.Select(Function(x) x.Value).ToArray())
            ' Active and sort number 0, not the first dimension's false and 5, so Save and New
            ' started from an empty form.
            Assert.True(second.IsActive)
            Assert.Equal(0, second.SortNo)
        End Using
    End Sub

    <Fact>
    Public Sub OutstandingInvoices_ListsWhatIsStillDueOnTheInstalmentsAndOpensTheVoucher()
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = Today}
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 1, .RefId = 42, .AccountName = "Acme", .Debit = 300D, .LCDebit = 300D})
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 8, .AccountName = "Sales", .Credit = 300D, .LCCredit = 300D})
        Using s As New WCFReference.WCFServiceProvider
            s.channel.VhrSave(v)
            ' The line id is read from the voucher after the save, which has to have filled it in.
            Dim lineId = v.VhrItems(0).VhrItemId
            ' Two instalments on the customer line: 200 with 50 settled, and 100 fully settled.
            s.channel.ScheduleSave(New System.ComponentModel.BindingList(Of Schedule) From {
                New Schedule With {.RefName = "coCustomer", .RefId = 42, .VhrItemId = lineId, .DueDate = Today, .Amount = 200D, .SettledAmount = 50D, .LCAmount = 200D},
                New Schedule With {.RefName = "coCustomer", .RefId = 42, .VhrItemId = lineId, .DueDate = Today.AddMonths(1), .Amount = 100D, .SettledAmount = 100D, .LCAmount = 100D}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim frm = CType(Ui.OpenFromDrawer("OutstandingInvoicesFrm"), OutstandingInvoicesFrm)
        ' Only rows of this voucher are kept, since other tests add outstanding invoices too.
        Dim rows = Enumerable.Range(0, frm.grdvInvoices.DataRowCount).Select(Function(h) CType(frm.grdvInvoices.GetRow(h), SettlementInvoice)).Where(Function(r) r.VhrId = v.VhrId).ToList()
        ' Single shows the fully settled instalment is not listed; the other is still due 200 - 50
        ' = 150.
        Assert.Equal(150D, rows.Single().DueAmount)
        Assert.Equal("Acme", rows.Single().FullName)
        ' Voucher forms already open are remembered so the one the double-click opens can be
        ' singled out.
        Dim before = Application.OpenForms.OfType(Of VoucherFrm).ToList()
        Ui.DoubleClickRow(frm.grdvInvoices, "VhrId", v.VhrId)
        Dim opened = Application.OpenForms.OfType(Of VoucherFrm).Single(Function(x) Not before.Contains(x))
        Assert.Equal(v.VhrNo, opened.txtVhrNo.Text)
        opened.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub Voucher_NavigatesToTheNextAndPreviousVoucherAndFindsOneByNumber()
        Dim ids As New List(Of Integer), numbers As New List(Of String)
        Using s As New WCFReference.WCFServiceProvider
            ' Two vouchers saved one after the other, with different numbers, for the next and
            ' previous buttons to move between.
            For i = 1 To 2
                Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = Today, .Note = "Navigation " & i}
                ids.Add(s.channel.VhrSave(v))
                numbers.Add(v.VhrNo)
            Next
        End Using
        Assert.NotEqual(numbers(0), numbers(1))
        OpenVoucher(Sub(frm)
                        ' The form opens on the first voucher, because ids(0) is passed as VhrId.
                        Assert.Equal(numbers(0), frm.txtVhrNo.Text)
                        frm.btnNext.PerformClick()
                        Assert.Equal(ids(1), frm.VhrId)
                        Assert.Equal("Navigation 2", frm.txtNote.Text)
                        frm.btnPrevious.PerformClick()
                        Assert.Equal(numbers(0), frm.txtVhrNo.Text)
                        ' numbers(1) is passed as OpenVoucher's Find, so the search dialog looks
                        ' for the second voucher and the form moves to it.
                        frm.btnFind.PerformClick()
                        Assert.Equal(numbers(1), frm.txtVhrNo.Text)
                    End Sub, ids(0), numbers(1))
    End Sub

    <Fact>
    Public Sub Voucher_ReverseSavesACopyWithTheSidesSwappedLinkedToTheOriginal()
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = Today}
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 7, .AccountName = "Cash", .Debit = 90D, .LCDebit = 90D})
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 8, .AccountName = "Capital", .Credit = 90D, .LCCredit = 90D})
        Dim reversal As Integer
        Using s As New WCFReference.WCFServiceProvider
            s.channel.VhrSave(v)
        End Using
        OpenVoucher(Sub(frm)
                        ' Reverse builds an unsaved copy in the form, so VhrId is -1 until Post
                        ' saves it.
                        frm.btnReverse.PerformClick()
                        Assert.Equal(-1, frm.Vhr.VhrId)
                        frm.btnPost.PerformClick()
                        reversal = frm.VhrId
                    End Sub, v.VhrId)
        Assert.NotEqual(v.VhrId, reversal)
        Using s As New WCFReference.WCFServiceProvider
            Dim r = s.channel.VhrRow(reversal, PublicMdl.CurrentUser.UserId)
            ' The reversal points back to the original through ReverseOfVhrId.
            Assert.Equal(v.VhrId, r.ReverseOfVhrId)
            Assert.True(r.IsPosted)
            ' The sides are swapped: cash is now credited 90 and capital debited 90.
            Assert.Equal(90D, r.VhrItems.Single(Function(x) x.AccountName = "Cash").LCCredit)
            Assert.Equal(90D, r.VhrItems.Single(Function(x) x.AccountName = "Capital").LCDebit)
            ' The original still has its two lines.
            Assert.Equal(2, s.channel.VhrRow(v.VhrId, PublicMdl.CurrentUser.UserId).VhrItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Voucher_AVendorOrEmployeeLinePickedByF1TakesTheirGLAccount()
        Dim idField As String = ""
        OpenVoucher(Sub(frm)
                        ' Each tuple holds an account type, the picker's id column and the
                        ' expected name.
                        For Each p In {(5, "VendorId", "Al Noor Equipment"), (2, "EmployeeId", "Second Employee")}
                            Dim h = NewLine(frm.grdView)
                            frm.grdView.FocusedRowHandle = h
                            frm.grdView.SetRowCellValue(h, "AccountTypeId", p.Item1)
                            frm.grdView.FocusedColumn = frm.colRefName
                            ' idField is set before F1 because the Other handler reads it to find
                            ' the row.
                            idField = p.Item2
                            ' F1 on the party column opens the party picker, handled by Other.
                            Ui.PressGridKey(frm.grdView, Keys.F1)
                            Assert.Equal(p.Item3, frm.grdView.GetRowCellValue(h, "AccountName"))
                            ' Both parties end up on account id 16, number 211101.
                            Assert.Equal(16, frm.grdView.GetRowCellValue(h, "AccountId"))
                            Assert.Equal("211101", frm.grdView.GetRowCellValue(h, "AccountNo"))
                        Next
                    End Sub, Other:=Sub(f)
                                        Dim lst = CType(f, ListFrm).ListCtl1
                                        ' When no row has id 2 in the expected column, the picker
                                        ' is closed without choosing, so the name assertion fails
                                        ' instead of the test hanging.
                                        If Ui.FocusRow(lst.grdView, idField, 2) < 0 Then f.Close() Else lst.btnSelect.PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub PeriodicClosing_ClosesThePeriodIntoTheChosenAccountAndRefusesLaterVouchers()
        ' Sep 2027, a period no other test posts into: a rent expense of 300 paid in cash.
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        ' Built by a function so each call yields a new voucher with VhrId -1, and the second save
        ' below is a fresh insert, not an update.
        Dim rent = Function()
                       Dim v As New Voucher With {.VhrId = -1, .CompanyId = company, .VhrTypeId = 1, .VhrDate = #9/10/2027#, .IsPosted = True}
                       v.VhrItems.Add(New VoucherItem With {.AccountId = 40, .Debit = 300D, .LCDebit = 300D})
                       v.VhrItems.Add(New VoucherItem With {.AccountId = 5, .Credit = 300D, .LCCredit = 300D})
                       Return v
                   End Function
        Using s As New WCFReference.WCFServiceProvider
            s.channel.VhrSave(rent())
        End Using
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("FiscalYear"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The account picker opened by the quick browse
                                                          ' selects number 221201 and returns before the
                                                          ' closing form code runs.
                                                          If TypeOf f Is ListFrm Then
                                                              Dim accounts = CType(f, ListFrm).ListCtl1
                                                              Ui.FocusRow(accounts.grdView, "AccountNo", "221201")
                                                              accounts.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, PeriodicClosingFrm)
                                                          ' The quick browse runs before OK so the closing
                                                          ' account is set when the closing runs.
                                                          frm.qbAccountNo.QuickBrowse()
                                                          frm.btnOK.PerformClick()
                                                      End Sub}
            ' Double-clicking the period's row opens the closing form.
            Ui.DoubleClickRow(lst.grdView, "FiscalPeriodName", "Sep 2027")
        End Using
        lst.ParentForm.Close()
        Using s As New WCFReference.WCFServiceProvider
            Assert.Equal(CInt(FiscalPeriodStatusEnum.Closed), s.channel.FiscalPeriodStatus(company, #9/15/2027#))
            ' The closing voucher is the only one in the month whose SourceName is CLOSING.
            Dim closing = s.channel.VhrList(company, PublicMdl.CurrentUser.UserId, #9/1/2027#, #9/30/2027#, False).Cast(Of Voucher).Single(Function(v) v.SourceName = "CLOSING")
            Assert.True(closing.IsPosted)
            Assert.Equal(2, closing.VhrItems.Count)
            ' It empties the rent account by crediting 300 against 300 debited to account 24.
            Assert.Equal(300D, closing.VhrItems.Single(Function(x) x.AccountId = 40).LCCredit)
            Assert.Equal(300D, closing.VhrItems.Single(Function(x) x.AccountId = 24).LCDebit)
            ' After the closing, the same voucher can no longer be saved into the closed period,
            ' and the service answers with a fault.
            Assert.ThrowsAny(Of ServiceModel.FaultException)(Sub() s.channel.VhrSave(rent()))
        End Using
    End Sub

End Class
