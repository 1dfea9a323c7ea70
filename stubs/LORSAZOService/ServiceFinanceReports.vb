' Part of the replacement for the LORSAZO application server (the real one can't be had here): the finance reports,
' computed from the stored vouchers, business plans, invoices and procurement lines: the income statement, the
' summary and detail by dimension value, plan against actual, sales and purchases, pending procurement items; and the
' business plans they read, whose items are stored with ids of their own.
Imports System.ComponentModel
Imports LORSAZO.Model.Finance

Partial Public Class Service

    ''' <summary>
    ''' The balance of each income statement account (categories 1 to 5) of the chart of MasterCOACompanyId (-1: the
    ''' consolidation chart) from the companies' vouchers in the period; an account deeper than GLLevel adds to its parent
    ''' of that level, and every account to its parents. IsRoot marks an account shown with sub-accounts.
    ''' </summary>
    Public Function IncomeStatement(CompanyIds As String, MasterCOACompanyId As Integer, LCExchRate As Decimal, FromDate As Date, ToDate As Date, GLLevel As Integer, NonPosted As Boolean) As List(Of AccountBalance) Implements ISCOBALService.IncomeStatement
        Return IncomeBalances(CompanyIds, MasterCOACompanyId, LCExchRate, FromDate, ToDate, GLLevel, NonPosted)
    End Function

    Private Shared Function IncomeBalances(CompanyIds As String, MasterCOACompanyId As Integer, LCExchRate As Decimal, FromDate As Date, ToDate As Date, GLLevel As Integer, NonPosted As Boolean) As List(Of AccountBalance)
        Dim companies = If(CompanyIds, "").Split(","c).Where(Function(x) IsNumeric(x)).Select(Function(x) CInt(x)).ToList()
        Dim accounts = Chart(MasterCOACompanyId)
        Dim rows As New Dictionary(Of Integer, AccountBalance)
        For Each l In ChartLines(companies, MasterCOACompanyId, FromDate, ToDate, NonPosted)
            Dim cat = CategoryOf(l.Value, accounts)
            If cat < 1 OrElse cat > 5 Then Continue For
            For Each a In WithParents(l.Value, accounts, GLLevel)
                If Not rows.ContainsKey(a.AccountId) Then rows(a.AccountId) = New AccountBalance With {.AccountId = a.AccountId, .AccountNo = a.AccountNo, .AccountName = a.AccountName,
                    .AccountCategoryId = cat, .ParentId = If(accounts.ContainsKey(a.ParentId), a.ParentId, -1)}
                rows(a.AccountId).LCBalance += LineAmount(l.Key, cat, LCExchRate)
            Next
        Next
        For Each r In rows.Values
            r.IsRoot = rows.Values.Any(Function(x) x.ParentId = r.AccountId)
        Next
        Return rows.Values.OrderBy(Function(x) x.AccountNo).ToList()
    End Function

    Private Shared Function DimensionValues(DimensionId As Integer) As Dictionary(Of Integer, FDimensionValue)
        Dim d = Store.List(Of FDimension)(Function(x) x.DimensionId = DimensionId).FirstOrDefault()
        Return If(d Is Nothing OrElse d.DimensionValues Is Nothing, New List(Of FDimensionValue), d.DimensionValues).ToDictionary(Function(v) v.DimensionValueId)
    End Function

    ''' <summary>The line's value of the dimension, when it is allocated to one.</summary>
    Private Shared Function LineValue(i As VoucherItem, values As Dictionary(Of Integer, FDimensionValue)) As FDimensionValue
        Dim d = If(i.Dimensions, New List(Of ObjectDimension)).FirstOrDefault(Function(x) values.ContainsKey(x.ValueId))
        Return If(d Is Nothing, Nothing, values(d.ValueId))
    End Function

    ''' <summary>
    ''' The balance of each income statement account (as IncomeStatement, to GLLevel) for each top value of the dimension
    ''' that the company's voucher lines of the period are allocated to (a line of a sub-value counts for its top value).
    ''' </summary>
    Public Function DimensionSummary(CompanyId As Integer, Dimension As Integer, Currency As Integer, LCExchRate As Decimal, FromDate As Date, ToDate As Date, GLLevel As GLLevelEnum, NonPosted As Boolean) As List(Of AccountBalance) Implements ISCOBALService.DimensionSummary
        Dim values = DimensionValues(Dimension)
        Dim accounts = Chart(CompanyId)
        Dim rows As New Dictionary(Of String, AccountBalance)
        For Each l In ChartLines({CompanyId}, CompanyId, FromDate, ToDate, NonPosted)
            Dim v = LineValue(l.Key, values)
            Dim cat = CategoryOf(l.Value, accounts)
            If v Is Nothing OrElse cat < 1 OrElse cat > 5 Then Continue For
            While values.ContainsKey(v.ParentId) AndAlso v.ParentId <> v.DimensionValueId
                v = values(v.ParentId)
            End While
            For Each a In WithParents(l.Value, accounts, GLLevel)
                Dim key = a.AccountId & "/" & v.DimensionValueId
                If Not rows.ContainsKey(key) Then rows(key) = New AccountBalance With {.AccountId = a.AccountId, .AccountNo = a.AccountNo, .AccountName = a.AccountName, .AccountCategoryId = cat,
                    .ParentId = If(accounts.ContainsKey(a.ParentId), a.ParentId, -1), .DimensionValueId = v.DimensionValueId, .DimensionValue = v.Value, .DimensionValueTypeId = v.TypeId}
                rows(key).LCBalance += LineAmount(l.Key, cat, LCExchRate)
            Next
        Next
        Return rows.Values.ToList()
    End Function

    ''' <summary>
    ''' For each value of the dimension that the company's voucher lines of the period are allocated to, a group row
    ''' (GSortNo 2) with its sales (income categories), expenses and profit, and under it a row for each GL account
    ''' (GroupBy 1) or each party (GroupBy 2: its account type and reference; a line with no party by its account) of those lines.
    ''' </summary>
    Public Function DimensionDetailed(CompanyId As Integer, Dimension As Integer, Currency As Integer, LCExchRate As Decimal, FromDate As Date, ToDate As Date, NonPosted As Boolean, GroupBy As Integer) As List(Of FDimensionValue) Implements ISCOBALService.DimensionDetailed
        Dim values = DimensionValues(Dimension)
        Dim accounts = Chart(CompanyId)
        Dim groups As New Dictionary(Of Integer, FDimensionValue), items As New Dictionary(Of String, FDimensionValue)
        For Each l In ChartLines({CompanyId}, CompanyId, FromDate, ToDate, NonPosted)
            Dim v = LineValue(l.Key, values)
            Dim cat = CategoryOf(l.Value, accounts)
            If v Is Nothing OrElse cat < 1 OrElse cat > 5 Then Continue For
            If Not groups.ContainsKey(v.DimensionValueId) Then groups(v.DimensionValueId) = New FDimensionValue With {.DimensionValueId = v.DimensionValueId, .ParentId = -1, .Value = v.Value, .TypeId = v.TypeId, .SortNo = v.SortNo, .GSortNo = 2}
            Dim byParty = GroupBy = 2 AndAlso l.Key.RefId > 0
            Dim key = v.DimensionValueId & "/" & If(byParty, l.Key.AccountTypeId & "/" & l.Key.RefId, CStr(l.Value.AccountId))
            ' Keys below -1 keep the rows apart from the values' ids and from the groups' parent (-1).
            If Not items.ContainsKey(key) Then items(key) = New FDimensionValue With {.DimensionValueId = -(items.Count + 2), .ParentId = v.DimensionValueId, .GSortNo = 1,
                .Value = If(byParty, l.Key.AccountName, l.Value.AccountNo & " - " & l.Value.AccountName), .AccountTypeId = If(byParty, l.Key.AccountTypeId, 0), .AccountId = If(byParty, l.Key.RefId, l.Value.AccountId)}
            Dim amount = LineAmount(l.Key, cat, LCExchRate)
            For Each r In {groups(v.DimensionValueId), items(key)}
                If cat <= 2 Then r.Sales += amount Else r.Expenses += amount
                r.Profit = r.Sales - r.Expenses
            Next
        Next
        Return groups.Values.OrderBy(Function(x) x.SortNo).Concat(items.Values).ToList()
    End Function

    ''' <summary>Stores the plan: each new item (an id of 0 or less) gets the next item id, and its link (OriginalPlanItemId) follows it.</summary>
    Public Function BusinessPlanSave(Obj As BusinessPlan, UserId As Integer) As Integer Implements ISCOBALService.BusinessPlanSave
        Dim nextId = Store.List(Of BusinessPlan)().SelectMany(Function(x) If(x.Items, New List(Of BusinessPlanItem))).Select(Function(x) x.PlanItemId).DefaultIfEmpty(0).Max()
        For Each i In If(Obj.Items, New List(Of BusinessPlanItem)).Where(Function(x) x.PlanItemId <= 0)
            nextId += 1
            i.PlanItemId = nextId
            i.OriginalPlanItemId = nextId
        Next
        Return CInt(XSave("BusinessPlanSave", Obj, UserId))
    End Function

    ''' <summary>
    ''' For each dimension value of the company's business plans, the sales and cost planned for the months of the range
    ''' against the actual ones of the posted voucher lines allocated to that value in those months, with the
    ''' differences (actual less planned) and their share of the plan.
    ''' </summary>
    Public Function BusinessPlanItemCompare(CompanyId As Integer, FromMonth As Date, ToMonth As Date) As List(Of BusinessPlanItemCompare) Implements ISCOBALService.BusinessPlanItemCompare
        Dim fromM As New Date(FromMonth.Year, FromMonth.Month, 1), toM As New Date(ToMonth.Year, ToMonth.Month, 1)
        Dim names = Store.List(Of FDimension)(Function(x) x.CompanyId = CompanyId).SelectMany(Function(x) If(x.DimensionValues, New List(Of FDimensionValue))).
            GroupBy(Function(x) x.DimensionValueId).ToDictionary(Function(g) g.Key, Function(g) g.First().Value)
        Dim rows As New Dictionary(Of Integer, BusinessPlanItemCompare)
        For Each item In Store.List(Of BusinessPlan)(Function(x) x.CompanyId = CompanyId).SelectMany(Function(x) If(x.Items, New List(Of BusinessPlanItem))).Where(Function(x) x.DimensionValueId > 0)
            If Not rows.ContainsKey(item.DimensionValueId) Then rows(item.DimensionValueId) = New BusinessPlanItemCompare With {.DimensionValueId = item.DimensionValueId,
                .DimensionValueName = If(names.ContainsKey(item.DimensionValueId), names(item.DimensionValueId), item.ItemName)}
            For Each m In If(item.SubItems, New List(Of BusinessPlanItemMonth)).Where(Function(x) x.ItemMonth.Date >= fromM AndAlso x.ItemMonth.Date <= toM)
                rows(item.DimensionValueId).PlannedSales += m.Sales
                rows(item.DimensionValueId).PlannedCost += m.Cost
            Next
        Next
        Dim accounts = Chart(CompanyId)
        For Each l In ChartLines({CompanyId}, CompanyId, fromM, toM.AddMonths(1).AddDays(-1), False)
            Dim cat = CategoryOf(l.Value, accounts)
            If cat < 1 OrElse cat > 5 Then Continue For
            For Each d In If(l.Key.Dimensions, New List(Of ObjectDimension)).Where(Function(x) rows.ContainsKey(x.ValueId))
                If cat <= 2 Then rows(d.ValueId).ActualSales += LineAmount(l.Key, cat, 1) Else rows(d.ValueId).ActualCost += LineAmount(l.Key, cat, 1)
            Next
        Next
        Dim share = Function(diff As Decimal, planned As Decimal) If(planned = 0, 0D, diff / planned)
        For Each r In rows.Values
            r.PlannedProfit = r.PlannedSales - r.PlannedCost
            r.ActualProfit = r.ActualSales - r.ActualCost
            r.SalesDiff = r.ActualSales - r.PlannedSales
            r.CostDiff = r.ActualCost - r.PlannedCost
            r.ProfitDiff = r.ActualProfit - r.PlannedProfit
            r.SalesPerc = share(r.SalesDiff, r.PlannedSales)
            r.CostPerc = share(r.CostDiff, r.PlannedCost)
            r.ProfitPerc = share(r.ProfitDiff, r.PlannedProfit)
        Next
        Return rows.Values.ToList()
    End Function

    ''' <summary>
    ''' A row for each line of the company's posted invoices of the period whose party is of RefName (coCustomer: sales,
    ''' coVendor: purchases), with its price and total in the local currency at the invoice's rate.
    ''' </summary>
    Public Function SalesPurchaseReport(CompanyId As Integer, RefName As String, FromDate As Date, ToDate As Date) As DataTable Implements ISCOBALService.SalesPurchaseReport
        Dim dt As New DataTable("Result")
        For Each c In {"ProductName", "RefName", "InvoiceNo", "InvoiceDate", "Description", "CurrencyCode", "UnitPrice", "Quantity", "LCUnitPrice", "LCLineTotal"}
            dt.Columns.Add(c, If(c = "InvoiceDate", GetType(Date), If(c.EndsWith("Price") OrElse c.EndsWith("Total") OrElse c = "Quantity", GetType(Decimal), GetType(String))))
        Next
        For Each inv In Store.List(Of Invoice)(Function(x) x.IsPosted AndAlso x.CompanyId = CompanyId AndAlso x.RefName = RefName AndAlso x.InvoiceDate.Date >= FromDate.Date AndAlso x.InvoiceDate.Date <= ToDate.Date)
            Dim curId = inv.CurrencyId
            Dim cur = Store.List(Of LORSAZO.Model.Common.Currency)(Function(x) x.CurrencyId = curId).FirstOrDefault()
            Dim rate = If(inv.LCRate = 0, 1D, inv.LCRate)
            For Each it In inv.InvoiceItems.Where(Function(x) Not x.IsDeleted)
                dt.Rows.Add(it.ProductName, inv.RefFullName, inv.InvoiceNo, inv.InvoiceDate, it.Description, cur?.CurrencyCode, it.UnitPrice, it.Quantity,
                            Math.Round(it.UnitPrice * rate, 3), Math.Round(it.LineTotal * rate, 3))
            Next
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The income statement report: "Accounts" (each account's number, name indented by its depth, category and balance,
    ''' revenue, other income, cost of sales, expenses and other expenses in turn) and "Totals" (income, costs, net income).
    ''' </summary>
    Private Shared Sub IncomeStatementReport(rpt As FastReport.Report, CompanyIds As String, MasterCOACompanyId As Integer, LCExchRate As Decimal, FromDate As Date, ToDate As Date, LevelNo As Integer, NonPosted As Boolean)
        Dim rows = IncomeBalances(CompanyIds, MasterCOACompanyId, LCExchRate, FromDate, ToDate, LevelNo, NonPosted)
        Dim order = {1, 2, 3, 4, 5}.ToList()
        Dim accounts As New DataTable("Accounts")
        accounts.Columns.Add("AccountNo") : accounts.Columns.Add("AccountName") : accounts.Columns.Add("Balance", GetType(Decimal))
        Dim depth = Function(r As AccountBalance)
                        Dim n = 0
                        Dim p = r
                        While p IsNot Nothing AndAlso n < 10
                            p = rows.FirstOrDefault(Function(x) x.AccountId = p.ParentId)
                            If p IsNot Nothing Then n += 1
                        End While
                        Return n
                    End Function
        For Each r In rows.OrderBy(Function(x) order.IndexOf(x.AccountCategoryId)).ThenBy(Function(x) x.AccountNo)
            accounts.Rows.Add(r.AccountNo, New String(" "c, 4 * depth(r)) & r.AccountName, r.LCBalance)
        Next
        Dim income = rows.Where(Function(x) x.ParentId = -1 AndAlso x.AccountCategoryId <= 2).Sum(Function(x) x.LCBalance)
        Dim costs = rows.Where(Function(x) x.ParentId = -1 AndAlso x.AccountCategoryId > 2).Sum(Function(x) x.LCBalance)
        Dim totals As New DataTable("Totals")
        totals.Columns.Add("Income", GetType(Decimal)) : totals.Columns.Add("Costs", GetType(Decimal)) : totals.Columns.Add("NetIncome", GetType(Decimal))
        totals.Rows.Add(income, costs, income - costs)
        rpt.RegisterData(accounts, "Accounts")
        rpt.RegisterData(totals, "Totals")
    End Sub

    ''' <summary>The voucher report: "Voucher" (its number, date, period, note and totals) and "Lines" (its lines).</summary>
    Private Shared Sub VoucherReport(rpt As FastReport.Report, VhrId As Integer)
        Dim v = Store.List(Of Voucher)(Function(x) x.VhrId = VhrId).FirstOrDefault()
        Dim lines = If(v Is Nothing OrElse v.VhrItems Is Nothing, New List(Of VoucherItem), v.VhrItems.Where(Function(x) Not x.IsDeleted).ToList())
        Dim head As New DataTable("Voucher")
        For Each c In {"VhrNo", "VhrDate", "FiscalPeriodName", "Note", "Status"}
            head.Columns.Add(c, If(c = "VhrDate", GetType(Date), GetType(String)))
        Next
        head.Columns.Add("TotalDebit", GetType(Decimal)) : head.Columns.Add("TotalCredit", GetType(Decimal))
        If v IsNot Nothing Then head.Rows.Add(v.VhrNo, v.VhrDate, v.FiscalPeriodName, v.Note, If(v.IsPosted, "Posted", "Not posted"), lines.Sum(Function(x) x.LCDebit), lines.Sum(Function(x) x.LCCredit))
        rpt.RegisterData(head, "Voucher")
        rpt.RegisterData(RecordsTable(lines), "Lines")
    End Sub

    ''' <summary>The stored procurement lines that still have a quantity to take.</summary>
    Public Function PRTransItemPending(CompanyId As Integer, Target As Integer, DimensionValueId As Integer) As List(Of PRTransItem) Implements ISCOBALService.PRTransItemPending
        Return Store.List(Of PRTransItem)(Function(x) x.RemQuantity > 0)
    End Function

End Class
