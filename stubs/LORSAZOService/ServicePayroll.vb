' Part of the replacement for the LORSAZO application server (the real one can't be had here): the monthly payroll
' process (generated from the employees' contracts and unpaid leaves by the payroll policy, saved, read back and
' deleted per month), the employees, and the leaves that change another month's payroll.
Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>An employee's saved payroll of a month.</summary>
<DataContract>
Public Class EmployeePayroll
    <DataMember> Public Property EmployeePayrollId As Integer
    <DataMember> Public Property CompanyId As Integer
    <DataMember> Public Property EmployeeId As Integer
    <DataMember> Public Property WKYear As Integer
    <DataMember> Public Property WKMonth As Integer
    <DataMember> Public Property NetSalary As Decimal
    <DataMember> Public Property Payroll As HR.Payroll
End Class

Partial Public Class Service

    Private Shared Function SavedPayrolls(CompanyId As Integer, WKYear As Integer, WKMonth As Integer) As List(Of EmployeePayroll)
        Return Store.List(Of EmployeePayroll)(Function(x) x.CompanyId = CompanyId AndAlso x.WKYear = WKYear AndAlso x.WKMonth = WKMonth)
    End Function

    Private Shared Sub RefuseLockedMonth(CompanyId As Integer, WKYear As Integer, WKMonth As Integer)
        Dim m = FindPayrollMonth(CompanyId, WKYear, WKMonth)
        If m IsNot Nothing AndAlso m.IsLocked Then Throw New FaultException(String.Format("The payroll of {0:00}/{1} is locked.", WKMonth, WKYear))
    End Sub

    Private Shared Function EmployeePolicy(e As HR.Employee) As HR.PolicyGeneral
        Return Store.List(Of HR.PolicyGeneral)(Function(p) p.PolicyId = e.PolicyId).FirstOrDefault()
    End Function

    ''' <summary>The days of the month the policy pays: its fixed count when set, else the calendar days.</summary>
    Private Shared Function MonthWorkingDaysOf(Policy As HR.PolicyGeneral, WKYear As Integer, WKMonth As Integer) As Integer
        Return If(Policy IsNot Nothing AndAlso Policy.WorkingDaysCalendarFixed > 0, Policy.WorkingDaysCalendarFixed, Date.DaysInMonth(WKYear, WKMonth))
    End Function

    ''' <summary>The days of the employee's unpaid leaves that fall in the month.</summary>
    Private Shared Function UnpaidDays(EmployeeId As Integer, First As Date, Last As Date) As Integer
        Return Store.List(Of HR.Leave)(Function(l) l.EmployeeId = EmployeeId AndAlso l.LeaveTypeId = HR.hrLeaveType.UnpaidLeave AndAlso l.FromDate.Date <= Last AndAlso l.ToDate.Date >= First).
            Sum(Function(l) CInt((If(l.ToDate.Date < Last, l.ToDate.Date, Last) - If(l.FromDate.Date > First, l.FromDate.Date, First)).TotalDays) + 1)
    End Function

    ''' <summary>
    ''' The payroll items of the month: each contract line paid for the working days of the month's working days.
    ''' </summary>
    Private Shared Function PayrollItemsOf(e As HR.Employee, WorkingDays As Integer, MonthWorkingDays As Integer) As List(Of HR.PayrollItem)
        Return If(e.Contracts, New List(Of HR.EmployeeContract)).GroupBy(Function(c) c.TransTypeId).
            Select(Function(g) New HR.PayrollItem With {.TransTypeId = g.Key, .Amount = Math.Round(g.Sum(Function(c) c.Amount) * WorkingDays / MonthWorkingDays, 3)}).ToList()
    End Function

    ''' <summary>
    ''' Totals the items by their types' effect (a type not stored earns); deductions are capped at the policy's maximum
    ''' monthly deduction (a percentage of the earnings); the balance is what is still to be paid.
    ''' </summary>
    Private Shared Sub PayrollTotals(p As HR.Payroll, Policy As HR.PolicyGeneral)
        Dim types = Store.List(Of HR.TransType)().ToDictionary(Function(t) t.TransTypeId, Function(t) t.EffectId)
        Dim effect = Function(i As HR.PayrollItem) If(types.ContainsKey(i.TransTypeId), types(i.TransTypeId), 1)
        p.TotalEarning = p.PayrollItems.Where(Function(i) effect(i) = 1).Sum(Function(i) i.Amount)
        p.TotalDeduction = p.PayrollItems.Where(Function(i) effect(i) = 2).Sum(Function(i) i.Amount)
        If Policy IsNot Nothing AndAlso Policy.MaxMonthlyDeductionPerc > 0 Then p.TotalDeduction = Math.Min(p.TotalDeduction, Math.Round(p.TotalEarning * Policy.MaxMonthlyDeductionPerc / 100, 3))
        p.NetSalary = p.TotalEarning - p.TotalDeduction
        p.Balance = p.NetSalary - p.PaidAmount + p.RefundedAmount
    End Sub

    ''' <summary>
    ''' The payroll of each employee of the company with a contract who joined by the end of the month (or of the one
    ''' given): the contract's gross salary, the working days (from joining, less unpaid leave), the items and totals.
    ''' Nothing is stored.
    ''' </summary>
    Public Function PayrollGenerate(CompanyId As Integer, CurrentUserId As Integer, WKYear As Integer, WKMonth As Integer, EmployeeId As Integer) As List(Of HR.Payroll) Implements ISCOBALService.PayrollGenerate
        Dim first As New Date(WKYear, WKMonth, 1)
        Dim last = first.AddMonths(1).AddDays(-1)
        Dim res As New List(Of HR.Payroll)
        For Each e In Store.List(Of HR.Employee)(Function(x) x.CompanyId = CompanyId AndAlso (EmployeeId <= 0 OrElse x.EmployeeId = EmployeeId) AndAlso
                                                     x.JoiningDate.Date <= last AndAlso x.Contracts IsNot Nothing AndAlso x.Contracts.Count > 0).OrderBy(Function(x) x.EmployeeName)
            Dim policy = EmployeePolicy(e)
            Dim monthDays = MonthWorkingDaysOf(policy, WKYear, WKMonth)
            Dim from = If(e.JoiningDate.Date > first, e.JoiningDate.Date, first)
            ' A whole month counts the policy's days; a month joined within counts its calendar days from joining.
            Dim days = Math.Max(0, If(from = first, monthDays, Math.Min(monthDays, CInt((last - from).TotalDays) + 1)) - UnpaidDays(e.EmployeeId, first, last))
            Dim gross = e.Contracts.Sum(Function(c) c.Amount)
            Dim p As New HR.Payroll With {.CompanyId = CompanyId, .EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName, .EmployeeNo = e.EmployeeNo, .IdNumber = e.IdNumber,
                .WKYear = WKYear, .WKMonth = WKMonth, .ContractTypeId = e.ContractTypeId, .PolicyId = e.PolicyId, .IsHold = e.IsHold, .IsSponsored = e.IsSponsored,
                .IsSecured = e.IsSecured, .CCTypeId = e.CCTypeId, .CCProjectId = e.CCProjectId, .Tag = e.Tag, .StatusId = 1,
                .BasicSalary = e.Contracts(0).Amount, .GrossBasicSalary = gross, .GrossIndemnitySalary = gross, .GrossLeavesSalary = gross, .GrossANDSalary = gross,
                .MonthWorkingDays = monthDays, .WorkingDays = days, .ADWorkingDays = days, .NonWorkingDays = monthDays - days,
                .IncludeInAdvanceInPayroll = policy IsNot Nothing AndAlso policy.IncludeInAdvanceInPayroll,
                .PayrollItems = PayrollItemsOf(e, days, monthDays), .PayrollProjects = New List(Of HR.PayrollProject)}
            p.WorkingDaysDisplay = String.Format("{0}/{1}", days, monthDays)
            PayrollTotals(p, policy)
            res.Add(p)
        Next
        Return res
    End Function

    ''' <summary>One employee's items recomputed from the working days the user holds.</summary>
    Public Function PayrollGenerateOfEmployee(EmployeeId As Integer, WKYear As Integer, WKMonth As Integer, GrossLeavesSalary As Decimal, GrossANDSalary As Decimal, WorkingDays As Integer, MonthWorkingDays As Integer, ADWorkingDays As Integer, NonWorkingDays As Integer, StatusId As Integer, IncludeInAdvanceInPayroll As Boolean, CCTypeId As Integer) As HR.Payroll Implements ISCOBALService.PayrollGenerateOfEmployee
        Dim e = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = EmployeeId).FirstOrDefault()
        If e Is Nothing Then Throw New FaultException("No employee " & EmployeeId)
        Dim p As New HR.Payroll With {.EmployeeId = EmployeeId, .WKYear = WKYear, .WKMonth = WKMonth, .WorkingDays = WorkingDays, .MonthWorkingDays = MonthWorkingDays,
            .PayrollItems = PayrollItemsOf(e, WorkingDays, Math.Max(1, MonthWorkingDays)), .PayrollProjects = New List(Of HR.PayrollProject)}
        PayrollTotals(p, EmployeePolicy(e))
        Return p
    End Function

    ''' <summary>Stores one employee's payroll of the month (replacing a saved one); refused when the month is locked.</summary>
    Public Sub PayrollSave(Payroll As HR.Payroll, CompanyId As Integer, WKYear As Integer, WKMonth As Integer, CurrentUserId As Integer) Implements ISCOBALService.PayrollSave
        RefuseLockedMonth(CompanyId, WKYear, WKMonth)
        Dim rec = If(SavedPayrolls(CompanyId, WKYear, WKMonth).FirstOrDefault(Function(x) x.EmployeeId = Payroll.EmployeeId), New EmployeePayroll)
        Payroll.CompanyId = CompanyId : Payroll.WKYear = WKYear : Payroll.WKMonth = WKMonth : Payroll.IsSelected = False
        rec.CompanyId = CompanyId : rec.WKYear = WKYear : rec.WKMonth = WKMonth : rec.EmployeeId = Payroll.EmployeeId
        rec.NetSalary = Payroll.NetSalary : rec.Payroll = Payroll
        Store.Save(rec)
    End Sub

    ''' <summary>Deletes the month's payroll, or one employee's (EmployeeId > 0); refused when the month is locked.</summary>
    Public Sub PayrollDelete(CompanyId As Integer, WKYear As Integer, WKMonth As Integer, EmployeeId As Integer, CurrentUserId As Integer) Implements ISCOBALService.PayrollDelete
        RefuseLockedMonth(CompanyId, WKYear, WKMonth)
        For Each r In SavedPayrolls(CompanyId, WKYear, WKMonth).Where(Function(x) EmployeeId <= 0 OrElse x.EmployeeId = EmployeeId)
            Store.Delete(GetType(EmployeePayroll), r.EmployeePayrollId)
        Next
    End Sub

    Public Function PayrollList(CompanyId As Integer, CurrentUserId As Integer, WKYear As Integer, WKMonth As Integer) As List(Of HR.Payroll) Implements ISCOBALService.PayrollList
        Return SavedPayrolls(CompanyId, WKYear, WKMonth).Select(Function(x) x.Payroll).OrderBy(Function(x) x.EmployeeName).ToList()
    End Function

    Public Function PayrollListOfEmployee(ContractTypeId As Integer, EmployeeId As Integer, WKYear As Integer, WKMonth As Integer) As HR.Payroll Implements ISCOBALService.PayrollListOfEmployee
        Dim r = Store.List(Of EmployeePayroll)(Function(x) x.EmployeeId = EmployeeId AndAlso x.WKYear = WKYear AndAlso x.WKMonth = WKMonth).FirstOrDefault()
        Return If(r Is Nothing, Nothing, r.Payroll)
    End Function

    ''' <summary>
    ''' Pays each employee's balance of the locked month as an HR payment ("hrPayroll", the payroll's id), held pay
    ''' left out; the payroll then shows it paid. Returns the count of payments made.
    ''' </summary>
    Public Function PayrollPostToHRPayments(CompanyId As Integer, WKYear As Integer, WKMonth As Integer, UserId As Integer) As Integer Implements ISCOBALService.PayrollPostToHRPayments
        Dim m = FindPayrollMonth(CompanyId, WKYear, WKMonth)
        If m Is Nothing OrElse Not m.IsLocked Then Throw New FaultException(String.Format("The payroll of {0:00}/{1} must be locked before it is paid.", WKMonth, WKYear))
        Dim n As Integer = 0
        For Each r In SavedPayrolls(CompanyId, WKYear, WKMonth).Where(Function(x) Not x.Payroll.IsHold AndAlso x.Payroll.Balance > 0)
            HRPaymentSave(New HR.HRPayment With {.CompanyId = CompanyId, .EmployeeId = r.EmployeeId, .Amount = r.Payroll.Balance, .PaymentDate = Today,
                .PayrollMonth = New Date(WKYear, WKMonth, 1), .RefName = "hrPayroll", .RefId = r.EmployeePayrollId, .Note = "Salary"}, UserId)
            r.Payroll.PaidAmount += r.Payroll.Balance
            r.Payroll.Balance = 0
            Store.Save(r)
            n += 1
        Next
        Return n
    End Function

    ''' <summary>Reverses the month's postings: its payroll HR payments are removed and the pay is unpaid again.</summary>
    Public Function PayrollUnPostAll(CompanyId As Integer, WKYear As Integer, WKMonth As Integer, UserId As Integer) As Integer Implements ISCOBALService.PayrollUnPostAll
        Dim rows = SavedPayrolls(CompanyId, WKYear, WKMonth).ToDictionary(Function(x) x.EmployeePayrollId)
        Dim n As Integer = 0
        For Each s In Store.Records(GetType(HR.HRPayment)).Where(Function(x) Not x.Deleted)
            Dim p = CType(s.Rec, HR.HRPayment)
            If p.RefName <> "hrPayroll" OrElse Not rows.ContainsKey(p.RefId) Then Continue For
            Dim r = rows(p.RefId)
            r.Payroll.PaidAmount -= p.Amount
            r.Payroll.Balance += p.Amount
            Store.Save(r)
            Store.SetDeleted(GetType(HR.HRPayment), s.Key, True)
            n += 1
        Next
        Return n
    End Function

    ''' <summary>
    ''' The leaves of the company's employees that began in an earlier month whose payroll of the employee is saved
    ''' already and run into this month: the earlier month (AffectedMonth) paid days the leave took.
    ''' </summary>
    Public Function LeavesAffectingDifferentMonth(CompanyId As Integer, UserId As Integer, Year As Integer, Month As Integer) As List(Of HR.Leave) Implements ISCOBALService.LeavesAffectingDifferentMonth
        Dim first As New Date(Year, Month, 1)
        Dim emps = Store.List(Of HR.Employee)(Function(x) x.CompanyId = CompanyId).ToDictionary(Function(x) x.EmployeeId)
        Dim res As New List(Of HR.Leave)
        For Each l In Store.List(Of HR.Leave)(Function(x) emps.ContainsKey(x.EmployeeId) AndAlso x.FromDate.Date < first AndAlso x.ToDate.Date >= first)
            If PayrollListOfEmployee(0, l.EmployeeId, l.FromDate.Year, l.FromDate.Month) Is Nothing Then Continue For
            l.AffectedMonth = l.FromDate.Month
            l.EmployeeName = emps(l.EmployeeId).EmployeeName
            res.Add(l)
        Next
        Return res
    End Function

End Class
