' Part of the replacement for the LORSAZO application server (the real one can't be had here): leave plans, the
' planned absences that the leave planner calendar shows by department, project and job role.
Imports System.ServiceModel
Imports LORSAZO.Model.HR

Partial Public Class Service

    ''' <summary>The stored employee record (by its key), or Nothing.</summary>
    Private Shared Function PlanEmployee(EmployeeId As Integer) As Employee
        Dim s = Store.Records(GetType(Employee)).FirstOrDefault(Function(r) r.Key = EmployeeId)
        Return If(s Is Nothing, Nothing, CType(s.Rec, Employee))
    End Function

    ''' <summary>
    ''' The company's plans that overlap the period, of the employees in the unit (OU), working on the project and in
    ''' the job role (their job-role assignments), each filter only when above 0; each with its employee's name. The
    ''' period's leaves (vacations) come with them, as plans of id -LeaveId and the leave's status.
    ''' </summary>
    Public Function LeavePlanList(CompanyId As Integer, UserId As Integer, OU As Integer, Project As Integer, JobRole As Integer, FromDate As Date, ToDate As Date) As List(Of LeavePlan) Implements ISCOBALService.LeavePlanList
        Dim roles = Store.List(Of PREmployeeJobRole)(Function(r) Not r.IsDeleted)
        Dim res As New List(Of LeavePlan)
        Dim vacations = Store.List(Of Leave)().Select(Function(l) New LeavePlan With {.LeavePlanId = -l.LeaveId, .CompanyId = l.CompanyId, .EmployeeId = l.EmployeeId,
                                                                                    .FromDate = l.FromDate, .ToDate = l.ToDate, .StatusId = l.LeaveStatusId})
        For Each p In Store.List(Of LeavePlan)().Concat(vacations).Where(Function(x) x.CompanyId = CompanyId AndAlso x.FromDate.Date <= ToDate.Date AndAlso x.ToDate.Date >= FromDate.Date)
            Dim emp = PlanEmployee(p.EmployeeId)
            If OU > 0 AndAlso (emp Is Nothing OrElse emp.OUId <> OU) Then Continue For
            If Project > 0 AndAlso Not roles.Any(Function(r) r.EmployeeId = p.EmployeeId AndAlso r.ProjectId = Project) Then Continue For
            If JobRole > 0 AndAlso Not roles.Any(Function(r) r.EmployeeId = p.EmployeeId AndAlso r.JobRoleId = JobRole) Then Continue For
            p.EmployeeName = If(emp Is Nothing, "", emp.EmployeeName)
            res.Add(p)
        Next
        Return res.OrderBy(Function(x) x.FromDate).ToList()
    End Function

    Public Function LeavePlanRow(Id As Integer) As LeavePlan Implements ISCOBALService.LeavePlanRow
        Dim p = XRow(Of LeavePlan)("LeavePlanRow", Id)
        If p IsNot Nothing Then
            Dim emp = PlanEmployee(p.EmployeeId)
            p.EmployeeName = If(emp Is Nothing, "", emp.EmployeeName)
        End If
        Return p
    End Function

    ''' <summary>Stores the plan of an employee; it must end on or after its start.</summary>
    Public Function LeavePlanSave(Obj As LeavePlan, UserId As Integer) As Integer Implements ISCOBALService.LeavePlanSave
        If Obj.EmployeeId <= 0 Then Throw New FaultException("The leave plan has no employee.")
        If Obj.ToDate.Date < Obj.FromDate.Date Then Throw New FaultException("The leave plan ends before it starts.")
        Return CInt(XSave("LeavePlanSave", Obj, UserId))
    End Function

End Class
