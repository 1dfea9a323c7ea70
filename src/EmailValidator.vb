#Region "Imports"

Imports System.Net
Imports System.Net.Mail
Imports System.Net.Sockets

#End Region

Namespace EmailValidator

    ''' <summary>What a check of an address found; EmailValidationFrm stores it as the EmailValidationStatusId.</summary>
    Public Enum EmailValidationResult
        Valid = 1
        InvalidSyntax = 2
        DomainNotFound = 3
    End Enum

    ''' <summary>
    ''' Checks an e-mail address: its form, then whether its domain resolves (System.Net.Dns). No mail server is
    ''' contacted. Each domain is looked up once per validator, so a bulk run asks the resolver once per domain.
    ''' </summary>
    Public Class EmailValidatorCore

        Private ReadOnly _Domains As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)

        Public Sub Validate(ByVal email As String, ByRef result As EmailValidationResult)
            email = If(email, "").Trim()
            If Not Model.Common.Expressions.IsEmailFormat(email) Then result = EmailValidationResult.InvalidSyntax : Return
            Dim addr As MailAddress
            Try
                addr = New MailAddress(email)
            Catch ex As FormatException
                result = EmailValidationResult.InvalidSyntax : Return
            End Try
            ' A display-name form ("Name <a@b.com>") is not a bare address.
            If Not addr.Address.Equals(email, StringComparison.OrdinalIgnoreCase) Then result = EmailValidationResult.InvalidSyntax : Return

            Dim resolves As Boolean
            If Not _Domains.TryGetValue(addr.Host, resolves) Then
                Try
                    resolves = Dns.GetHostAddresses(addr.Host).Length > 0
                Catch ex As SocketException
                    resolves = False
                Catch ex As ArgumentException
                    resolves = False
                End Try
                _Domains(addr.Host) = resolves
            End If
            result = If(resolves, EmailValidationResult.Valid, EmailValidationResult.DomainNotFound)
        End Sub

    End Class

End Namespace
