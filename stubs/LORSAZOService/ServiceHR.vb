' Part of the replacement for the LORSAZO application server (the real one can't be had here): the employee master
' file and the employees' job roles.
Imports System.ComponentModel
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>
    ''' Stores an employee, its name composed from its name parts where it has them, and returns its id. The children,
    ''' contract lines and custodies marked deleted are dropped.
    ''' </summary>
    Public Function EmployeeSave(Obj As HR.Employee, UserId As Integer) As Integer Implements ISCOBALService.EmployeeSave
        If Obj.Children IsNot Nothing Then Obj.Children.RemoveAll(Function(x) x.IsDeleted)
        If Obj.Contracts IsNot Nothing Then Obj.Contracts.RemoveAll(Function(x) x.IsDeleted)
        If Obj.Custodies IsNot Nothing Then Obj.Custodies.RemoveAll(Function(x) x.IsDeleted)
        Dim parts = {Obj.FirstName, Obj.SecondName, Obj.ThirdName, Obj.FourthName, Obj.FifthName}.Where(Function(x) Not String.IsNullOrWhiteSpace(x)).Select(Function(x) x.Trim()).ToList()
        If parts.Count > 0 Then Obj.EmployeeName = String.Join(" ", parts)
        Return CInt(XSave("EmployeeSave", Obj, UserId))
    End Function

    ''' <summary>The employees of the company (the caller's user id names no member of theirs to filter on).</summary>
    Public Function EmployeeList(CompanyId As Integer, UserId As Integer, Arg3 As Integer, Param1 As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmployeeList
        Return XList(Of ObjectList)("EmployeeList", CompanyId, -1, Arg3, Param1, WithDeleted)
    End Function

    ''' <summary>The company's candidates registered in the period.</summary>
    Public Function CandidateList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CandidateList
        Dim all = XList(Of ObjectList)("CandidateList", CompanyId, -1, Date.MinValue, Date.MinValue, WithDeleted)
        Return New ObjectList(all.Cast(Of HR.Candidate).Where(Function(c) c.RecordInfo Is Nothing OrElse
            ((FromDate = Date.MinValue OrElse c.RecordInfo.CreatedAt.Date >= FromDate.Date) AndAlso (ToDate = Date.MinValue OrElse c.RecordInfo.CreatedAt.Date <= ToDate.Date))))
    End Function

    Public Function CandidateRow(Id As Integer) As HR.Candidate Implements ISCOBALService.CandidateRow
        Return XRow(Of HR.Candidate)("CandidateRow", Id)
    End Function

    Public Function CandidateSave(Obj As HR.Candidate, UserId As Integer) As Integer Implements ISCOBALService.CandidateSave
        Return CInt(XSave("CandidateSave", Obj, UserId))
    End Function

    ''' <summary>Moves an employee to another company, in the unit and position given there.</summary>
    Public Sub EmployeeChangeCompany(EmployeeId As Integer, CompanyId As Integer, PositionId As Integer, OUId As Integer, UserId As Integer) Implements ISCOBALService.EmployeeChangeCompany
        Dim e = EmployeeRow(EmployeeId)
        If e Is Nothing Then Throw New FaultException("The employee no longer exists.")
        e.CompanyId = CompanyId : e.PositionId = PositionId : e.OUId = OUId
        SaveRecord(e, UserId)
    End Sub

    ''' <summary>
    ''' Registers the one employee with the ID number on the portal: a new active user named by the e-mail, joined to
    ''' the employee; its id in RetNote. 101 already registered, 102 no such employee, 103 several.
    ''' </summary>
    Public Function EmployeePortalRegister(Email As String, IdNumber As String) As Common.ReturnInfo Implements ISCOBALService.EmployeePortalRegister
        Dim found = Store.List(Of HR.Employee)(Function(x) String.Equals(x.IdNumber, If(IdNumber, "").Trim(), StringComparison.OrdinalIgnoreCase))
        Dim res As New Common.ReturnInfo With {.RetNo = If(found.Count = 0, 102, If(found.Count > 1, 103, If(found(0).UserId > 0 OrElse FindUser(Email) IsNot Nothing, 101, 0)))}
        If res.RetNo <> 0 Then Return res
        Dim e = found(0)
        Dim u As New Common.User With {.Username = Email.Trim(), .DisplayName = e.EmployeeName, .IsActive = True}
        e.UserId = CInt(Store.Save(u))
        Store.Save(New Credential With {.UserId = e.UserId, .Email = Email.Trim()})
        Store.Save(New UserCompany With {.UserId = e.UserId, .CompanyId = e.CompanyId})
        Store.Save(e)
        res.IsSuccessfull = True
        res.RetNote = CStr(e.UserId)
        Return res
    End Function

    ''' <summary>The organisation units of the company (the caller's user id is no unit's head to filter on).</summary>
    Public Function OUList(CompanyId As Integer, UserId As Integer, ActiveOnly As Boolean, WithDeleted As Boolean) As List(Of Common.OU) Implements ISCOBALService.OUList
        Return XList(Of List(Of Common.OU))("OUList", CompanyId, -1, ActiveOnly, WithDeleted)
    End Function

    ''' <summary>The job-role rows of an employee, a job role and/or a project: each id other than -1 must match (-2 matches none).</summary>
    Public Function PREmployeeJobRoleList(EmployeeId As Integer, JobRoleId As Integer, ProjectId As Integer) As BindingList(Of HR.PREmployeeJobRole) Implements ISCOBALService.PREmployeeJobRoleList
        Return New BindingList(Of HR.PREmployeeJobRole)(Store.List(Of HR.PREmployeeJobRole)(
            Function(x) (EmployeeId = -1 OrElse x.EmployeeId = EmployeeId) AndAlso (JobRoleId = -1 OrElse x.JobRoleId = JobRoleId) AndAlso (ProjectId = -1 OrElse x.ProjectId = ProjectId)))
    End Function

End Class
