' Part of the replacement for the LORSAZO application server (the real one can't be had here): leave requests, their
' days (weekends, rest days, holidays) and the employee's annual leave balance, from the stored records.
Imports System.ServiceModel
Imports LORSAZO.Model.HR

Partial Public Class Service

    ''' <summary>The weekly days off: Friday the weekend, Saturday the rest day.</summary>
    Private Const WeekendDay As DayOfWeek = DayOfWeek.Friday
    Private Const RestWeekDay As DayOfWeek = DayOfWeek.Saturday

    ''' <summary>The attendance status (by its StatusCode) that marks a day of each leave type.</summary>
    Private Shared ReadOnly LeaveStatusCodes As New Dictionary(Of hrLeaveType, String) From {
        {hrLeaveType.AnnualLeave, "AL"}, {hrLeaveType.SickLeave, "SL"}, {hrLeaveType.LifeInsuranceLeave, "LI"},
        {hrLeaveType.PaternalLeave, "PL"}, {hrLeaveType.MaternalLeave, "ML"}, {hrLeaveType.UnpaidLeave, "UL"}}

    Private Shared Function StatusOf(Code As String) As AttendanceStatus
        Return Store.List(Of AttendanceStatus)(Function(x) String.Equals(x.StatusCode, Code, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()
    End Function

    ''' <summary>The employee's other leaves (not deleted).</summary>
    Private Shared Function OtherLeaves(Obj As Leave) As List(Of Leave)
        Return Store.List(Of Leave)(Function(x) x.EmployeeId = Obj.EmployeeId AndAlso x.LeaveId <> Obj.LeaveId)
    End Function

    Private Shared Sub NameLeave(l As Leave)
        Dim emp = PlanEmployee(l.EmployeeId)
        l.EmployeeName = If(emp Is Nothing, "", emp.EmployeeName)
        l.LeaveTypeName = [Enum].GetName(GetType(hrLeaveType), l.LeaveTypeId)
    End Sub

    ''' <summary>
    ''' The company's leaves of the type (all of them for None and hrVacation) that overlap the period, without their days.
    ''' </summary>
    Public Function LeaveList(CompanyId As Integer, UserId As Integer, HrLeaveType As hrLeaveType, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LeaveList
        Dim anyType = HrLeaveType = hrLeaveType.None OrElse HrLeaveType = hrLeaveType.hrVacation
        Dim res As New List(Of Object)
        For Each s In Store.Records(GetType(Leave)).Where(Function(r) WithDeleted OrElse Not r.Deleted)
            Dim l = CType(s.Rec, Leave)
            If l.CompanyId <> CompanyId OrElse Not (anyType OrElse l.LeaveTypeId = HrLeaveType) Then Continue For
            If FromDate <> Date.MinValue AndAlso l.ToDate.Date < FromDate.Date Then Continue For
            If ToDate <> Date.MinValue AndAlso l.FromDate.Date > ToDate.Date Then Continue For
            NameLeave(l)
            l.LeaveDays = Nothing
            res.Add(l)
        Next
        Return New ObjectList(res)
    End Function

    Public Function LeaveRow(Id As Integer) As Leave Implements ISCOBALService.LeaveRow
        Dim l = XRow(Of Leave)("LeaveRow", Id)
        If l IsNot Nothing Then NameLeave(l)
        Return l
    End Function

    ''' <summary>
    ''' The days of the leave and the employee's annual balance at its start. Each day is a weekend, a rest day, a
    ''' holiday (a stored holiday that covers it) or a working day; only working days count as leave days. The balance is
    ''' the opening balance, plus the annual days earned from joining to the leave's start, less the paid days of the
    ''' employee's annual leaves that start before it; above the most that may be carried, the rest is lost. Annual leave
    ''' days are paid as far as the net balance (and the negative balance allowed) goes; unpaid leave is never paid. The
    ''' leave's amount is its paid days at the contract's gross salary over 26 working days.
    ''' </summary>
    Public Function LeaveCalculate(Obj As Leave) As Leave Implements ISCOBALService.LeaveCalculate
        Dim emp = PlanEmployee(Obj.EmployeeId)
        If emp Is Nothing Then Throw New FaultException("The leave has no employee.")
        If Obj.ToDate.Date < Obj.FromDate.Date Then Throw New FaultException("The leave ends before it starts.")
        Dim type = CType(Obj.LeaveTypeId, hrLeaveType)
        Dim annual = type = hrLeaveType.AnnualLeave

        Dim earned As Decimal = 0
        If emp.JoiningDate > Date.MinValue AndAlso emp.JoiningDate.Date < Obj.FromDate.Date Then
            earned = Math.Round(CDec((Obj.FromDate.Date - emp.JoiningDate.Date).Days) * emp.AnnualLeaveDays / 365D, 2)
        End If
        Dim taken = OtherLeaves(Obj).Where(Function(x) x.LeaveTypeId = hrLeaveType.AnnualLeave AndAlso x.FromDate.Date < Obj.FromDate.Date).Sum(Function(x) x.PaidDays)
        Obj.Balance = emp.OpeningLeaveBalance + earned - taken
        Obj.LostBalance = If(emp.MaxAllowedVacationAccum > 0 AndAlso Obj.Balance > emp.MaxAllowedVacationAccum, Obj.Balance - emp.MaxAllowedVacationAccum, 0D)
        Obj.NetBalance = Obj.Balance - Obj.LostBalance

        Dim holidays = Store.List(Of Holiday)()
        Dim paidLeft As Integer = Integer.MaxValue
        If Obj.IsUnPaidLeave OrElse type = hrLeaveType.UnpaidLeave Then
            paidLeft = 0
        ElseIf annual Then
            paidLeft = CInt(Math.Max(0D, Math.Floor(Obj.NetBalance + emp.MaxAllowedNegativeLeaveBalance)))
        End If
        Dim leaveStatus = StatusOf(If(LeaveStatusCodes.ContainsKey(type), LeaveStatusCodes(type), "")), unpaidStatus = StatusOf("UL")
        Obj.LeaveDays = New List(Of LeaveDay)
        Obj.Weekends = 0 : Obj.RestDays = 0 : Obj.Holidays = 0 : Obj.PaidDays = 0 : Obj.UnPaidDays = 0
        Dim d = Obj.FromDate.Date
        While d <= Obj.ToDate.Date
            Dim day As New LeaveDay With {.WKDate = d, .IsNonWorkingDay = True}
            Dim hol = holidays.FirstOrDefault(Function(h) h.FromDate.Date <= d AndAlso h.ToDate.Date >= d)
            If d.DayOfWeek = WeekendDay Then
                Obj.Weekends += 1 : SetDayStatus(day, StatusOf("WE"), "")
            ElseIf d.DayOfWeek = RestWeekDay Then
                Obj.RestDays += 1 : SetDayStatus(day, StatusOf("RD"), "")
            ElseIf hol IsNot Nothing Then
                Obj.Holidays += 1 : SetDayStatus(day, StatusOf("HO"), hol.HolidayName)
            Else
                day.IsNonWorkingDay = False
                If Obj.PaidDays < paidLeft Then
                    Obj.PaidDays += 1 : SetDayStatus(day, leaveStatus, type.ToString())
                Else
                    Obj.UnPaidDays += 1 : SetDayStatus(day, unpaidStatus, hrLeaveType.UnpaidLeave.ToString())
                End If
            End If
            Obj.LeaveDays.Add(day)
            d = d.AddDays(1)
        End While
        Obj.LeaveCalendarDays = Obj.LeaveDays.Count
        Obj.LeaveTotalDays = Obj.PaidDays + Obj.UnPaidDays
        Obj.NewBalance = Obj.NetBalance - If(annual, Obj.PaidDays, 0)
        Obj.TotalAmount = Math.Round(Obj.PaidDays * If(emp.Contracts, New List(Of EmployeeContract)).Sum(Function(c) c.Amount) / 26, 3)
        Obj.SupposedResumeDate = Obj.ToDate.Date.AddDays(1)
        While Obj.SupposedResumeDate.DayOfWeek = WeekendDay OrElse Obj.SupposedResumeDate.DayOfWeek = RestWeekDay OrElse
              holidays.Any(Function(h) h.FromDate.Date <= Obj.SupposedResumeDate AndAlso h.ToDate.Date >= Obj.SupposedResumeDate)
            Obj.SupposedResumeDate = Obj.SupposedResumeDate.AddDays(1)
        End While
        LeaveChecks(Obj, emp)
        Return Obj
    End Function

    Private Shared Sub SetDayStatus(day As LeaveDay, Status As AttendanceStatus, Text As String)
        day.StatusId = If(Status Is Nothing, 0, Status.StatusId)
        day.RBLeaveType = If(Text = "" AndAlso Status IsNot Nothing, Status.StatusName, Text)
    End Sub

    ''' <summary>Stores the leave with its days and balance worked out again; an employee's leaves may not overlap.</summary>
    Public Function LeaveSave(Obj As Leave, UserId As Integer) As Integer Implements ISCOBALService.LeaveSave
        LeaveCalculate(Obj)
        ' The checks are the client's to show before it saves; the leave doesn't keep them.
        Obj.ConflictDays = Nothing : Obj.LeavesInFuture = Nothing : Obj.LeavesInPast = Nothing
        If OtherLeaves(Obj).Any(Function(x) x.FromDate.Date <= Obj.ToDate.Date AndAlso x.ToDate.Date >= Obj.FromDate.Date) Then
            Throw New FaultException("The employee already has a leave in this period.")
        End If
        Return CInt(XSave("LeaveSave", Obj, UserId))
    End Function

    ''' <summary>
    ''' What saving the leave calls for under the employee's policy (none without one): the working days of colleagues
    ''' of the unit on leave in the same period, where it shows conflicts with colleagues; the employee's later annual
    ''' leaves, whose balance an annual leave changes, unless it allows future leaves; the employee's earlier leaves not
    ''' resumed yet (no resume-duty record), unless it allows past leaves.
    ''' </summary>
    Private Shared Sub LeaveChecks(Obj As Leave, emp As Employee)
        Obj.ConflictDays = New List(Of LeaveDay) : Obj.LeavesInFuture = New List(Of Leave) : Obj.LeavesInPast = New List(Of Leave)
        Dim policy = EmployeePolicy(emp)
        If policy Is Nothing Then Return
        Dim others = OtherLeaves(Obj)
        If Not policy.AllowFutureLeaves AndAlso Obj.LeaveTypeId = hrLeaveType.AnnualLeave Then
            Obj.LeavesInFuture = others.Where(Function(x) x.LeaveTypeId = hrLeaveType.AnnualLeave AndAlso x.FromDate.Date > Obj.ToDate.Date).ToList()
        End If
        If Not policy.AllowPastLeaves Then
            Dim resumed = New HashSet(Of Integer)(Store.List(Of ResumeDuty)().Select(Function(r) r.LeaveId))
            Obj.LeavesInPast = others.Where(Function(x) x.ToDate.Date < Obj.FromDate.Date AndAlso Not resumed.Contains(x.LeaveId)).ToList()
        End If
        For Each l In Obj.LeavesInFuture.Concat(Obj.LeavesInPast)
            l.LeaveDays = Nothing
        Next
        If Not policy.ShowConflictWithColleagues OrElse emp.OUId <= 0 Then Return
        For Each l In Store.List(Of Leave)(Function(x) x.EmployeeId <> Obj.EmployeeId AndAlso x.FromDate.Date <= Obj.ToDate.Date AndAlso x.ToDate.Date >= Obj.FromDate.Date)
            Dim colleague = PlanEmployee(l.EmployeeId)
            If colleague Is Nothing OrElse colleague.OUId <> emp.OUId Then Continue For
            Obj.ConflictDays.AddRange(If(l.LeaveDays, New List(Of LeaveDay)).Where(Function(d) Not d.IsNonWorkingDay AndAlso d.WKDate.Date >= Obj.FromDate.Date AndAlso d.WKDate.Date <= Obj.ToDate.Date))
        Next
        Obj.ConflictDays = Obj.ConflictDays.OrderBy(Function(d) d.WKDate).ToList()
    End Sub

End Class
