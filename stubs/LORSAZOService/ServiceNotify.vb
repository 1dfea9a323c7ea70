' Part of the replacement for the LORSAZO application server: the notifications centre (what expires soon) and the
' agents of a ticket category, computed from the stored records.
Partial Public Class Service

    ''' <summary>How far ahead the notifications centre looks for expiries; what has expired already is listed too.</summary>
    Private Const NotifyDaysAhead As Integer = 30

    Private Shared Function ExpiryNote(Plan As Common.PlanType, RefName As String, RefId As Long, Expiry As Date, Today As Date) As Utility.Notification
        Dim days = CInt((Expiry.Date - Today.Date).TotalDays)
        Return New Utility.Notification With {.PlanId = Plan, .RefName = RefName, .RefId = CInt(RefId), .TransDate = Expiry.Date, .ImageIndex = If(days < 0, 1, 0),
            .ExpiryPeriod = If(days < 0, String.Format("Expired {0} day(s) ago", -days), If(days = 0, "Expires today", String.Format("Expires in {0} day(s)", days)))}
    End Function

    Private Shared Function IsDue(d As Date, Today As Date) As Boolean
        Return d > Date.MinValue AndAlso d.Date <= Today.Date.AddDays(NotifyDaysAhead)
    End Function

    ''' <summary>
    ''' Documents of the company, and employees' ID cards and passports, that expire within NotifyDaysAhead days of Today or
    ''' have expired; employees whose probation (their policy's days from joining) ends within NotifyDaysAhead days either
    ''' side of Today; the company's pending transactions (invoices not posted). CRM activities are kept by no record class
    ''' here, so none is listed.
    ''' </summary>
    Public Function NotificationReport(CompanyId As Integer, UserId As Integer, Today As Date) As List(Of Utility.Notification) Implements ISCOBALService.NotificationReport
        Dim res As New List(Of Utility.Notification)
        For Each s In Store.Records(GetType(DMS.Document)).Where(Function(x) Not x.Deleted)
            Dim d = CType(s.Rec, DMS.Document)
            If (CompanyId > 0 AndAlso d.CompanyId <> CompanyId) OrElse Not IsDue(d.ExpiryDate.GetValueOrDefault(), Today) Then Continue For
            Dim n = ExpiryNote(Common.PlanType.Documents, d.RefName, d.RefId, d.ExpiryDate, Today)
            n.TransTypeName = d.DocTypeName : n.Description = If(d.EntityName, d.DocName) : n.TransNo = d.DocNo
            res.Add(n)
        Next
        For Each s In Store.Records(GetType(HR.Employee)).Where(Function(x) Not x.Deleted)
            Dim e = CType(s.Rec, HR.Employee)
            If IsDue(e.IdExpiryDate, Today) Then res.Add(EmployeeNote(ExpiryNote(Common.PlanType.IdExpiry, "hrEmployee", s.Key, e.IdExpiryDate, Today), e, e.IdNumber))
            If IsDue(e.PassportExpiryDate, Today) Then res.Add(EmployeeNote(ExpiryNote(Common.PlanType.PassportExpiry, "hrEmployee", s.Key, e.PassportExpiryDate, Today), e, e.PassportNo))
            Dim policy = Store.List(Of HR.PolicyGeneral)(Function(x) x.PolicyId = e.PolicyId).FirstOrDefault()
            If policy Is Nothing OrElse policy.ProbationPeriodDays <= 0 OrElse e.JoiningDate = Date.MinValue Then Continue For
            Dim probationEnd = e.JoiningDate.AddDays(CDbl(policy.ProbationPeriodDays))
            If IsDue(probationEnd, Today) AndAlso probationEnd >= Today.Date.AddDays(-NotifyDaysAhead) Then
                res.Add(EmployeeNote(ExpiryNote(Common.PlanType.ProbationEvaluation, "hrEmployee", s.Key, probationEnd, Today), e, e.IdNumber))
            End If
        Next
        For Each i In Store.List(Of Finance.Invoice)(Function(x) x.StatusId = 1 AndAlso (CompanyId <= 0 OrElse x.CompanyId = CompanyId))
            res.Add(New Utility.Notification With {.PlanId = Common.PlanType.PendingTransactions, .RefName = "fnFATrans", .RefId = i.InvoiceId, .TransNo = i.InvoiceNo,
                .TransTypeName = i.TransTypeId.ToString(), .TransDate = i.InvoiceDate, .ExpiryPeriod = String.Format("Pending for {0} day(s)", CInt((Today.Date - i.InvoiceDate.Date).TotalDays))})
        Next
        Return res.OrderBy(Function(x) x.TransDate).ToList()
    End Function

    Private Shared Function EmployeeNote(n As Utility.Notification, e As HR.Employee, IdNo As String) As Utility.Notification
        n.TransNo = e.EmployeeNo : n.TransNo2 = IdNo : n.TransName = e.EmployeeName
        Return n
    End Function

    ''' <summary>The active users of the company in the roles allowed to use the category (every user when none is kept).</summary>
    Public Function TicketCategoryUsers(CompanyId As Integer, CategoryId As Integer) As List(Of Common.User) Implements ISCOBALService.TicketCategoryUsers
        Dim inCompany As New HashSet(Of Integer)(Store.List(Of UserCompany)(Function(x) x.CompanyId = CompanyId).Select(Function(x) x.UserId))
        Dim roles = AccessRoleIds("crTicketCategory", CategoryId).Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) CInt(r)).ToList()
        Dim allowed As New HashSet(Of Integer)(Store.List(Of Common.UserRoleOU)(Function(x) roles.Contains(x.RoleId)).Select(Function(x) x.UserId))
        Return Store.List(Of Common.User)(Function(u) u.IsActive AndAlso inCompany.Contains(u.UserId) AndAlso (roles.Count = 0 OrElse allowed.Contains(u.UserId))).ToList()
    End Function

End Class
