' Part of the replacement for the LORSAZO application server (the real one can't be had here): the projects' payroll
' (each employee's month in a project's job roles, paid at the role's rates from the project timesheet) and what the
' employees cost the projects and the organization units in a month.
Imports LORSAZO.Model.HR

Partial Public Class Service

    ''' <summary>The ids of a comma-separated list (empty for none).</summary>
    Private Shared Function IdList(Ids As String) As List(Of Integer)
        Return If(Ids, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) CInt(Val(x))).ToList()
    End Function

    ''' <summary>
    ''' The month of each employee (one, with EmployeeId above 0) in each job role of the project: the days in the role
    ''' at the role's monthly salary over the month's days, the attendance (each day's status at its projects value),
    ''' the days' targets and the month's achievement, each at the role's rate in the project; the net is their sum.
    ''' </summary>
    Private Shared Function ProjectLines(ProjectId As Integer, Year As Integer, Month As Integer, EmployeeId As Integer) As List(Of PayrollProject)
        Dim roles As New List(Of PRProjectJobRole)
        Dim project = Store.List(Of PRProject)(Function(x) x.ProjectId = ProjectId).FirstOrDefault()
        If project IsNot Nothing AndAlso project.JobRoles IsNot Nothing Then roles.AddRange(project.JobRoles.Where(Function(j) Not j.IsDeleted))
        Dim values = Store.List(Of AttendanceStatus)().ToDictionary(Function(x) x.StatusId, Function(x) x.ProjectsAttendanceValue)
        Dim days = SheetDays(Of PRCalDay)(False, ProjectId, Year, Month, EmployeeId).Where(Function(d) d.HasAttendance).ToList()
        Dim achieved = Store.List(Of SheetMonth)(Function(x) x.ProjectId = ProjectId AndAlso x.WKYear = Year AndAlso x.WKMonth = Month)
        Dim res As New List(Of PayrollProject)
        For Each r In SheetRows(ProjectId, Year, Month, EmployeeId)
            Dim emp = r.Employee.EmployeeId, role = r.Role.JobRoleId
            Dim mine = days.Where(Function(d) d.EmployeeId = emp AndAlso d.JobRoleId = role).ToList()
            Dim rate = If(roles.FirstOrDefault(Function(j) j.JobRoleId = role), New PRProjectJobRole)
            Dim l As New PayrollProject With {.ProjectId = ProjectId, .EmployeeId = emp, .EmployeeName = r.Employee.EmployeeName, .JobRoleId = role,
                .JobRoleName = r.Role.JobRoleName, .MonthWorkDays = mine.Count, .MonthlySalary = rate.MonthlySalary, .AttSalary = rate.AttSalary,
                .TarSalary = rate.TarSalary, .AchSalary = rate.AchSalary, .TarQuantity = mine.Sum(Function(d) d.TarQuantity),
                .AttQuantity = mine.Sum(Function(d) If(values.ContainsKey(d.AttStatusId), values(d.AttStatusId), 0D)),
                .AchQuantity = achieved.Where(Function(x) x.EmployeeId = emp AndAlso x.JobRoleId = role).Sum(Function(x) x.AchQuantity)}
            l.TotalMonthlySalary = Math.Round(l.MonthlySalary * l.MonthWorkDays / Date.DaysInMonth(Year, Month), 3)
            l.TotalAttSalary = Math.Round(l.AttQuantity * l.AttSalary, 3)
            l.TotalTarSalary = Math.Round(l.TarQuantity * l.TarSalary, 3)
            l.TotalAchSalary = Math.Round(l.AchQuantity * l.AchSalary, 3)
            l.NetSalary = l.TotalMonthlySalary + l.TotalAttSalary + l.TotalTarSalary + l.TotalAchSalary
            res.Add(l)
        Next
        Return res
    End Function

    ''' <summary>The employee's month in each project where a job role of the employee falls in the month.</summary>
    Public Function PayrollProjectGenerate(EmployeeId As Integer, PayrollYear As Integer, PayrollMonth As Integer) As List(Of PayrollProject) Implements ISCOBALService.PayrollProjectGenerate
        Dim first As New Date(PayrollYear, PayrollMonth, 1), last = first.AddMonths(1).AddDays(-1)
        Return Store.List(Of PREmployeeJobRole)(Function(x) Not x.IsDeleted AndAlso x.EmployeeId = EmployeeId AndAlso x.FromDate.Date <= last AndAlso (x.ToDate = Date.MinValue OrElse x.ToDate.Date >= first)).
            Select(Function(x) x.ProjectId).Distinct().SelectMany(Function(p) ProjectLines(p, PayrollYear, PayrollMonth, EmployeeId)).ToList()
    End Function

    ''' <summary>
    ''' The payroll of each employee in a job role of the project in the month, with the month in the project; nothing
    ''' is stored.
    ''' </summary>
    Public Function PayrollGenerateByProject(ProjectId As Integer, UserId As Integer, PayrollYear As Integer, IntPayrollMonth As Integer) As List(Of Payroll) Implements ISCOBALService.PayrollGenerateByProject
        Dim project = Store.List(Of PRProject)(Function(x) x.ProjectId = ProjectId).FirstOrDefault()
        Return SheetRows(ProjectId, PayrollYear, IntPayrollMonth, -1).GroupBy(Function(r) r.Employee.EmployeeId).Select(
            Function(g)
                Dim e = g.First().Employee
                Dim lines = ProjectLines(ProjectId, PayrollYear, IntPayrollMonth, e.EmployeeId)
                Return New Payroll With {.CompanyId = e.CompanyId, .EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName, .EmployeeNo = e.EmployeeNo,
                    .IdNumber = e.IdNumber, .WKYear = PayrollYear, .WKMonth = IntPayrollMonth, .StatusId = 1, .PrimaryProjectId = ProjectId,
                    .PrimaryProjectName = If(project Is Nothing, "", project.ProjectName), .PrimaryJobRoleId = g.First().Role.JobRoleId,
                    .PrimaryJobRoleName = g.First().Role.JobRoleName, .PayrollItems = New List(Of PayrollItem), .PayrollProjects = lines,
                    .NetSalary = lines.Sum(Function(l) l.NetSalary)}
            End Function).ToList()
    End Function

    ''' <summary>
    ''' What each employee costs each chosen project of the company (all of them when none is chosen) in the month: the
    ''' month in the project and, with the contract salary, the employee's share of the month's saved net salary (the
    ''' cost-centre percentage of the employee's job role there) unless the employee is costed to the unit alone (1).
    ''' </summary>
    Public Function ProjectCosting(CompanyId As Integer, Projects As String, Year As Integer, Month As Integer, IncludeContractSalary As Boolean) As List(Of PREmployeeJobRole) Implements ISCOBALService.ProjectCosting
        Dim ids = IdList(Projects)
        Dim first As New Date(Year, Month, 1), last = first.AddMonths(1).AddDays(-1)
        Dim res As New List(Of PREmployeeJobRole)
        For Each p In Store.List(Of PRProject)(Function(x) x.CompanyId = CompanyId AndAlso (ids.Count = 0 OrElse ids.Contains(x.ProjectId)))
            For Each g In ProjectLines(p.ProjectId, Year, Month, -1).GroupBy(Function(l) l.EmployeeId)
                Dim emp = g.Key
                Dim e = Store.List(Of Employee)(Function(x) x.EmployeeId = emp).First()
                Dim cost = g.Sum(Function(l) l.NetSalary)
                Dim saved = PayrollListOfEmployee(0, emp, Year, Month)
                If IncludeContractSalary AndAlso e.CCTypeId <> 1 AndAlso saved IsNot Nothing Then
                    Dim share = Store.List(Of PREmployeeJobRole)(Function(x) Not x.IsDeleted AndAlso x.EmployeeId = emp AndAlso x.ProjectId = p.ProjectId AndAlso
                                                                     x.FromDate.Date <= last AndAlso (x.ToDate = Date.MinValue OrElse x.ToDate.Date >= first)).Max(Function(x) x.CCPerc)
                    cost += Math.Round(saved.NetSalary * share / 100, 3)
                End If
                res.Add(New PREmployeeJobRole With {.EmployeeId = emp, .EmployeeName = e.EmployeeName, .IdNumber = e.IdNumber, .ProjectId = p.ProjectId,
                    .ProjectName = p.ProjectName, .JobRoleId = g.First().JobRoleId, .JobRoleName = g.First().JobRoleName, .NetSalary = cost})
            Next
        Next
        Return res
    End Function

    ''' <summary>
    ''' What each employee of the chosen units (all of them when none is chosen) costs the unit in the month: the month's
    ''' saved net salary, unless the employee is costed to projects alone (2).
    ''' </summary>
    Public Function OUCosting(CompanyId As Integer, OUIds As String, Year As Integer, Month As Integer) As List(Of Employee) Implements ISCOBALService.OUCosting
        Dim ids = IdList(OUIds)
        Dim ous = Store.List(Of Common.OU)().ToDictionary(Function(o) o.OUId, Function(o) o.OUName)
        Dim emps = CompanyEmployees(CompanyId)
        Return SavedPayrolls(CompanyId, Year, Month).Where(Function(x) emps.ContainsKey(x.EmployeeId)).Select(Function(x) New With {.E = emps(x.EmployeeId), x.NetSalary}).
            Where(Function(x) x.E.CCTypeId <> 2 AndAlso (ids.Count = 0 OrElse ids.Contains(x.E.OUId))).
            Select(Function(x) New Employee With {.EmployeeId = x.E.EmployeeId, .EmployeeName = x.E.EmployeeName, .IdNumber = x.E.IdNumber, .CompanyId = CompanyId,
                .OUId = x.E.OUId, .OUName = If(ous.ContainsKey(x.E.OUId), ous(x.E.OUId), ""), .NetSalary = x.NetSalary}).OrderBy(Function(x) x.EmployeeName).ToList()
    End Function

End Class
