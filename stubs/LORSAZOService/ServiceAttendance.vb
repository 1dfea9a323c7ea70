' Part of the replacement for the LORSAZO application server (the real one can't be had here): the project
' timesheets (a month's daily attendance status and target of each employee working on a project, and the month's
' achievements), and their draft copy; the migration of the attendance device's punches.
Imports System.Runtime.Serialization
Imports LORSAZO.Model.HR

''' <summary>A stored day of a project timesheet (or of its draft): the employee's status and target in a job role.</summary>
<DataContract>
Public Class SheetDay
    <DataMember> Public Property SheetDayId As Integer
    <DataMember> Public Property IsDraft As Boolean
    <DataMember> Public Property ProjectId As Integer
    <DataMember> Public Property EmployeeId As Integer
    <DataMember> Public Property JobRoleId As Integer
    <DataMember> Public Property WKDate As Date
    <DataMember> Public Property AttStatusId As Integer
    <DataMember> Public Property TarQuantity As Decimal
End Class

''' <summary>A stored month of a project timesheet: the employee's achievement in a job role.</summary>
<DataContract>
Public Class SheetMonth
    <DataMember> Public Property SheetMonthId As Integer
    <DataMember> Public Property ProjectId As Integer
    <DataMember> Public Property EmployeeId As Integer
    <DataMember> Public Property JobRoleId As Integer
    <DataMember> Public Property WKYear As Integer
    <DataMember> Public Property WKMonth As Integer
    <DataMember> Public Property AchQuantity As Decimal
End Class

