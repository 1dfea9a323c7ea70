' Part of the replacement for the LORSAZO application server (the real one can't be had here): the punches, the
' attendance report worked out from the punches, the employees' shifts, holidays and leaves, the attendance entered by
' hand, and its posting to the additions and deductions (P&D).
Imports LORSAZO.Model.HR

Partial Public Class Service

    ''' <summary>The day types of a shift (ShiftDayTypeId): a working day, the weekend, the rest day, a holiday.</summary>
    Private Shared ReadOnly DayTypeCodes As String() = {"", "WD", "WE", "RD", "HO"}
    Private Const WorkingDayType As Integer = 1
    ''' <summary>The punch statuses of a check in or out (the PunchStatus lookup).</summary>
    Private Const PunchOnTime As Integer = 1, PunchLate As Integer = 2, PunchEarly As Integer = 3, PunchMissing As Integer = 4

    ''' <summary>Sets the employee's number, name, id number, unit and position on a row of a report.</summary>
    Private Shared Sub NameRow(Row As Object, e As Employee)
        SetMember(Row, "EmployeeId", e.EmployeeId)
        SetMember(Row, "EmployeeNo", e.EmployeeNo)
        SetMember(Row, "EmployeeName", e.EmployeeName)
        SetMember(Row, "IdNumber", e.IdNumber)
        SetMember(Row, "OUName", Store.List(Of Common.OU)(Function(o) o.OUId = e.OUId).Select(Function(o) o.OUName).FirstOrDefault())
        SetMember(Row, "PositionName", Store.List(Of Position)(Function(o) o.PositionId = e.PositionId).Select(Function(o) o.PositionName).FirstOrDefault())
    End Sub

    ''' <summary>The punches of the employee (all with 0) on the day (all with none), in time order, with the employee's names.</summary>
    Public Function PunchList(EmployeeId As Integer, AtDate As Date) As List(Of Punch) Implements ISCOBALService.PunchList
        Dim res = Store.List(Of Punch)(Function(x) (EmployeeId <= 0 OrElse x.EmployeeId = EmployeeId) AndAlso (AtDate = Date.MinValue OrElse x.PunchTime.Date = AtDate.Date)).
            OrderBy(Function(x) x.PunchTime).ToList()
        For Each p In res
            Dim e = PlanEmployee(p.EmployeeId)
            If e IsNot Nothing Then NameRow(p, e)
        Next
        Return res
    End Function

    Public Function AttendanceRow(Id As Integer) As Attendance Implements ISCOBALService.AttendanceRow
        Return XRow(Of Attendance)("AttendanceRow", Id)
    End Function

    ''' <summary>Stores the attendance entered by hand for the employee's day, in place of the one stored for that day.</summary>
    Public Function AttendanceSave(Obj As Attendance, UserId As Integer) As Integer Implements ISCOBALService.AttendanceSave
        Dim same = Store.List(Of Attendance)(Function(x) x.EmployeeId = Obj.EmployeeId AndAlso x.WKDate.Date = Obj.WKDate.Date).FirstOrDefault()
        If same IsNot Nothing Then Obj.AttendanceId = same.AttendanceId
        Return CInt(XSave("AttendanceSave", Obj, UserId))
    End Function

    ''' <summary>The minutes of a day the shift asks for.</summary>
    Private Shared Function ShiftMinutes(s As Shift) As Integer
        Dim m = (s.CheckOut1.Value.TimeOfDay - s.CheckIn1.Value.TimeOfDay).TotalMinutes
        If s.CheckIn2.HasValue Then m += (s.CheckOut2.Value.TimeOfDay - s.CheckIn2.Value.TimeOfDay).TotalMinutes
        Return CInt(m)
    End Function

    ''' <summary>
    ''' Measures a check in and out of the day (shift period n) against the period: minutes late or in before it, out
    ''' early or after it, and the status of each (missing when there is no punch); adds the extra less the lost minutes
    ''' to the day's overall.
    ''' </summary>
    Private Shared Sub MeasurePeriod(a As Attendance, n As Integer, StartAt As Date, EndAt As Date)
        Dim cin = CType(GetMember(a, "CheckIn" & n), Date?), cout = CType(GetMember(a, "CheckOut" & n), Date?)
        Dim minutes = Function(d As TimeSpan) CInt(Math.Max(0, Math.Floor(d.TotalMinutes)))
        Dim late = 0, inExtra = 0, early = 0, outExtra = 0
        If cin.HasValue Then late = minutes(cin.Value - StartAt) : inExtra = minutes(StartAt - cin.Value)
        If cout.HasValue Then early = minutes(EndAt - cout.Value) : outExtra = minutes(cout.Value - EndAt)
        SetMember(a, "CheckIn" & n & "Status", If(cin.HasValue, If(late > 0, PunchLate, PunchOnTime), PunchMissing))
        SetMember(a, "CheckOut" & n & "Status", If(cout.HasValue, If(early > 0, PunchEarly, PunchOnTime), PunchMissing))
        SetMember(a, "CheckIn" & n & "LateMin", late)
        SetMember(a, "CheckIn" & n & "ExtraMin", inExtra)
        SetMember(a, "CheckOut" & n & "EarlyMin", early)
        SetMember(a, "CheckOut" & n & "ExtraMin", outExtra)
        a.Overall += inExtra + outExtra - late - early
    End Sub

    ''' <summary>
    ''' A day of the employee on the shift: the checks entered by hand for it, else its punches (the first and last of
    ''' each period of the shift); its day type; the status of a leave, weekend, rest day or holiday, else of absence on
    ''' a working day with no punch (that loses the shift's minutes); on a working day the late, early and extra minutes.
    ''' </summary>
    Private Shared Function AttendanceDay(Who As Attendance, s As Shift, d As Date, Punches As List(Of Date), Manual As Attendance, Holidays As List(Of Holiday), Leaves As List(Of Leave)) As Attendance
        Dim a = Copy(Of Attendance)(Who)
        a.AttendanceId = -1 : a.WKDate = d : a.ShiftId = s.ShiftId : a.Has2Shifts = s.CheckIn2.HasValue : a.LeaveStatusId = -1
        If Manual IsNot Nothing Then
            a.AttendanceId = Manual.AttendanceId
            For Each m In {"CheckIn1", "CheckOut1", "CheckIn2", "CheckOut2"}
                Dim t = CType(GetMember(Manual, m), Date?)
                If t.HasValue Then SetMember(a, m, d.Add(t.Value.TimeOfDay))
            Next
        Else
            Dim split = If(a.Has2Shifts, d.AddMinutes((s.CheckOut1.Value.TimeOfDay.TotalMinutes + s.CheckIn2.Value.TimeOfDay.TotalMinutes) / 2), Date.MaxValue)
            For Each period In {Punches.Where(Function(t) t < split).ToList(), Punches.Where(Function(t) t >= split).ToList()}
                Dim n = If(period.Count > 0 AndAlso period(0) >= split, 2, 1)
                If period.Count > 0 Then SetMember(a, "CheckIn" & n, period.First())
                If period.Count > 1 Then SetMember(a, "CheckOut" & n, period.Last())
            Next
        End If
        a.ShiftDayTypeId = If(d.DayOfWeek = WeekendDay, 2, If(d.DayOfWeek = RestWeekDay, 3, If(IsHoliday(Holidays, 0, d), 4, WorkingDayType)))
        a.ShiftDayTypeCode = DayTypeCodes(a.ShiftDayTypeId)
        Dim leaveDay = Leaves.Where(Function(l) l.EmployeeId = Who.EmployeeId AndAlso l.LeaveDays IsNot Nothing).SelectMany(Function(l) l.LeaveDays).FirstOrDefault(Function(x) x.WKDate.Date = d)
        If leaveDay IsNot Nothing Then
            a.LeaveStatusId = leaveDay.StatusId
        ElseIf a.ShiftDayTypeId <> WorkingDayType Then
            Dim st = StatusOf(a.ShiftDayTypeCode)
            If st IsNot Nothing Then a.LeaveStatusId = st.StatusId
        ElseIf Not a.CheckIn1.HasValue AndAlso Not a.CheckIn2.HasValue Then
            Dim st = StatusOf("A")
            If st IsNot Nothing Then a.LeaveStatusId = st.StatusId
            a.Overall = -ShiftMinutes(s)
        Else
            MeasurePeriod(a, 1, d.Add(s.CheckIn1.Value.TimeOfDay), d.Add(s.CheckOut1.Value.TimeOfDay))
            If a.Has2Shifts Then MeasurePeriod(a, 2, d.Add(s.CheckIn2.Value.TimeOfDay), d.Add(s.CheckOut2.Value.TimeOfDay))
        End If
        Return a
    End Function

    ''' <summary>The overall minutes as hours, and as days of the shift.</summary>
    Private Shared Sub OverallOf(a As Attendance, s As Shift)
        a.OverallHours = Math.Round(a.Overall / 60D, 2)
        a.OverallDays = Math.Round(a.Overall / CDec(ShiftMinutes(s)), 2)
    End Sub

    ''' <summary>
    ''' The company's attendance in the period, of the employee, unit and position given (each when above 0):
    ''' "Punches" their punches; "Detailed" each day of each employee with a shift who is not free of attendance;
    ''' "Summary" the days' minutes added up per employee; "Absense" the employees with a day of absence.
    ''' </summary>
    Public Function AttendanceReport(CompanyId As Integer, ReportType As String, FromDate As Date, ToDate As Date, EmployeeId As Integer, OUId As Integer, PositionId As Integer) As List(Of Attendance) Implements ISCOBALService.AttendanceReport
        Dim emps = Store.List(Of Employee)(Function(e) e.CompanyId = CompanyId AndAlso (EmployeeId <= 0 OrElse e.EmployeeId = EmployeeId) AndAlso
                                               (OUId <= 0 OrElse e.OUId = OUId) AndAlso (PositionId <= 0 OrElse e.PositionId = PositionId)).OrderBy(Function(e) e.EmployeeName).ToList()
        Dim punches = Store.List(Of Punch)(Function(p) p.PunchTime.Date >= FromDate.Date AndAlso p.PunchTime.Date <= ToDate.Date).OrderBy(Function(p) p.PunchTime).ToList()
        Dim res As New List(Of Attendance)
        If ReportType = "Punches" Then
            For Each e In emps
                Dim who As New Attendance
                NameRow(who, e)
                For Each p In punches.Where(Function(x) x.EmployeeId = e.EmployeeId)
                    Dim a = Copy(Of Attendance)(who)
                    a.PunchId = p.PunchId : a.PunchTime = p.PunchTime : a.ReaderName = p.ReaderName : a.CreatedOn = p.CreatedOn
                    a.Note = p.Note : a.Distance = p.Distance : a.IsEPunch = p.Latitude <> 0 OrElse p.Longitude <> 0 : a.WKDate = p.PunchTime.Date
                    res.Add(a)
                Next
            Next
            Return res
        End If

        Dim shifts = Store.List(Of Shift)().ToDictionary(Function(s) s.ShiftId)
        Dim holidays = Store.List(Of Holiday)(Function(h) h.CompanyId = CompanyId)
        Dim leaves = Store.List(Of Leave)(Function(l) l.FromDate.Date <= ToDate.Date AndAlso l.ToDate.Date >= FromDate.Date)
        Dim manual = Store.List(Of Attendance)(Function(a) a.WKDate.Date >= FromDate.Date AndAlso a.WKDate.Date <= ToDate.Date)
        For Each e In emps.Where(Function(x) Not x.IsAttendanceFree AndAlso shifts.ContainsKey(x.ShiftId))
            Dim s = shifts(e.ShiftId)
            Dim who As New Attendance With {.ShiftId = s.ShiftId, .Has2Shifts = s.CheckIn2.HasValue}
            NameRow(who, e)
            Dim days As New List(Of Attendance)
            Dim d = FromDate.Date
            While d <= ToDate.Date
                Dim day = d
                Dim a = AttendanceDay(who, s, d, punches.Where(Function(p) p.EmployeeId = e.EmployeeId AndAlso p.PunchTime.Date = day).Select(Function(p) p.PunchTime).ToList(),
                                      manual.FirstOrDefault(Function(x) x.EmployeeId = e.EmployeeId AndAlso x.WKDate.Date = day), holidays, leaves)
                OverallOf(a, s)
                days.Add(a)
                d = d.AddDays(1)
            End While
            Select Case ReportType
                Case "Detailed"
                    res.AddRange(days)
                Case "Absense"
                    Dim absent = StatusOf("A")
                    If absent IsNot Nothing AndAlso days.Any(Function(x) x.ShiftDayTypeId = WorkingDayType AndAlso x.LeaveStatusId = absent.StatusId) Then res.Add(who)
                Case Else
                    Dim sum = who
                    For Each m In {"CheckIn1LateMin", "CheckIn1ExtraMin", "CheckOut1EarlyMin", "CheckOut1ExtraMin", "CheckIn2LateMin", "CheckIn2ExtraMin", "CheckOut2EarlyMin", "CheckOut2ExtraMin", "Overall"}
                        SetMember(sum, m, days.Sum(Function(x) CInt(GetMember(x, m))))
                    Next
                    OverallOf(sum, s)
                    res.Add(sum)
            End Select
        Next
        Return res
    End Function

    ''' <summary>
    ''' Posts the attendance summary to the additions and deductions (P&D): for each employee whose overall minutes
    ''' are not 0, an addition (extra time) or a deduction (time lost), worth those minutes as days of the shift at the
    ''' day's pay (the contract's gross salary over the month's working days), issued on the period's last day.
    ''' Returns the count posted.
    ''' </summary>
    Public Function AttendancePostToPD(lst As List(Of Attendance), FromDate As Date, ToDate As Date, UserId As Integer) As Integer Implements ISCOBALService.AttendancePostToPD
        Dim count = 0
        For Each a In lst.Where(Function(x) x.Overall <> 0)
            Dim e = PlanEmployee(a.EmployeeId)
            Dim s = Store.List(Of Shift)(Function(x) x.ShiftId = a.ShiftId).FirstOrDefault()
            If e Is Nothing OrElse s Is Nothing Then Continue For
            Dim dayPay = If(e.Contracts, New List(Of EmployeeContract)).Sum(Function(c) c.Amount) / MonthWorkingDaysOf(EmployeePolicy(e), ToDate.Year, ToDate.Month)
            Dim ad As New AdditionDeduction With {.ADTypeId = If(a.Overall > 0, 1, 2), .Amount = Math.Round(Math.Abs(a.Overall) / CDec(ShiftMinutes(s)) * dayPay, 3),
                .IssueDate = ToDate.Date, .RefName = "hrAttendance", .TransTypeName = If(a.Overall > 0, "Attendance addition", "Attendance deduction"),
                .Description = String.Format("{0:d} - {1:d}: {2} min", FromDate, ToDate, Math.Abs(a.Overall)), .MobileNo = e.MobileNo}
            NameRow(ad, e)
            Store.Save(ad)
            count += 1
        Next
        Return count
    End Function

End Class
