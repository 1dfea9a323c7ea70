' Part of the replacement for the LORSAZO application server (the real one can't be had here): the start's
' operations, users, permissions, configurations, resources and sessions. The licence check stays in force:
' a correct login is refused with 105 and no module is licensed.
Imports System.Configuration
Imports System.Security.Cryptography
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Text
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility

Partial Public Class Service

#Region "Helpers"

    Private Shared Function Hash(Password As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(If(Password, ""))).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    Private Shared Function FindUser(Username As String) As User
        Return Store.List(Of User)(Function(u) String.Equals(u.Username, If(Username, "").Trim(), StringComparison.OrdinalIgnoreCase)).FirstOrDefault()
    End Function

    Private Shared Function CredentialOf(UserId As Integer) As Credential
        Return If(Store.List(Of Credential)(Function(c) c.UserId = UserId).FirstOrDefault(), New Credential With {.UserId = UserId})
    End Function

    ''' <summary>The companies a user may work in.</summary>
    Private Shared Function UserCompanies(UserId As Integer) As List(Of CompanyMini)
        Dim ids = Store.List(Of UserCompany)(Function(x) x.UserId = UserId).Select(Function(x) x.CompanyId).ToList()
        Return Store.List(Of Company)(Function(c) ids.Contains(c.CompanyId)).Select(Function(c) CompanyMiniOf(c)).ToList()
    End Function

    Private Shared Function CompanyMiniOf(c As Company) As CompanyMini
        Dim m = Copy(Of CompanyMini)(c)
        m.Logo = If(c.CorporatProfile?.Logo, New Byte() {})
        Dim cur = Store.Records(GetType(Currency)).FirstOrDefault(Function(s) s.Key = c.LCCurrencyId)
        If cur IsNot Nothing Then
            m.LCCurrencyCode = CStr(GetMember(cur.Rec, "CurrencyCode"))
            m.LCDecimalPlaces = Convert.ToString(GetMember(cur.Rec, "DecimalPlaces"))
        End If
        Return m
    End Function

    ''' <summary>
    ''' The user a call comes from: the "UserId" message header (namespace urn:LORSAZO) when the client sends one, else
    ''' the user of the newest open session from the caller's address.
    ''' </summary>
    Private Shared Function CallerUserId() As Integer
        Dim ctx = OperationContext.Current
        If ctx Is Nothing Then Return -1
        Dim i = ctx.IncomingMessageHeaders.FindHeader("UserId", "urn:LORSAZO")
        If i >= 0 Then Return ctx.IncomingMessageHeaders.GetHeader(Of Integer)(i)
        Dim ep = TryCast(ctx.IncomingMessageProperties(RemoteEndpointMessageProperty.Name), RemoteEndpointMessageProperty)
        Dim s = Store.List(Of USession)(Function(x) x.IsLoggedIn AndAlso ep IsNot Nothing AndAlso x.IPAddress = ep.Address).LastOrDefault()
        Return If(s Is Nothing, -1, s.UserId)
    End Function

    Private Shared Function Refused(u As User, RetNo As Integer, Message As String) As User
        u.RetInfo = New RetInfo With {.IsSuccessfull = False, .RetNo = RetNo, .RetMessage = Message}
        Return u
    End Function

#End Region

#Region "Start"

    Public Function CheckForUpdates(LocalVersion As String, ByRef UpdateInfo As String) As String Implements ISCOBALService.CheckForUpdates
        Dim serverVersion As Version = Nothing, clientVersion As Version = Nothing
        UpdateInfo = ""
        If Version.TryParse(ConfigurationManager.AppSettings("ClientVersion"), serverVersion) AndAlso Version.TryParse(LocalVersion, clientVersion) AndAlso serverVersion > clientVersion Then
            UpdateInfo = serverVersion.ToString()
            Return "NEW_VERSION"
        End If
        Return "NOTHING"
    End Function

    Public Function LanguageRow(LangId As Integer) As Language Implements ISCOBALService.LanguageRow
        Return XRow(Of Language)("LanguageRow", LangId)
    End Function

    Public Function GetServerTime() As SystemDateTime Implements ISCOBALService.GetServerTime
        Return New SystemDateTime With {.ServerTime = Now}
    End Function

    ''' <summary>Checks the user for real (101, 102, 103); a correct login is refused with 105, as the licence always refuses.</summary>
    Public Function Authenticate(Username As String, EncPassword As String, CompanyId As Integer, IPAddress As String, ClientAppCode As String, ClientVersion As String, IsMultiSessionAllowed As Boolean, LangId As Integer) As User Implements ISCOBALService.Authenticate
        Dim u = FindUser(Username)
        If u Is Nothing OrElse Not String.Equals(CredentialOf(u.UserId).PasswordHash, EncPassword, StringComparison.OrdinalIgnoreCase) Then
            Return Refused(New User With {.Username = Username}, 101, "Invalid username or password.")
        End If
        If Not u.IsActive Then Return Refused(u, 102, "The account is deactivated.")
        u.Companies = UserCompanies(u.UserId)
        If u.Companies.Count = 0 Then Return Refused(u, 103, "No company is allowed to this user.")
        u.CurrentCompany = If(u.Companies.FirstOrDefault(Function(c) c.CompanyId = CompanyId), u.Companies(0))
        u.ClientVersion = ClientVersion
        u.ServerVersion = GetType(Service).Assembly.GetName().Version.ToString()
        Return Refused(u, 105, "The software licence has expired.")
    End Function

    Public Function GetLORSAZOLicenseInfo() As LORSAZOLicenseInfo Implements ISCOBALService.GetLORSAZOLicenseInfo
        Return New LORSAZOLicenseInfo With {.ModulesList = New List(Of String)}
    End Function

    Public Function PasswordRecoveryRequest(Username As String, WCFServiceURL As String) As ReturnInfo Implements ISCOBALService.PasswordRecoveryRequest
        Dim u = FindUser(Username)
        If u Is Nothing Then Return New ReturnInfo With {.RetNo = 101, .FriendlyMessage = "Invalid username."}
        If Not u.IsActive Then Return New ReturnInfo With {.RetNo = 102, .FriendlyMessage = "The account is not active."}
        Dim email = CredentialOf(u.UserId).Email
        If Not Expressions.IsEmailFormat(email) Then Return New ReturnInfo With {.RetNo = 103, .FriendlyMessage = "Invalid e-mail format."}
        SendEmail(New Email With {.EmailTo = email, .RecepientName = u.DisplayName, .Subject = "Password recovery",
                  .Body = String.Format("A password recovery was asked for the user {0} at {1}. Please contact the system administrator to set a new password.", u.Username, WCFServiceURL)})
        Return New ReturnInfo With {.RetNo = 100, .IsSuccessfull = True, .RetNote = email}
    End Function

    ''' <summary>Checks the caller's current password and stores the new one's hash; 106 for a wrong current password.</summary>
    Public Function ChangePassword(CurrentPassword As String, NewPassword As String, ConfirmPassword As String) As ReturnInfo Implements ISCOBALService.ChangePassword
        Dim userId = CallerUserId()
        If userId <= 0 Then Return New ReturnInfo With {.RetNo = 104, .FriendlyMessage = "No signed-in user."}
        Dim c = CredentialOf(userId)
        If Not String.Equals(c.PasswordHash, Hash(CurrentPassword), StringComparison.OrdinalIgnoreCase) Then Return New ReturnInfo With {.RetNo = 106, .FriendlyMessage = "Incorrect password."}
        If NewPassword <> ConfirmPassword Then Return New ReturnInfo With {.RetNo = 107, .FriendlyMessage = "The new password and its confirmation differ."}
        If RequiresComplexPassword() AndAlso Not Expressions.IsComplexPassword(NewPassword, 8, 1, 1, 1, 1) Then
            Return New ReturnInfo With {.RetNo = 108, .FriendlyMessage = "The password must have at least 8 characters with upper-case, lower-case, digit and symbol."}
        End If
        c.PasswordHash = Hash(NewPassword)
        Store.Save(c)
        Return New ReturnInfo With {.RetNo = 100, .IsSuccessfull = True}
    End Function

    Public Function RequiresComplexPassword() As Boolean Implements ISCOBALService.RequiresComplexPassword
        Return ConfigValue("RequiresComplexPassword", -1) = "1"
    End Function

#End Region

#Region "Users, permissions, companies"

    ''' <summary>The codes granted to the user's roles (every permission for an administrator).</summary>
    Private Shared Function UserPermissionCodes(UserId As Integer) As List(Of String)
        Dim u = Store.List(Of User)(Function(x) x.UserId = UserId).FirstOrDefault()
        If u Is Nothing Then Return New List(Of String)
        If u.IsAdmin Then Return Store.List(Of Permission).Select(Function(p) p.PermissionCode).ToList()
        Dim roles = Store.List(Of UserRoleOU)(Function(x) x.UserId = UserId).Select(Function(x) x.RoleId.ToString()).ToList()
        Dim granted As New HashSet(Of String)(Store.List(Of RolePermission)(Function(x) roles.Contains(x.RoleId.ToString())).Select(Function(x) x.PermissionCode))
        ' The access saved for a permission (SecurityFrm) takes the place of its role grants: no role kept opens it to all.
        Dim access = Store.List(Of RecordAccess)(Function(x) x.RefName = "utPermission").ToDictionary(Function(x) x.RefId, Function(x) x.RoleIds.Split({","c}, StringSplitOptions.RemoveEmptyEntries))
        Return Store.List(Of Permission)().Where(Function(p) If(access.ContainsKey(p.PermissionId), access(p.PermissionId).Length = 0 OrElse access(p.PermissionId).Any(Function(r) roles.Contains(r.Trim())), granted.Contains(p.PermissionCode))).
            Select(Function(p) p.PermissionCode).Distinct().ToList()
    End Function

    Public Function PermissionsByUser(CompanyId As Integer, UserId As Integer) As List(Of PermissionCache) Implements ISCOBALService.PermissionsByUser
        Return UserPermissionCodes(UserId).Select(Function(c) New PermissionCache With {.PermissionCode = c, .IsAllowed = True}).ToList()
    End Function

    Public Function HasPermission(PermissionCode As String) As Boolean Implements ISCOBALService.HasPermission
        Return UserPermissionCodes(CallerUserId()).Contains(PermissionCode)
    End Function

    Public Function CompanyListByUser(UserId As Integer) As List(Of CompanyMini) Implements ISCOBALService.CompanyListByUser
        Return UserCompanies(UserId)
    End Function

    Public Function ConfigValue(ConfigTypeName As String, CompanyId As Integer) As String Implements ISCOBALService.ConfigValue
        Dim c = Store.List(Of Config)(Function(x) x.ConfigTypeName = ConfigTypeName).FirstOrDefault()
        Return If(c Is Nothing, "", c.ConfigValue)
    End Function

