' Part of the replacement for the LORSAZO application server (the real one can't be had here): journal vouchers
' (numbering, fiscal periods, posting and reopening, navigation, access), fiscal periods, exchange rates and the
' GL account of a party.
Imports System.ComponentModel
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Partial Public Class Service

    Private Shared Function Vouchers(CompanyId As Integer) As List(Of Voucher)
        Return Store.List(Of Voucher)(Function(x) x.CompanyId = CompanyId)
    End Function

    Private Shared Function FiscalPeriods(CompanyId As Integer, AtDate As Date) As List(Of FiscalPeriod)
        Return Store.List(Of FiscalPeriod)(Function(x) x.CompanyId = CompanyId AndAlso x.FromDate.Date <= AtDate.Date AndAlso x.ToDate.Date >= AtDate.Date)
    End Function

    ''' <summary>The company's fiscal periods, each with its year, in date order.</summary>
    Public Function FiscalYearList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FiscalYearList
        Return New ObjectList(XList(Of List(Of FiscalPeriod))("FiscalYearList", CompanyId, WithDeleted).OrderBy(Function(x) x.FromDate))
    End Function

    ''' <summary>The status of the one period that holds the date; -1 when none does, -2 when several do.</summary>
    Public Function FiscalPeriodStatus(CompanyId As Integer, VhrDate As Date) As Integer Implements ISCOBALService.FiscalPeriodStatus
        Dim periods = FiscalPeriods(CompanyId, VhrDate)
        If periods.Count = 0 Then Return -1
        If periods.Count > 1 Then Return -2
        Return periods(0).StatusId
    End Function

    ''' <summary>
    ''' Closes a fiscal period: a posted "CLOSING" voucher on its last day moves the balance that the posted vouchers of
    ''' the period leave on each income and expense account to the closing account, and the period becomes Closed.
    ''' </summary>
    Public Sub PeriodicClosing(FiscalPeriodId As Integer, AccountId As Integer) Implements ISCOBALService.PeriodicClosing
        Dim p = Store.List(Of FiscalPeriod)(Function(x) x.FiscalPeriodId = FiscalPeriodId).FirstOrDefault()
        If p Is Nothing Then Throw New FaultException("The fiscal period no longer exists.")
        Dim accounts = Chart(p.CompanyId)
        Dim lines = ChartLines({p.CompanyId}, p.CompanyId, p.FromDate, p.ToDate, False).Where(Function(l) CategoryOf(l.Value, accounts) >= 1 AndAlso CategoryOf(l.Value, accounts) <= 5).
            GroupBy(Function(l) l.Value.AccountId).Select(Function(g) AccountLine(g.Key, g.Sum(Function(l) l.Key.LCCredit - l.Key.LCDebit), "Closing " & p.FiscalPeriodName)).
            Where(Function(l) l.LCDebit <> 0 OrElse l.LCCredit <> 0).ToList()
        If lines.Count > 0 Then
            If Not accounts.ContainsKey(AccountId) Then Throw New FaultException("Choose the account to close the period into.")
            lines.Add(AccountLine(AccountId, lines.Sum(Function(l) l.LCCredit - l.LCDebit), "Closing " & p.FiscalPeriodName))
            VhrSave(New Voucher With {.VhrId = -1, .CompanyId = p.CompanyId, .VhrTypeId = 1, .VhrDate = p.ToDate, .IsPosted = True, .Note = "Closing " & p.FiscalPeriodName,
                                      .SourceName = "CLOSING", .SourceId = p.FiscalPeriodId, .SourceDate = p.ToDate, .VhrItems = New BindingList(Of VoucherItem)(lines)})
        End If
        p.StatusId = FiscalPeriodStatusEnum.Closed
        SaveRecord(p, CallerUserId())
    End Sub

    ''' <summary>A line on a GL account, with its number and name: a debit of a positive amount, a credit of a negative one.</summary>
    Private Shared Function AccountLine(AccountId As Integer, Amount As Decimal, Description As String) As VoucherItem
        Dim l As New VoucherItem With {.AccountId = AccountId, .RefId = AccountId, .Description = Description, .Debit = Math.Max(Amount, 0), .LCDebit = Math.Max(Amount, 0), .Credit = Math.Max(-Amount, 0), .LCCredit = Math.Max(-Amount, 0)}
        GLAccount(l)
        l.AccountName = l.GLAccountName
        Return l
    End Function

    ''' <summary>
    ''' Fills the line's G.L account column ("number - name"), taking the number and name from the line's account when it
    ''' came without them.
    ''' </summary>
    Private Shared Sub GLAccount(l As VoucherItem)
        Dim a = If(String.IsNullOrEmpty(l.AccountNo), Store.List(Of Account)(Function(x) x.AccountId = l.AccountId).FirstOrDefault(), Nothing)
        If a IsNot Nothing Then l.AccountNo = a.AccountNo : l.GLAccountName = a.AccountName
        l.GLAccountNameFull = If(String.IsNullOrEmpty(l.AccountNo), l.GLAccountName, l.AccountNo & " - " & l.GLAccountName)
    End Sub

    ''' <summary>
    ''' A secured voucher is open to the users of the roles that its voucher type's access lists (none listed: everyone).
    ''' </summary>
    Private Shared Function HasVhrAccess(v As Voucher, UserId As Integer) As Boolean
        If Not v.IsSecured Then Return True
        Dim a = Store.List(Of RecordAccess)(Function(x) x.RefName = "fnVhrType" AndAlso x.RefId = v.VhrTypeId).FirstOrDefault()
        If a Is Nothing OrElse String.IsNullOrEmpty(a.RoleIds) Then Return True
        Dim roles = Store.List(Of UserRoleOU)(Function(x) x.UserId = UserId).Select(Function(x) CStr(x.RoleId)).ToList()
        Return a.RoleIds.Split(","c).Any(Function(r) roles.Contains(r.Trim()))
    End Function

    ''' <summary>The company's vouchers dated in the period (any date when none is given).</summary>
    Public Function VhrList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VhrList
        Return New ObjectList(Store.Records(GetType(Voucher)).Where(Function(r) WithDeleted OrElse Not r.Deleted).Select(Function(r) CType(r.Rec, Voucher)).
            Where(Function(v) v.CompanyId = CompanyId AndAlso (FromDate = Date.MinValue OrElse v.VhrDate.Date >= FromDate.Date) AndAlso (ToDate = Date.MinValue OrElse v.VhrDate.Date <= ToDate.Date)))
    End Function

    Public Function VhrRow(VhrId As Integer, UserId As Integer) As Voucher Implements ISCOBALService.VhrRow
        Dim v = XRow(Of Voucher)("VhrRow", VhrId, UserId)
        If v IsNot Nothing Then v.UserHasAccess = HasVhrAccess(v, UserId)
        Return v
    End Function

    ''' <summary>
    ''' Stores the voucher: lines marked deleted go, new lines get ids, a new voucher its number (its type's code and
    ''' the next number of that type), the voucher the name of its fiscal period. A posted voucher must balance in the
    ''' local currency and fall in an open period (a closing voucher also in a held or closed one); it keeps when it was posted.
    ''' </summary>
    Public Function VhrSave(ByRef Vhr As Voucher) As Integer Implements ISCOBALService.VhrSave
        Dim v = Vhr
        Dim items = If(v.VhrItems, New BindingList(Of VoucherItem)).Where(Function(x) Not x.IsDeleted).ToList()
        Dim periods = FiscalPeriods(v.CompanyId, v.VhrDate)
        If v.IsPosted Then
            If periods.Count <> 1 Then Throw New FaultException("No single fiscal period holds " & v.VhrDate.ToShortDateString())
            If periods(0).StatusId <> FiscalPeriodStatusEnum.Open AndAlso v.SourceName <> "CLOSING" Then Throw New FaultException("The fiscal period " & periods(0).FiscalPeriodName & " is not open.")
            If items.Count < 2 OrElse items.Sum(Function(x) x.LCDebit) <> items.Sum(Function(x) x.LCCredit) Then Throw New FaultException("The voucher does not balance.")
            If Not v.PostDate.HasValue Then v.PostDate = Now
        End If
        v.FiscalPeriodName = If(periods.Count = 1, periods(0).FiscalYearName & " - " & periods(0).FiscalPeriodName, "")
        Dim old = Vouchers(v.CompanyId).FirstOrDefault(Function(x) x.VhrId = v.VhrId)
        If old IsNot Nothing AndAlso old.VhrTypeId = v.VhrTypeId Then v.VhrNo = old.VhrNo
        If v.VhrId <= 0 OrElse old Is Nothing OrElse old.VhrTypeId <> v.VhrTypeId Then
            Dim vt = Store.List(Of VhrType)(Function(x) x.VhrTypeId = v.VhrTypeId).FirstOrDefault()
            Dim n = Vouchers(v.CompanyId).Where(Function(x) x.VhrTypeId = v.VhrTypeId).Count() + 1
            v.VhrNo = String.Format("{0}-{1:00000}", If(vt Is Nothing OrElse String.IsNullOrEmpty(vt.VhrTypeCode), "JV", vt.VhrTypeCode), n)
        End If
        Dim nextId = Store.List(Of Voucher)().SelectMany(Function(x) If(x.VhrItems, New BindingList(Of VoucherItem))).Select(Function(x) x.VhrItemId).DefaultIfEmpty(0).Max()
        For Each i In items.Where(Function(x) x.VhrItemId <= 0)
            nextId += 1
            i.VhrItemId = nextId
        Next
        For Each i In items
            GLAccount(i)
        Next
        v.VhrItems = New BindingList(Of VoucherItem)(items)
        v.VhrId = CInt(SaveRecord(v, CallerUserId()))
        For Each i In items
            i.VhrId = v.VhrId
        Next
        Store.Save(v)
        v.UserHasAccess = HasVhrAccess(v, CallerUserId())
        Return v.VhrId
    End Function

    ''' <summary>Reopens a posted voucher.</summary>
    Public Sub VhrUnPost(VhrId As Integer) Implements ISCOBALService.VhrUnPost
        Dim v = Store.List(Of Voucher)(Function(x) x.VhrId = VhrId).FirstOrDefault()
        If v Is Nothing Then Throw New FaultException("The voucher no longer exists.")
        v.IsPosted = False
        v.PostDate = Nothing
        SaveRecord(v, CallerUserId())
    End Sub

    ''' <summary>The first, last, next or previous voucher of the company by id; the same id when there is none further (a new voucher stands after the last).</summary>
    Public Function VhrNavigate(CompanyId As Integer, VhrId As Integer, Direction As NavigateEnum) As Integer Implements ISCOBALService.VhrNavigate
        Dim ids = Store.Records(GetType(Voucher)).Where(Function(s) Not s.Deleted AndAlso CType(s.Rec, Voucher).CompanyId = CompanyId).Select(Function(s) CInt(s.Key)).OrderBy(Function(x) x).ToList()
        If ids.Count = 0 Then Return VhrId
        Dim cur = If(VhrId <= 0, Integer.MaxValue, VhrId)
        Select Case Direction
            Case NavigateEnum.First : Return ids.First()
            Case NavigateEnum.Last : Return ids.Last()
            Case NavigateEnum.Next : Return If(ids.Any(Function(x) x > cur), ids.First(Function(x) x > cur), VhrId)
            Case Else : Return If(ids.Any(Function(x) x < cur), ids.Last(Function(x) x < cur), VhrId)
        End Select
    End Function

    ''' <summary>The latest rate of the currency into the other on or before the date; Nothing for the same currency or none stored.</summary>
    Public Function Exchange(CompanyId As Integer, CurrencyId As Integer, LCCurrencyId As Integer, VhrDate As Date) As Exchange Implements ISCOBALService.Exchange
        If CurrencyId = LCCurrencyId Then Return Nothing
        Return Store.List(Of Exchange)(Function(x) x.CompanyId = CompanyId AndAlso x.CurrencyId = CurrencyId AndAlso (x.ToCurrencyId <= 0 OrElse x.ToCurrencyId = LCCurrencyId) AndAlso x.ExchDate.Date <= VhrDate.Date).
            OrderByDescending(Function(x) x.ExchDate).FirstOrDefault()
    End Function

    ''' <summary>The GL account that a party (by account type: 1 customer, 2 employee, 3 student, 4 donor, 5 vendor) posts to, when it has one.</summary>
    Public Function AccountInfo(AccountTypeId As Integer, QValue As Decimal) As Account Implements ISCOBALService.AccountInfo
        If AccountTypeId < 1 OrElse AccountTypeId > 5 Then Return Nothing
        Dim lt = Choose(AccountTypeId, ListType.Customer, ListType.Employee, ListType.Student, ListType.Donor, ListType.Vendor)
        Dim t As Type
        Try
            t = ListClass(CType(lt, ListType), Nothing)
        Catch ex As FaultException
            Return Nothing
        End Try
        Dim party = Store.Records(t).FirstOrDefault(Function(s) s.Key = CLng(QValue))
        Dim accountId = If(party Is Nothing, Nothing, GetMember(party.Rec, "AccountId"))
        If accountId Is Nothing Then Return Nothing
        Return Store.List(Of Account)(Function(x) x.AccountId = CInt(accountId)).FirstOrDefault()
    End Function

End Class