Partial Public Class Service

    ''' <summary>The statuses a sheet gives a day nobody has filled: out of the employee's job role, a holiday, else absent.</summary>
    Private Const OutOfRoleStatus As Integer = 30, HolidayStatus As Integer = 20, AbsentStatus As Integer = 40

    ''' <summary>A row of a sheet: an employee in a job role of the project, with the periods of that role.</summary>
    Private Class SheetRow
        Public Employee As Employee
        Public Role As PRJobRole
        Public JobRoleGroup As String
        Public Periods As New List(Of PREmployeeJobRole)
        Public Function InRole(d As Date) As Boolean
            Return Periods.Any(Function(p) p.FromDate.Date <= d AndAlso (p.ToDate = Date.MinValue OrElse p.ToDate.Date >= d))
        End Function
    End Class

    ''' <summary>
    ''' The employees (one, with EmployeeId above 0) whose job roles in the project overlap the month, one row per
    ''' employee and job role, by name.
    ''' </summary>
    Private Shared Function SheetRows(ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of SheetRow)
        Dim first As New Date(Year, Month, 1), last = first.AddMonths(1).AddDays(-1)
        Dim rows As New Dictionary(Of String, SheetRow)
        For Each p In Store.List(Of PREmployeeJobRole)(Function(x) Not x.IsDeleted AndAlso x.ProjectId = ProjectId AndAlso (EmployeeId <= 0 OrElse x.EmployeeId = EmployeeId) AndAlso
                                                              x.FromDate.Date <= last AndAlso (x.ToDate = Date.MinValue OrElse x.ToDate.Date >= first))
            Dim k = p.EmployeeId & "/" & p.JobRoleId
            If Not rows.ContainsKey(k) Then
                Dim emp = Store.Records(GetType(Employee)).FirstOrDefault(Function(s) s.Key = p.EmployeeId)
                Dim role = Store.Records(GetType(PRJobRole)).FirstOrDefault(Function(s) s.Key = p.JobRoleId)
                If emp Is Nothing OrElse role Is Nothing Then Continue For
                Dim r As New SheetRow With {.Employee = CType(emp.Rec, Employee), .Role = CType(role.Rec, PRJobRole)}
                Dim grp = Store.List(Of LookupValue)(Function(v) v.LookupTypeId = Common.LookupTypeEnum.JobRoleGroup AndAlso v.LookupId = r.Role.JobRoleGroupId).FirstOrDefault()
                r.JobRoleGroup = If(grp Is Nothing, "", grp.LookupName)
                rows.Add(k, r)
            End If
            rows(k).Periods.Add(p)
        Next
        Return rows.Values.OrderBy(Function(r) r.Employee.EmployeeName).ThenBy(Function(r) r.Role.JobRoleName).ToList()
    End Function

    ''' <summary>Whether a holiday of the company of the project (one for all projects, or naming it) covers the day.</summary>
    Private Shared Function IsHoliday(Holidays As List(Of Holiday), ProjectId As Integer, d As Date) As Boolean
        Return Holidays.Any(Function(h) h.FromDate.Date <= d AndAlso h.ToDate.Date >= d AndAlso (h.ProjectIds Is Nothing OrElse h.ProjectIds.Count = 0 OrElse h.ProjectIds.Contains(ProjectId)))
    End Function

    ''' <summary>
    ''' Each day of the month for each row of the sheet: its stored status and target, else out of role (30), a
    ''' holiday (20) or absent (40); attendance and target are kept only on the days of the employee's role.
    ''' </summary>
    Private Shared Function SheetDays(Of T As New)(IsDraft As Boolean, ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of T)
        Dim first As New Date(Year, Month, 1)
        Dim project = Store.Records(GetType(PRProject)).FirstOrDefault(Function(s) s.Key = ProjectId)
        Dim companyId = If(project Is Nothing, 0, CType(project.Rec, PRProject).CompanyId)
        Dim holidays = Store.List(Of Holiday)(Function(h) h.CompanyId = companyId)
        Dim stored = Store.List(Of SheetDay)(Function(x) x.IsDraft = IsDraft AndAlso x.ProjectId = ProjectId AndAlso x.WKDate.Year = Year AndAlso x.WKDate.Month = Month)
        Dim res As New List(Of T)
        For Each r In SheetRows(ProjectId, Year, Month, EmployeeId)
            For d As Integer = 1 To Date.DaysInMonth(Year, Month)
                Dim day = first.AddDays(d - 1), inRole = r.InRole(day)
                Dim s = stored.FirstOrDefault(Function(x) x.EmployeeId = r.Employee.EmployeeId AndAlso x.JobRoleId = r.Role.JobRoleId AndAlso x.WKDate.Date = day)
                Dim status = If(Not inRole, OutOfRoleStatus, If(s IsNot Nothing, s.AttStatusId, If(IsHoliday(holidays, ProjectId, day), HolidayStatus, AbsentStatus)))
                Dim item As New T
                For Each m In New Dictionary(Of String, Object) From {
                    {"ProjectId", ProjectId}, {"EmployeeId", r.Employee.EmployeeId}, {"EmployeeName", r.Employee.EmployeeName}, {"IdNumber", r.Employee.IdNumber},
                    {"JobRoleId", r.Role.JobRoleId}, {"JobRoleName", r.Role.JobRoleName}, {"JobRoleGroup", r.JobRoleGroup}, {"WKDate", day}, {"WKDayNum", d},
                    {"AttStatusId", status}, {"TarQuantity", If(inRole AndAlso s IsNot Nothing, s.TarQuantity, 0D)}, {"HasAttendance", inRole}, {"HasTarget", inRole}}
                    SetMember(item, m.Key, m.Value)
                Next
                res.Add(item)
            Next
        Next
        Return res
    End Function

    ''' <summary>Stores the sent days of the month; a day out of the employee's role (status 30) keeps nothing.</summary>
    Private Shared Sub SaveSheetDays(IsDraft As Boolean, ProjectId As Integer, Year As Integer, Month As Integer, Days As IEnumerable(Of Object))
        Dim stored = Store.List(Of SheetDay)(Function(x) x.IsDraft = IsDraft AndAlso x.ProjectId = ProjectId AndAlso x.WKDate.Year = Year AndAlso x.WKDate.Month = Month)
        For Each d In Days
            Dim day As New Date(Year, Month, CInt(GetMember(d, "WKDayNum")))
            Dim emp = CInt(GetMember(d, "EmployeeId")), role = CInt(GetMember(d, "JobRoleId")), status = CInt(GetMember(d, "AttStatusId"))
            Dim s = stored.FirstOrDefault(Function(x) x.EmployeeId = emp AndAlso x.JobRoleId = role AndAlso x.WKDate.Date = day)
            If status = OutOfRoleStatus Then
                If s IsNot Nothing Then Store.Delete(GetType(SheetDay), s.SheetDayId)
                Continue For
            End If
            If s Is Nothing Then s = New SheetDay With {.IsDraft = IsDraft, .ProjectId = ProjectId, .EmployeeId = emp, .JobRoleId = role, .WKDate = day}
            s.AttStatusId = status
            Dim tar = GetMember(d, "TarQuantity")
            s.TarQuantity = If(tar Is Nothing, 0D, CDec(tar))
            Store.Save(s)
        Next
    End Sub

    Public Function PRCalDayList(ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of PRCalDay) Implements ISCOBALService.PRCalDayList
        Return SheetDays(Of PRCalDay)(False, ProjectId, Year, Month, EmployeeId)
    End Function

    Public Sub PRCalDaySave(Project_id As Integer, Year As Integer, Month As Integer, AttStatusId As List(Of PRCalDay), UserId As Integer) Implements ISCOBALService.PRCalDaySave
        SaveSheetDays(False, Project_id, Year, Month, AttStatusId)
    End Sub

    Public Function PRCalDayTempList(ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of PRCalDayTemp) Implements ISCOBALService.PRCalDayTempList
        Return SheetDays(Of PRCalDayTemp)(True, ProjectId, Year, Month, EmployeeId)
    End Function

    Public Sub PRCalDayTempSave(ProjectId As Integer, FiscalYear As Integer, FiscalMonth As Integer, AttStatusId As List(Of PRCalDayTemp), UserId As Integer) Implements ISCOBALService.PRCalDayTempSave
        SaveSheetDays(True, ProjectId, FiscalYear, FiscalMonth, AttStatusId)
    End Sub

    ''' <summary>Resets the project's draft of the month: its stored days go.</summary>
    Public Sub PRCalDayTempDelete(ProjectId As Integer, Year As Integer, Month As Integer) Implements ISCOBALService.PRCalDayTempDelete
        For Each s In Store.List(Of SheetDay)(Function(x) x.IsDraft AndAlso x.ProjectId = ProjectId AndAlso x.WKDate.Year = Year AndAlso x.WKDate.Month = Month)
            Store.Delete(GetType(SheetDay), s.SheetDayId)
        Next
    End Sub

    ''' <summary>The month's achievement of each row of the sheet (0 until one is stored).</summary>
    Public Function PRCalMonthList(ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of PRCalMonth) Implements ISCOBALService.PRCalMonthList
        Dim stored = Store.List(Of SheetMonth)(Function(x) x.ProjectId = ProjectId AndAlso x.WKYear = Year AndAlso x.WKMonth = Month)
        Return SheetRows(ProjectId, Year, Month, EmployeeId).Select(Function(r)
                                                                        Dim s = stored.FirstOrDefault(Function(x) x.EmployeeId = r.Employee.EmployeeId AndAlso x.JobRoleId = r.Role.JobRoleId)
                                                                        Return New PRCalMonth With {.IdNumber = r.Employee.IdNumber, .EmployeeName = r.Employee.EmployeeName, .JobRoleName = r.Role.JobRoleName,
                                                                            .JobRoleGroup = r.JobRoleGroup, .AchQuantity = If(s Is Nothing, 0D, s.AchQuantity)}
                                                                    End Function).ToList()
    End Function

    ''' <summary>Stores the sent achievements, each on the row of the month's sheet with its id number, name and job role.</summary>
    Public Sub PRCalMonthSave(Project_id As Integer, Year As Integer, Month As Integer, CalMonths As List(Of PRCalMonth), UserId As Integer) Implements ISCOBALService.PRCalMonthSave
        Dim rows = SheetRows(Project_id, Year, Month, -1)
        Dim stored = Store.List(Of SheetMonth)(Function(x) x.ProjectId = Project_id AndAlso x.WKYear = Year AndAlso x.WKMonth = Month)
        For Each m In CalMonths
            Dim r = rows.FirstOrDefault(Function(x) If(x.Employee.IdNumber, "") = If(m.IdNumber, "") AndAlso x.Employee.EmployeeName = m.EmployeeName AndAlso x.Role.JobRoleName = m.JobRoleName)
            If r Is Nothing Then Continue For
            Dim s = If(stored.FirstOrDefault(Function(x) x.EmployeeId = r.Employee.EmployeeId AndAlso x.JobRoleId = r.Role.JobRoleId),
                       New SheetMonth With {.ProjectId = Project_id, .EmployeeId = r.Employee.EmployeeId, .JobRoleId = r.Role.JobRoleId, .WKYear = Year, .WKMonth = Month})
            s.AchQuantity = m.AchQuantity
            Store.Save(s)
        Next
    End Sub

    ''' <summary>
    ''' Moves the new punches of the attendance device (AttendanceDevice.vb) into the store, each for the employee its
    ''' device id is enrolled to, and keeps the run; a punch already stored, or of a device id enrolled to nobody, is
    ''' left. Returns the count moved, or -1 and why when the device can't be read.
    ''' </summary>
    Public Function MigratePunches(ByRef ErrMsg As String) As Integer Implements ISCOBALService.MigratePunches
        Dim log As List(Of KeyValuePair(Of String, Date))
        Try
            log = AttendanceDevice.ReadPunches()
        Catch ex As FormatException
            ErrMsg = ex.Message
            Return -1
        End Try
        If log Is Nothing Then
            ErrMsg = "No attendance device is connected to this server."
            Return -1
        End If
        Dim enrolled = Store.List(Of PunchEnrollment)(Function(x) x.EmployeeId > 0)
        Dim stored = Store.List(Of Punch)()
        Dim run As New PunchMigration With {.MigratedOn = Now}
        For Each p In log
            Dim en = enrolled.FirstOrDefault(Function(x) String.Equals(x.DeviceID, p.Key, StringComparison.OrdinalIgnoreCase))
            If en Is Nothing OrElse stored.Any(Function(x) x.EmployeeId = en.EmployeeId AndAlso x.PunchTime = p.Value) Then Continue For
            Dim punch As New Punch With {.EmployeeId = en.EmployeeId, .PunchTime = p.Value, .ReaderName = AttendanceDevice.ReaderName, .CreatedOn = Now}
            Store.Save(punch)
            stored.Add(punch)
            run.PunchCount += 1
            If p.Value > run.LastPunch Then run.LastPunch = p.Value
        Next
        If run.PunchCount > 0 Then Store.Save(run)
        Return run.PunchCount
    End Function

End Class
