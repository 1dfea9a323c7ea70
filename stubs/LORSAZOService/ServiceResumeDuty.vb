' Part of the replacement for the LORSAZO application server (the real one can't be had here): leaves whose employee
' has not resumed duty yet, the resume-duty records that close them, and the notes kept on them meanwhile.
Imports System.ServiceModel
Imports LORSAZO.Model.HR

Partial Public Class Service

    Private Shared Function StoredLeave(LeaveId As Integer) As Leave
        Dim s = Store.Records(GetType(Leave)).FirstOrDefault(Function(r) r.Key = LeaveId AndAlso Not r.Deleted)
        Return If(s Is Nothing, Nothing, CType(s.Rec, Leave))
    End Function

    ''' <summary>
    ''' The company's leaves that have ended with no resume-duty record (not deleted) of their own, with their
    ''' employee and the day the employee was due back (the day after the leave, unless stored).
    ''' </summary>
    Public Function LeaveNonResumed(CompanyId As Integer, UserId As Integer, Arg3 As Integer, Arg4 As Integer, IncludeDischarged As Boolean) As List(Of Leave) Implements ISCOBALService.LeaveNonResumed
        Dim resumed = New HashSet(Of Integer)(Store.List(Of ResumeDuty)().Select(Function(r) r.LeaveId))
        Dim res As New List(Of Leave)
        For Each l In Store.List(Of Leave)(Function(x) x.ToDate.Date < Today AndAlso Not resumed.Contains(x.LeaveId))
            ' A leave that names its company (the leave records carry it) must be of this one.
            Dim company = GetMember(l, "CompanyId")
            If company IsNot Nothing AndAlso CInt(company) <> CompanyId Then Continue For
            Dim emp = PlanEmployee(l.EmployeeId)
            If emp IsNot Nothing Then
                l.EmployeeName = emp.EmployeeName
                l.EmployeeNo = emp.EmployeeNo
                l.IdNumber = emp.IdNumber
            End If
            l.ResumeDutyId = -1
            If l.SupposedResumeDate = Date.MinValue Then l.SupposedResumeDate = l.ToDate.Date.AddDays(1)
            res.Add(l)
        Next
        Return res.OrderBy(Function(x) x.ToDate).ToList()
    End Function

    Public Function ResumeDutyRow(Id As Integer) As ResumeDuty Implements ISCOBALService.ResumeDutyRow
        Return XRow(Of ResumeDuty)("ResumeDutyRow", Id)
    End Function

    ''' <summary>Stores the employee's return from a stored leave; the return can't come before the leave starts.</summary>
    Public Function ResumeDutySave(Obj As ResumeDuty, UserId As Integer) As Integer Implements ISCOBALService.ResumeDutySave
        Dim l = StoredLeave(Obj.LeaveId)
        If l Is Nothing Then Throw New FaultException("The resume duty has no leave.")
        If Obj.ResumeDate.Date < l.FromDate.Date Then Throw New FaultException("The employee can't resume duty before the leave starts.")
        Obj.EmployeeId = l.EmployeeId
        Dim emp = PlanEmployee(l.EmployeeId)
        Obj.EmployeeName = If(emp Is Nothing, "", emp.EmployeeName)
        Return CInt(XSave("ResumeDutySave", Obj, UserId))
    End Function

    ''' <summary>Keeps a note on a leave whose employee has not resumed duty yet.</summary>
    Public Sub ResumeNoteSave(LeaveId As Integer, ResumeNote As String, UserId As Integer) Implements ISCOBALService.ResumeNoteSave
        Dim l = StoredLeave(LeaveId)
        If l Is Nothing Then Throw New FaultException("The leave no longer exists.")
        l.ResumeNote = ResumeNote
        Store.Save(l)
    End Sub

End Class
