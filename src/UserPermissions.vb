' Answers permission checks from the shared CachedPermissions list. GetAllPermissions replaces the
' list with the current user's permissions for the current company. HasPermission only reads the
' list, while HasPermissionOneByOne asks the service about codes not yet cached.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility
Imports LORSAZO.WCFReference
Module UserPermissions
    ''' <summary>
    ''' Grants when the cache has an entry with this code and that entry's IsAllowed value is
    ''' true.
    ''' </summary>
    Public Function HasPermission(ByVal usr As UserMini,
                                  ByVal PermissionCode As String) As Boolean
        ' A code missing from the cache is denied here without asking the service, so
        ' GetAllPermissions must run first.
        If LORSAZO.PublicMdl.CachedPermissions.Exists(Function(x) x.PermissionCode = PermissionCode) = True Then
            Return LORSAZO.PublicMdl.CachedPermissions.Find(Function(x) x.PermissionCode = PermissionCode).IsAllowed
        Else
            Return False
        End If

    End Function

    Public Sub GetAllPermissions()
        Using cls As New WCFServiceProvider
            PublicMdl.CachedPermissions = cls.channel.PermissionsByUser(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId)
        End Using
    End Sub

    Public Function HasPermissionOneByOne(ByVal usr As LORSAZO.Model.Common.User,
                                   ByVal PermissionCode As String) As Boolean
        If LORSAZO.PublicMdl.CachedPermissions.Exists(Function(x) x.PermissionCode = PermissionCode) = True Then
            Return LORSAZO.PublicMdl.CachedPermissions.Find(Function(x) x.PermissionCode = PermissionCode).IsAllowed
        Else
            Dim result As Boolean = False
            Using cls As New WCFServiceProvider
                result = cls.channel.HasPermission(PermissionCode)
            End Using
            ' Denied results are cached as well as granted ones, so a code reaches the service
            ' only once while it stays in the list.
            CachedPermissions.Add(New PermissionCache With {.PermissionCode = PermissionCode, .IsAllowed = result})
            Return result
        End If
    End Function
End Module
