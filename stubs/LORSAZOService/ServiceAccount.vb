' Part of the replacement for the LORSAZO application server (the real one can't be had here): the chart of accounts
' (seeded; each company's own, and the consolidation chart of company -1), the mapping of a company's accounts onto the
' consolidation chart, and what the finance reports read from it.
Imports System.ComponentModel
Imports System.ServiceModel
Imports LORSAZO.Model.Finance

Partial Public Class Service

    ''' <summary>The company that holds the consolidation chart.</summary>
    Private Const ConsolidationCompanyId As Integer = -1

    Private Shared Function Chart(CompanyId As Integer) As Dictionary(Of Integer, Account)
        Return Store.List(Of Account)(Function(a) a.CompanyId = CompanyId).ToDictionary(Function(a) a.AccountId)
    End Function

    ''' <summary>The company's accounts (the consolidation chart for -1), each with the consolidation account it is mapped to.</summary>
    Public Function AccountConsolidationList(CompanyId As Integer) As List(Of AccountMini) Implements ISCOBALService.AccountConsolidationList
        Dim master = Chart(ConsolidationCompanyId)
        Return Chart(CompanyId).Values.OrderBy(Function(a) a.AccountNo).Select(Function(a) New AccountMini With {
            .AccountId = a.AccountId, .ParentId = a.ParentId, .AccountName = a.AccountNo & " - " & a.AccountName, .AccountLevel = a.AccountLevel,
            .ImageIndex = If(a.AccountLevel < 5, 0, 1), .ConsolidationAccountId = If(master.ContainsKey(a.ConsolidationAccountId), a.ConsolidationAccountId, -1),
            .ConsolidationAccountName = If(master.ContainsKey(a.ConsolidationAccountId), master(a.ConsolidationAccountId).AccountName, "")}).ToList()
    End Function

    ''' <summary>Keeps the consolidation account of each changed row (-1 unmaps it); it must be an account of the consolidation chart.</summary>
    Public Sub AccountConsolidationSave(MappingList As List(Of AccountMini)) Implements ISCOBALService.AccountConsolidationSave
        Dim master = Chart(ConsolidationCompanyId)
        Dim accounts = Store.List(Of Account)().ToDictionary(Function(a) a.AccountId)
        For Each m In MappingList.Where(Function(x) x.HasChanged AndAlso accounts.ContainsKey(x.AccountId))
            If m.ConsolidationAccountId > 0 AndAlso Not master.ContainsKey(m.ConsolidationAccountId) Then Throw New FaultException(m.AccountName & ": the consolidation account is not in the consolidation chart.")
            accounts(m.AccountId).ConsolidationAccountId = If(m.ConsolidationAccountId > 0, m.ConsolidationAccountId, -1)
            Store.Save(accounts(m.AccountId))
        Next
    End Sub

    ''' <summary>The account's income statement category (1 revenue, 2 other income, 3 cost of sales, 4 expenses, 5 other expenses): its own, else its nearest parent's.</summary>
    Private Shared Function CategoryOf(a As Account, accounts As Dictionary(Of Integer, Account)) As Integer
        While a IsNot Nothing AndAlso a.AccountCategoryId = 0
            a = If(accounts.ContainsKey(a.ParentId) AndAlso a.ParentId <> a.AccountId, accounts(a.ParentId), Nothing)
        End While
        Return If(a Is Nothing, 0, a.AccountCategoryId)
    End Function

    ''' <summary>The account and its parents, those of the level or above (a level of 0 or less: all).</summary>
    Private Shared Function WithParents(a As Account, accounts As Dictionary(Of Integer, Account), Level As Integer) As List(Of Account)
        Dim res As New List(Of Account)
        While a IsNot Nothing AndAlso Not res.Contains(a)
            If Level <= 0 OrElse a.AccountLevel <= Level Then res.Add(a)
            a = If(accounts.ContainsKey(a.ParentId), accounts(a.ParentId), Nothing)
        End While
        Return res
    End Function

    ''' <summary>
    ''' The voucher lines of the companies dated in the period, of posted vouchers (and the others with NonPosted), each
    ''' with the account of the chart that it posts to: its own, or in another company's chart the one it is mapped to.
    ''' </summary>
    Private Shared Function ChartLines(CompanyIds As IEnumerable(Of Integer), ChartCompanyId As Integer, FromDate As Date, ToDate As Date, NonPosted As Boolean) As List(Of KeyValuePair(Of VoucherItem, Account))
        Dim own = Chart(ChartCompanyId)
        Dim all = Store.List(Of Account)().ToDictionary(Function(a) a.AccountId)
        Dim res As New List(Of KeyValuePair(Of VoucherItem, Account))
        For Each v In Store.List(Of Voucher)(Function(x) CompanyIds.Contains(x.CompanyId) AndAlso (x.IsPosted OrElse NonPosted) AndAlso x.VhrDate.Date >= FromDate.Date AndAlso x.VhrDate.Date <= ToDate.Date)
            For Each i In If(v.VhrItems, New BindingList(Of VoucherItem)).Where(Function(x) Not x.IsDeleted AndAlso all.ContainsKey(x.AccountId))
                Dim a = all(i.AccountId)
                If a.CompanyId <> ChartCompanyId Then a = If(own.ContainsKey(a.ConsolidationAccountId), own(a.ConsolidationAccountId), Nothing)
                If a IsNot Nothing Then res.Add(New KeyValuePair(Of VoucherItem, Account)(i, a))
            Next
        Next
        Return res
    End Function

    ''' <summary>What a line adds to an account of the category, in the local currency divided by the rate: credit less debit for income, debit less credit otherwise.</summary>
    Private Shared Function LineAmount(i As VoucherItem, Category As Integer, LCExchRate As Decimal) As Decimal
        Dim amount = If(Category = 1 OrElse Category = 2, i.LCCredit - i.LCDebit, i.LCDebit - i.LCCredit)
        Return If(LCExchRate > 0, amount / LCExchRate, amount)
    End Function

End Class
