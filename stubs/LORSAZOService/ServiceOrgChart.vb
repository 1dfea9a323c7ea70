' Part of the replacement for the LORSAZO application server (the real one can't be had here): the organisation chart.

Partial Public Class Service

    ''' <summary>
    ''' The company's chart as of a day: one box per active unit with a head (the user its UserRoleOU row marks
    ''' IsHeadOfOU), keyed by that user, who reports to the head of the nearest unit above with another head. The box
    ''' carries the unit's name as the post and the head's employee record (one that joins after the day doesn't
    ''' count), else the user's name. A user who heads several units stands once, for the first.
    ''' </summary>
    Public Function OrgChartList(CompanyId As Integer, Today As Date) As List(Of HR.OrgChart) Implements ISCOBALService.OrgChartList
        Dim units = Store.List(Of Common.OU)(Function(x) x.CompanyId = CompanyId).ToDictionary(Function(x) x.OUId)
        Dim heads As New Dictionary(Of Integer, Common.UserRoleOU)
        For Each h In Store.List(Of Common.UserRoleOU)(Function(x) x.IsHeadOfOU AndAlso units.ContainsKey(x.OUId) AndAlso units(x.OUId).IsActive)
            If Not heads.ContainsKey(h.OUId) Then heads.Add(h.OUId, h)
        Next
        Dim employees = Store.Records(GetType(HR.Employee)).Where(Function(s) Not s.Deleted AndAlso CType(s.Rec, HR.Employee).JoiningDate <= Today).ToList()
        Dim users = Store.List(Of Common.User)()
        Dim result As New List(Of HR.OrgChart)
        For Each u In units.Values.Where(Function(x) heads.ContainsKey(x.OUId)).OrderBy(Function(x) x.SortNo).ThenBy(Function(x) x.OUId)
            Dim head = heads(u.OUId)
            If result.Any(Function(r) r.UserId = head.UserId) Then Continue For
            Dim boss As Integer = 0
            Dim up = u.ParentId
            Dim seen As New HashSet(Of Integer)
            While boss = 0 AndAlso units.ContainsKey(up) AndAlso seen.Add(up)
                If heads.ContainsKey(up) AndAlso heads(up).UserId <> head.UserId Then boss = heads(up).UserId
                up = units(up).ParentId
            End While
            Dim stored = employees.FirstOrDefault(Function(s) CType(s.Rec, HR.Employee).UserId = head.UserId)
            Dim emp = If(stored Is Nothing, Nothing, CType(stored.Rec, HR.Employee))
            Dim user = users.FirstOrDefault(Function(x) x.UserId = head.UserId)
            result.Add(New HR.OrgChart With {.UserId = head.UserId, .ReportingTo = boss, .PositionName = u.OUName,
                       .EmployeeId = If(stored Is Nothing, 0, CInt(stored.Key)), .Photo = If(emp Is Nothing, Nothing, emp.Photo),
                       .EmployeeName = If(emp IsNot Nothing, emp.EmployeeName, If(user IsNot Nothing, user.DisplayName, head.UserName))})
        Next
        Return result
    End Function

End Class
