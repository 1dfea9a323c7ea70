Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Namespace Model.Common

    ''' <summary>
    ''' HasRoleType is a method, not a DataMember, so it adds nothing to what is serialized for a
    ''' User.
    ''' </summary>
    <DataContract>
    Public Class User
        Inherits UserMini
        <DataMember> Public Property RetInfo As RetInfo
        <DataMember> Public Property LicenseExpiryDays As Integer
        <DataMember> Public Property LicensedTo As String
        <DataMember> Public Property PasswordChangeRequired As Boolean
        <DataMember> Public Property IsAdmin As Boolean
        <DataMember> Public Property CurrentCompany As CompanyMini
        <DataMember> Public Property Companies As List(Of CompanyMini)
        <DataMember> Public Property Roles As List(Of Role)
        <DataMember> Public Property ServerVersion As String
        <DataMember> Public Property ClientVersion As String

        ''' <summary>
        ''' Returns False, without throwing, when Roles is Nothing or empty. Otherwise Exists looks
        ''' for a role whose TypeId equals CInt(RoleType); for SupportAgent it looks for 1.
        ''' </summary>
        Public Function HasRoleType(RoleType As RoleTypeEnum) As Boolean
            Return Roles IsNot Nothing AndAlso Roles.Exists(Function(r) r.TypeId = CInt(RoleType))
        End Function
    End Class

    ''' <summary>
    ''' Used as the creation and modification block by DocType, Document and many Finance types.
    ''' CreatedAt and ModifiedAt are plain Date, so an unset one reads as Date.MinValue.
    ''' </summary>
    <DataContract>
    Public Class RecordInfo
        <DataMember> Public Property RecordId As Integer
        <DataMember> Public Property CreatedBy As String
        <DataMember> Public Property CreatedAt As Date
        <DataMember> Public Property ModifiedBy As String
        <DataMember> Public Property ModifiedAt As Date
    End Class

    <DataContract>
    Public Class SystemDateTime
        <DataMember> Public Property ServerTime As Date
    End Class

    <DataContract>
    Public Class Language
        <DataMember> Public Property LanguageId As Integer
        <DataMember> Public Property LanguageDir As String
        <DataMember> Public Property LanguageName As String
    End Class

    <DataContract>
    Public Class LORSAZOLicenseInfo
        <DataMember> Public Property ModulesList As List(Of String)
    End Class

    Public Class General
        ''' <summary>This machine's first IPv4 address, or the loopback address when it has none.</summary>
        Public Shared Function GetIPAddress() As String
            ' Only a SocketException from the DNS lookup is caught. Both that case and a host with
            ' no usable IPv4 address fall through to the loopback string. Other exception types
            ' still propagate.
            Try
                For Each ip As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                    ' InterNetwork means IPv4, so IPv6 addresses are skipped, as is any loopback
                    ' address. The first match in the resolver's order is returned.
                    If ip.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(ip) Then Return ip.ToString()
                Next
            Catch ex As SocketException
            End Try
            Return "127.0.0.1"
        End Function
    End Class

    Public Class Expressions
        Public Shared Function IsEmailFormat(Email As String) As Boolean
            If String.IsNullOrWhiteSpace(Email) Then Return False
            Return Regex.IsMatch(Email.Trim(), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
        End Function

        ''' <summary>True when the password is at least MinLength long and has at least the given counts of upper-case, lower-case, digit and other characters.</summary>
        Public Shared Function IsComplexPassword(Password As String, MinLength As Integer, Upper As Integer, Lower As Integer, Digit As Integer, Special As Integer) As Boolean
            ' Nothing returns False instead of throwing. Length counts UTF-16 code units.
            If Password Is Nothing OrElse Password.Length < MinLength Then Return False
            ' Each condition is its own LINQ pass over the characters. Special counts anything
            ' that is not a letter or digit, spaces included, and a count of 0 disables that
            ' check. "Ab1!" with MinLength 4 and every count 1 returns True; "ab1!" fails on
            ' Upper.
            Return Password.Count(Function(c) Char.IsUpper(c)) >= Upper AndAlso
                   Password.Count(Function(c) Char.IsLower(c)) >= Lower AndAlso
                   Password.Count(Function(c) Char.IsDigit(c)) >= Digit AndAlso
                   Password.Count(Function(c) Not Char.IsLetterOrDigit(c)) >= Special
        End Function
    End Class

End Namespace