#End Region

#Region "Resources"

    Private Shared Function Resources(LanguageId As Integer) As IEnumerable(Of Resource)
        Return Store.List(Of LanguageResource)(Function(r) r.LanguageId = LanguageId).
            Select(Function(r) New Resource With {.ResId = r.LanguageResourceId, .ResKey = r.ResKey, .ResValue = r.ResValue})
    End Function

    Public Function ResourceListMini(LanguageId As Integer) As List(Of Resource) Implements ISCOBALService.ResourceListMini
        Return Resources(LanguageId).ToList()
    End Function

    Public Function ResourceList(Language As Integer) As ComponentModel.BindingList(Of Resource) Implements ISCOBALService.ResourceList
        Return New ComponentModel.BindingList(Of Resource)(Resources(Language).ToList())
    End Function

    ''' <summary>Stores the changed texts; a new key (ResId -1) is added to every language that lacks it.</summary>
    Public Sub ResourceSave(NewRes As ComponentModel.BindingList(Of Resource)) Implements ISCOBALService.ResourceSave
        For Each r In NewRes.Where(Function(x) x.HasChanged)
            If r.ResId > 0 Then
                Dim stored = Store.List(Of LanguageResource)(Function(x) x.LanguageResourceId = r.ResId).FirstOrDefault()
                If stored IsNot Nothing Then stored.ResValue = r.ResValue : Store.Save(stored)
            Else
                ' Asked once for every missing text that a window shows: counted in SQL, not read record by record.
                For Each lang In Store.List(Of Language)()
                    If CLng(Store.Scalar(String.Format("SELECT COUNT(*) FROM [{0}] WHERE RecordDeleted = 0 AND LanguageId = @l AND ResKey = @k", Store.TableName(GetType(LanguageResource))),
                                         "@l", lang.LanguageId, "@k", r.ResKey)) = 0 Then
                        Store.Save(New LanguageResource With {.LanguageId = lang.LanguageId, .ResKey = r.ResKey, .ResValue = r.ResValue})
                    End If
                Next
            End If
        Next
    End Sub

#End Region

#Region "Sessions"

    Public Sub SessionEnd(UserId As Integer, Arg2 As Boolean, SessionId As Integer, Arg4 As Integer) Implements ISCOBALService.SessionEnd
        For Each s In Store.List(Of USession)(Function(x) x.SessionId = SessionId AndAlso x.IsLoggedIn)
            s.IsLoggedIn = False
            Store.Save(s)
        Next
    End Sub

    Public Function SessionListActive() As List(Of USession) Implements ISCOBALService.SessionListActive
        Return Store.List(Of USession)(Function(x) x.IsLoggedIn)
    End Function

    Public Function SessionsCachedList() As List(Of USession) Implements ISCOBALService.SessionsCachedList
        Return Store.List(Of USession)(Function(x) x.IsLoggedIn)
    End Function

#End Region

End Class
