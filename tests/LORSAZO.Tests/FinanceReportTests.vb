Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList
Imports LORSAZO
Imports LORSAZO.Model.Finance

''' <summary>
''' Finance jobs on the seeded chart of accounts from the main window: the income statement, the reports by dimension
''' value and against the business plan, the consolidation mapping, the voucher's print and source, the account pickers.
''' </summary>
<Collection("Server")>
Public Class FinanceReportTests

    ' Seeded accounts: 5 Cash on hand, 6 Petty cash, 25 Revenue (root), 28 Sales of goods and services (level 4) over
    ' 29 Sales of goods, 39 Premises (level 4) over 40 Rent expense; 103 and 105 of the consolidation chart.

    Public Sub New(fx As ServerFixture)
        ' Every test instance starts the session before any window opens; the xUnit collection
        ' "Server" keeps these tests from running in parallel with the others of that collection,
        ' which share the ServerFixture.
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>Posts a voucher of the day: the debit account's line against the credit account's, each allocated as given.</summary>
    Private Shared Sub Post(VhrDate As Date, Amount As Decimal, DebitId As Integer, CreditId As Integer, Optional Allocation As ObjectDimension = Nothing)
        ' VhrId -1 asks the service for a new voucher; each one is saved already posted, and its
        ' local-currency amounts equal its amounts, so no rate conversion enters the figures the
        ' reports total.
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = VhrDate, .IsPosted = True}
        v.VhrItems.Add(New VoucherItem With {.AccountId = DebitId, .Debit = Amount, .LCDebit = Amount})
        v.VhrItems.Add(New VoucherItem With {.AccountId = CreditId, .Credit = Amount, .LCCredit = Amount})
        ' Index 1 is the credit line, so an allocation always rides on the credit side; in the
        ' dimension test the credits go to revenue accounts, which is why the revenue node carries
        ' the value columns.
        If Allocation IsNot Nothing Then v.VhrItems(1).Dimensions.Add(Allocation)
        ' A fresh service provider for each voucher; the Using block disposes it once the save
        ' returns, even if the save throws.
        Using s As New WCFReference.WCFServiceProvider
            s.channel.VhrSave(v)
        End Using
    End Sub

    ''' <summary>
    ''' Single throws when the account is missing or listed twice, so every lookup through it also
    ''' asserts that the tree shows exactly one node for that account.
    ''' </summary>
    Private Shared Function Node(trv As TreeList, AccountId As Integer) As Nodes.TreeListNode
        Return trv.GetNodeList().Single(Function(n) CInt(n.GetValue("AccountId")) = AccountId)
    End Function

    ''' <summary>
    ''' Lets a test drive drill-downs on any control, tree lists and text editors alike, without
    ''' synthesising mouse input.
    ''' </summary>
    Private Shared Sub DoubleClick(ctl As Control)
        ' OnDoubleClick is protected on Control, so it is reached by reflection; invoking it
        ' raises DoubleClick exactly as the form's handlers receive it from a real double-click.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub IncomeStatement_ShowsTheRevenueAndExpenseOfTwoPostedVouchers()
        ' Two vouchers fall inside the report's range: 500 of sales taken into cash, then 300 of
        ' rent paid from cash.
        Post(#5/10/2027#, 500D, 5, 29)
        Post(#5/20/2027#, 300D, 40, 5)
        ' This voucher is dated after the range and must not count; if it leaked in, revenue would
        ' read 1499 instead of 500.
        Post(#6/1/2027#, 999D, 5, 29)
        ' The range is set before Apply, since Apply reads the two date editors when it builds the
        ' tree.
        Dim frm = CType(Ui.OpenFromDrawer("IncomeStatementFrm"), IncomeStatementFrm)
        frm.dtpFrom.EditValue = #5/1/2027#
        frm.dtpTo.EditValue = #5/31/2027#
        Using w As New DialogWatcher
            frm.btnApply.PerformClick()
        End Using
        ' Level 4: the lines of the level 5 accounts count for their parents, and every account for the root.
        Assert.Equal(500D, CDec(Node(frm.trvData, 28).GetValue("LCBalance")))
        ' The root takes only the 500 of sales, because the rent account 40 sits under 39 and not
        ' under 25.
        Assert.Equal(500D, CDec(Node(frm.trvData, 25).GetValue("LCBalance")))
        ' The rent of 300 shows on its level 4 parent, 39.
        Assert.Equal(300D, CDec(Node(frm.trvData, 39).GetValue("LCBalance")))
        ' Any is used instead of Node, which would throw on an absent account; the level 5 account
        ' 29 must not appear as a row of its own.
        Assert.False(frm.trvData.GetNodeList().Any(Function(n) CInt(n.GetValue("AccountId")) = 29))
        ' The net line is found by its name, since it has no account id of its own.
        Dim net = frm.trvData.GetNodeList().Single(Function(n) CStr(n.GetValue("AccountName")) = "NET Income")
        ' Net income is 500 of revenue less 300 of expense, giving 200.
        Assert.Equal(200D, CDec(net.GetValue("LCBalance")))
        ' The ratio is net over revenue: 200 / 500 gives 40 %, kept as display text.
        Assert.Equal("40 %", CStr(net.GetValue("Ratio")))
        ' A level 4 account drills down to the statement of the GL accounts under it.
        frm.trvData.FocusedNode = Node(frm.trvData, 28)
        ' The double-click acts on the focused node set just above, so that focus has to be set
        ' first.
        DoubleClick(frm.trvData)
        ' Single asserts that the drill-down opened exactly one statement window.
        Dim soa = Application.OpenForms.OfType(Of SOAFrm)().Single()
        ' The statement is given the same range as the report so that it lists the same sale.
        soa.dtpFrom.DateTime = #5/1/2027#
        soa.dtpTo.DateTime = #5/31/2027#
        soa.btnRefresh.PerformClick()
        ' The sale of 500 shows as a credit row with a handle above zero.
        Assert.True(Ui.FocusRow(soa.grdView, "Credit", 500D) > 0)
        ' The statement is closed before the preview, so only the income statement's own print is
        ' under test.
        soa.Close()
        Using w As New DialogWatcher
            frm.btnPreview.PerformClick()
            Dim page = PreviewedText()
            Assert.Contains("Sales of goods and services", page)
            ' The figure is formatted with the same N3 pattern and current culture as the test
            ' expects the print to use, so the check holds whatever the machine's separators are.
            Assert.Contains(200D.ToString("N3"), page)
        End Using
        frm.Close()
    End Sub

    ''' <summary>Applies a dimension report to the dimension for July 2027.</summary>
    Private Shared Sub ApplyForJuly(DimensionId As Integer, ddlDimension As DevExpress.XtraEditors.BaseEdit, dtpFrom As DevExpress.XtraEditors.BaseEdit, dtpTo As DevExpress.XtraEditors.BaseEdit, btnApply As DevExpress.XtraBars.BarButtonItem)
        ' The dimension is chosen first, then the month, and Apply runs last, because Apply reads
        ' all three editors.
        ddlDimension.EditValue = DimensionId
        dtpFrom.EditValue = #7/1/2027#
        dtpTo.EditValue = #7/31/2027#
        Using w As New DialogWatcher
            ' Apply runs inside a DialogWatcher scope, so any dialog it raises is dealt with there
            ' and never left blocking the test.
            btnApply.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub DimensionSummary_SumsTwoVoucherLinesByValue()
        ' The GUID suffix keeps the dimension name unique across runs, so the name can later
        ' select exactly this dimension's plan row.
        Dim d As New FDimension With {.DimensionId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .DimensionName = "Region " & Guid.NewGuid().ToString("N"), .IsActive = True}
        ' Negative ids mark values that do not exist yet; ParentId -1 makes both of them top-level
        ' values.
        d.DimensionValues.Add(New FDimensionValue With {.DimensionValueId = -1, .ParentId = -1, .Value = "North", .TypeId = 1, .IsActive = True})
        d.DimensionValues.Add(New FDimensionValue With {.DimensionValueId = -2, .ParentId = -1, .Value = "South", .TypeId = 1, .IsActive = True})
        Dim values As List(Of FDimensionValue)
        Using s As New WCFReference.WCFServiceProvider
            d.DimensionId = s.channel.DimensionSave(d, PublicMdl.CurrentUser.UserId)
            ' The values are read back because the saved ids replace the negative placeholders,
            ' and the allocations and the asserted column names need the real ids.
            values = s.channel.DimensionValueList(d.DimensionId, True).ToList()
        End Using
        Dim north = values.Single(Function(x) x.Value = "North"), south = values.Single(Function(x) x.Value = "South")
        ' Builds an allocation for one value of this dimension, carrying its saved id and its
        ' text.
        Dim alloc = Function(v As FDimensionValue) New ObjectDimension With {.DimensionId = d.DimensionId, .ValueId = v.DimensionValueId, .ValueText = v.Value}
        ' North gets 100 of sales on account 29 and then 50 on account 30; South gets 70 on
        ' account 29.
        Post(#7/5/2027#, 100D, 5, 29, alloc(north))
        Post(#7/6/2027#, 50D, 6, 30, alloc(north))
        Post(#7/7/2027#, 70D, 5, 29, alloc(south))
        ' The lookup cache is cleared before the report opens so its dimension list is read afresh
        ' and includes the dimension just saved.
        Lookups.ClearCache()
        Dim frm = CType(Ui.OpenFromDrawer("DimensionSummaryFrm"), DimensionSummaryFrm)
        ApplyForJuly(d.DimensionId, frm.ddlDimension, frm.dtpFrom, frm.dtpTo, frm.btnApply)
        Dim revenue = Node(frm.trvData, 25)
        ' The per-value columns are named "Dim" followed by the value id; North totals 100 + 50 =
        ' 150, so account 30's line also counts for the root, 25.
        Assert.Equal(150D, CDec(revenue.GetValue("Dim" & north.DimensionValueId)))
        Assert.Equal(70D, CDec(revenue.GetValue("Dim" & south.DimensionValueId)))
        ' The column Dim_3 holds the sum over all values: 150 + 70 = 220.
        Assert.Equal(220D, CDec(revenue.GetValue("Dim_3")))
        frm.Close()
        ' In detail: each value with its lines' GL accounts.
        Dim dd = CType(Ui.OpenFromDrawer("DimensionDetailedFrm"), DimensionDetailedFrm)
        ApplyForJuly(d.DimensionId, dd.ddlDimension, dd.dtpFrom, dd.dtpTo, dd.btnApply)
        ' Each node's data record is an FDimensionValue, so value rows and their account rows can
        ' be told apart by ParentId and AccountId.
        Dim rows = dd.trvData.GetNodeList().Select(Function(n) CType(dd.trvData.GetDataRecordByNode(n), FDimensionValue)).ToList()
        Assert.Equal(150D, rows.Single(Function(x) x.DimensionValueId = north.DimensionValueId).Sales)
        ' An account row hangs under its value through ParentId, and North's line on account 30
        ' carries its 50.
        Assert.Equal(50D, rows.Single(Function(x) x.ParentId = north.DimensionValueId AndAlso x.AccountId = 30).Sales)
        ' The total row is found by its text; its Profit of 220 equals the sum of both values'
        ' sales.
        Assert.Equal(220D, rows.Single(Function(x) x.Value = "Total").Profit)
        dd.Close()
        ' Against a plan of 200 sales for the north in July, made in the business plan form: its item picks the value.
        Dim plans = CType(Ui.OpenFromDrawer("BusinessPlan"), ListFrm).ListCtl1
        ' One handler serves all three dialogs this flow opens: the new plan form, the item form
        ' that its Add button opens, and the value picker that the item's quick browse opens.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is BusinessPlanFrm Then
                                                              Dim planFrm = CType(f, BusinessPlanFrm)
                                                              ' The plan takes the unique dimension name, so it
                                                              ' can be found again in the plans list below.
                                                              planFrm.txtName.Text = d.DimensionName
                                                              planFrm.dtpFromMonth.EditValue = #7/1/2027#
                                                              planFrm.dtpToMonth.EditValue = #7/31/2027#
                                                              ' Build lays out the month columns for the range
                                                              ' before Add, which is why the column col2027_7
                                                              ' exists when the figure is set.
                                                              planFrm.btnBuild.PerformClick()
                                                              planFrm.btnAdd.PerformClick()
                                                              ' The figure goes into the first Sales row, the one
                                                              ' for the item just added.
                                                              planFrm.trvData.GetNodeList().First(Function(n) CInt(n.GetValue("RowType")) = BusinessPlanItemRowType.Sales).SetValue("col2027_7", 200)
                                                              planFrm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          ElseIf TypeOf f Is BusinessPlanItemFrm Then
                                                              Dim item = CType(f, BusinessPlanItemFrm)
                                                              item.txtItemName.Text = "North"
                                                              item.rdoType.EditValue = 1
                                                              item.ddlDimension.EditValue = d.DimensionId
                                                              ' QuickBrowse opens the picker, which the Else
                                                              ' branch below answers with North.
                                                              item.qbDimensionValue.QuickBrowse()
                                                              Assert.Equal("North", item.qbDimensionValue.QBText)
                                                              item.btnOK.PerformClick()
                                                          Else
                                                              ' Anything that is neither the plan nor the item is
                                                              ' taken to be the picker list; a different dialog
                                                              ' would fail this cast.
                                                              Dim picker = CType(f, ListFrm).ListCtl1
                                                              Ui.FocusRow(picker.grdView, "DimensionValueId", north.DimensionValueId)
                                                              picker.btnSelect.PerformClick()
                                                          End If
                                                      End Sub}
            plans.btnNew.PerformClick()
            ' No errors may have been recorded while the plan, item and picker were driven.
            Assert.Empty(w.Errors)
        End Using
        ' Reopened, the plan shows its item with its figure, and its actual view the item too.
        Dim planned As Object = Nothing, actual As Integer
        ' The reopened plan is read inside the handler and the form closed there, because the form
        ' is only reachable while the watcher hands it over.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim planFrm = CType(f, BusinessPlanFrm)
                                                          planned = planFrm.trvData.GetNodeList().Single(Function(n) CStr(n.GetValue("ItemName")) = "North" AndAlso CInt(n.GetValue("RowType")) = BusinessPlanItemRowType.Sales).GetValue("col2027_7")
                                                          ' The actual tab is selected before Refresh so that
                                                          ' Refresh loads the actual view.
                                                          planFrm.tabMain.SelectedTabPage = planFrm.tabActual
                                                          planFrm.btnRefresh.PerformClick()
                                                          ' Counts the actual view's rows named North; the
                                                          ' assertion below expects two.
                                                          actual = planFrm.BusinessPlanActualCtrl21.trvData.GetNodeList().Where(Function(n) CStr(n.GetValue("ItemName")) = "North").Count()
                                                          planFrm.Close()
                                                      End Sub}
            Ui.DoubleClickRow(plans.grdView, "PlanName", d.DimensionName)
        End Using
        ' The 200 entered in the plan survived the save and reload.
        Assert.Equal(200D, CDec(planned))
        Assert.Equal(2, actual)
        ' The plans list was reached through its ListCtl, so its parent form is what gets closed.
        plans.ParentForm.Close()
        Dim bp = CType(Ui.OpenFromDrawer("BusinessPlanReportFrm"), BusinessPlanReportFrm)
        bp.dtpFromMonth.DateTime = #7/1/2027#
        ' From and To are both the first of the month, so the report covers that one month only.
        bp.dtpToMonth.DateTime = #7/1/2027#
        Using w As New DialogWatcher
            bp.btnRefresh.PerformClick()
        End Using
        ' Plan rows are keyed by dimension value id, which is how North's row is found.
        Dim plan = bp.trvData.FindNodeByKeyID(north.DimensionValueId)
        Assert.Equal(200D, CDec(plan.GetValue("PlannedSales")))
        Assert.Equal(150D, CDec(plan.GetValue("ActualSales")))
        ' SalesPerc is (actual - planned) / planned: (150 - 200) / 200 = -0.25.
        Assert.Equal(-0.25D, CDec(plan.GetValue("SalesPerc")))
        bp.Close()
    End Sub

    <Fact>
    Public Sub ConsolidationMapping_SavesTwoMappingsAndReopensThem()
        ' Mapping focuses the secondary account and the master account, then double-clicks the
        ' master tree, which is what triggers the mapping.
        Dim map = Sub(frm As ConsolidationMappingFrm, AccountId As Integer, MasterId As Integer)
                      frm.trvSecondary.FocusedNode = Node(frm.trvSecondary, AccountId)
                      frm.trvMaster.FocusedNode = Node(frm.trvMaster, MasterId)
                      DoubleClick(frm.trvMaster)
                  End Sub
        Using w As New DialogWatcher
            Dim frm = CType(Ui.OpenFromDrawer("ConsolidationMappingFrm"), ConsolidationMappingFrm)
            ' The current company is used as its own secondary, so the secondary tree shows the
            ' seeded accounts.
            frm.qbSecondaryCompany.EditValue = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' A header (below level 5) is not mapped.
            map(frm, 28, 103)
            ' Mapping the header closed exactly one dialog in the watcher, and the header was left
            ' unmapped.
            Assert.Equal(1, w.Closed.Count)
            ' If turns a null name into an empty string, so an unmapped row compares equal whether
            ' its value is null or empty.
            Assert.Equal("", If(CStr(Node(frm.trvSecondary, 28).GetValue("ConsolidationAccountName")), ""))
            map(frm, 29, 103)
            map(frm, 40, 105)
            ' The mappings persist only through Save; the reopen below proves they were stored.
            frm.btnSave.PerformClick()
            frm.Close()
            ' A fresh form, so the names below come from the server and not from the previous
            ' form's memory.
            frm = CType(Ui.OpenFromDrawer("ConsolidationMappingFrm"), ConsolidationMappingFrm)
            frm.qbSecondaryCompany.EditValue = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            Assert.Equal("Group revenue", CStr(Node(frm.trvSecondary, 29).GetValue("ConsolidationAccountName")))
            Assert.Equal("Group expenses", CStr(Node(frm.trvSecondary, 40).GetValue("ConsolidationAccountName")))
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Voucher_SourceNumberOpensTheSourceDocument()
        ' The voucher points to its source document through SourceName and SourceNo; SourceId is
        ' filled in once the payment has been saved.
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = Today, .SourceName = "hrPayment", .SourceNo = "HRP-1"}
        v.VhrItems.Add(New VoucherItem With {.AccountId = 42, .AccountName = "Salaries", .Debit = 75D, .LCDebit = 75D})
        v.VhrItems.Add(New VoucherItem With {.AccountId = 5, .AccountName = "Cash on hand", .Credit = 75D, .LCCredit = 75D})
        Using s As New WCFReference.WCFServiceProvider
            ' The payment is saved first so that its id can become the voucher's SourceId before
            ' the voucher is saved.
            v.SourceId = s.channel.HRPaymentSave(New Model.HR.HRPayment With {.HRPaymentId = -1, .CompanyId = v.CompanyId, .EmployeeId = 1, .Amount = 75D, .PaymentDate = Today}, PublicMdl.CurrentUser.UserId)
            s.channel.VhrSave(v)
        End Using
        Dim opened As Integer = -1, page As String = ""
        FinanceTests.OpenVoucher(Sub(frm)
                                     ' The preview is captured before the double-click, because
                                     ' the payment form it opens goes to the Other handler, which
                                     ' closes it.
                                     frm.btnPrintPreview.PerformClick()
                                     page = PreviewedText()
                                     DoubleClick(frm.txtSourceNo)
                                 End Sub, v.VhrId, Other:=Sub(f)
                                                              ' The opened form's record id is recorded, then the
                                                              ' form is closed so OpenVoucher can go on.
                                                              opened = CType(f, HRPaymentFrm)._RecordId
                                                              f.Close()
                                                          End Sub)
        Assert.Equal(v.SourceId, opened)
        ' A posted sales invoice's voucher opens the invoice.
        Dim inv As New Invoice With {.InvoiceId = -1, .TransTypeId = fnTransType.SalesInv, .CompanyId = v.CompanyId, .InvoiceDate = Today, .RefId = 1, .LCRate = 1, .IsPosted = True,
                                     .InvoiceItems = New List(Of InvoiceItem) From {New InvoiceItem With {.ProductName = "Service", .Quantity = 1, .UnitPrice = 5D, .LineTotal = 5D, .AccountId = 29}}}
        Using s As New WCFReference.WCFServiceProvider
            ' A posted invoice is saved; the test then reads inv.VhrId from the same object, which
            ' has to carry the id of the voucher the invoice produced.
            s.channel.InvoiceSave(inv, PublicMdl.CurrentUser.UserId)
        End Using
        FinanceTests.OpenVoucher(Sub(frm) DoubleClick(frm.txtSourceNo), inv.VhrId, Other:=Sub(f)
                                                                                           opened = CType(f, InvoiceFrm)._RecordId
                                                                                           f.Close()
                                                                                       End Sub)
        Assert.Equal(inv.InvoiceId, opened)
        ' Its print, from the voucher report definition.
        Assert.Contains(v.VhrNo, page)
        Assert.Contains("Salaries", page)
    End Sub

    <Fact>
    Public Sub CashFlow_NewOpensTheCashFlowItem()
        Dim lf = CType(Ui.OpenFromDrawer("CashFlow"), ListFrm)
        Dim opened As Boolean
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' Records whether the dialog opened by New was the
                                                          ' cash flow item form, then closes it either way so
                                                          ' the click returns.
                                                          opened = TypeOf f Is CashFlowItemFrm
                                                          f.Close()
                                                      End Sub}
            lf.ListCtl1.btnNew.PerformClick()
        End Using
        lf.Close()
        ' Checked after the list is closed, so a failure does not leave the list open.
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub SubAccount_PicksASeededAccount()
        ' A unique name lets the stored sub-account be singled out among those of earlier runs.
        Dim name = "Petty cash " & Guid.NewGuid().ToString("N")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The picker list opened by the quick browse comes
                                                          ' through the same handler; it selects account
                                                          ' number 111102 and returns before the sub-account
                                                          ' code runs.
                                                          If TypeOf f Is ListFrm Then
                                                              Dim lst = CType(f, ListFrm).ListCtl1
                                                              Assert.True(Ui.FocusRow(lst.grdView, "AccountNo", "111102") >= 0)
                                                              lst.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, SubAccountFrm)
                                                          frm.txtName.Text = name
                                                          frm.qbAccountId.QuickBrowse()
                                                          ' After the pick, the browse shows the account's
                                                          ' name.
                                                          Assert.Equal("Petty cash", frm.qbAccountId.QBText)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Dim lf = CType(Ui.OpenFromDrawer("SubAccount"), ListFrm)
            lf.ListCtl1.btnNew.PerformClick()
            lf.Close()
        End Using
        Using s As New WCFReference.WCFServiceProvider
            ' The list comes back untyped and is cast element by element; Single on the unique
            ' name finds this run's record.
            Dim stored = CType(s.channel.SubAccountList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False, False), IEnumerable(Of Object)).Cast(Of SubAccount).Single(Function(x) x.SubAccountName = name)
            ' The stored account id is 6, the seeded Petty cash.
            Assert.Equal(6, stored.AccountId)
            Assert.Equal("Petty cash", s.channel.GetQBText(Model.Common.ListType.GLAccountList, stored.AccountId))
        End Using
    End Sub

End Class
