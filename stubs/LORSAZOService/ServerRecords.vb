' Part of the replacement for the LORSAZO application server: the records that only the server keeps
' (the client's data contracts carry none of these members).
Imports System.Runtime.Serialization

''' <summary>A user's password, as the client sends it (the lowercase hex SHA-256 of the typed text), and e-mail.</summary>
<DataContract>
Public Class Credential
    <DataMember> Public Property UserId As Integer
    <DataMember> Public Property PasswordHash As String
    <DataMember> Public Property Email As String
End Class

''' <summary>A company that a user may work in.</summary>
<DataContract>
Public Class UserCompany
    <DataMember> Public Property UserCompanyId As Integer
    <DataMember> Public Property UserId As Integer
    <DataMember> Public Property CompanyId As Integer
End Class

''' <summary>A permission granted to a role.</summary>
<DataContract>
Public Class RolePermission
    <DataMember> Public Property RolePermissionId As Integer
    <DataMember> Public Property RoleId As Integer
    <DataMember> Public Property PermissionCode As String
End Class

''' <summary>A value of a lookup type that has no records of its own (statuses, kinds, titles...).</summary>
<DataContract>
Public Class LookupValue
    <DataMember> Public Property LookupValueId As Integer
    <DataMember> Public Property LookupTypeId As Integer
    <DataMember> Public Property LookupId As Integer
    <DataMember> Public Property LookupName As String
    <DataMember> Public Property ParentId As Integer
    <DataMember> Public Property ImageIndex As Integer
    <DataMember> Public Property SortNo As Integer
    <DataMember> Public Property RefName As String
End Class

''' <summary>
''' Where a lookup type takes its values from: a list operation and the members that give id, name and parent (which
''' Param1 picks), and the member that Param2 picks (an area's governorate, beside its country).
''' </summary>
<DataContract>
Public Class LookupSource
    <DataMember> Public Property LookupTypeId As Integer
    <DataMember> Public Property ListOperation As String
    <DataMember> Public Property IdMember As String
    <DataMember> Public Property NameMember As String
    <DataMember> Public Property ParentMember As String
    <DataMember> Public Property Param2Member As String
End Class

''' <summary>A UI text of one language.</summary>
<DataContract>
Public Class LanguageResource
    <DataMember> Public Property LanguageResourceId As Integer
    <DataMember> Public Property LanguageId As Integer
    <DataMember> Public Property ResKey As String
    <DataMember> Public Property ResValue As String
End Class
