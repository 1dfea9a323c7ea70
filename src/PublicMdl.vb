Imports System.Net.Sockets
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility
Imports LORSAZO.WCFReference

''' <summary>
''' Values shared by the whole client once the user has logged in.
''' </summary>
Module PublicMdl

#Region "Session"

    ''' <summary>
    ''' The code by which the server knows this desktop client.
    ''' </summary>
    Public Const ClientAppCode As String = "DESKTOP"

    Public CurrentUser As User
    Public Res As SResources
    Public CurrentLanguage As Language
    Public CachedPermissions As New List(Of PermissionCache)
    Public MDIForm As SMARTMDIFrm
    Public LORSAZOLicense As LORSAZOLicenseInfo

    ''' <summary>
    ''' Hours between the server's clock and this machine's.
    ''' </summary>
    Public ServerTimeOffset As Integer = 0

#End Region

#Region "Service"

    Public ReadOnly Property WCFServiceURL As String
        Get
            Return ClientSettings.GetValue("WCFServiceURL")
        End Get
    End Property

    ''' <summary>
    ''' Checks that the service URL (the given one, or the one in Settings.xml when empty) is a
    ''' well-formed http address and that something listens there.
    ''' </summary>
    Public Function IsValidWCFURL(ByRef Err As String, URL As String) As Boolean
        Err = ""
        If URL = "" Then URL = ClientSettings.GetValue("WCFServiceURL")
        Dim uri As Uri = Nothing
        If URL = "" OrElse Not Uri.TryCreate(URL, UriKind.Absolute, uri) OrElse (uri.Scheme <> Uri.UriSchemeHttp AndAlso uri.Scheme <> Uri.UriSchemeHttps) Then
            Err = String.Format("The service URL ""{0}"" is not a valid http address.", URL)
            Return False
        End If
        Try
            Using client As New TcpClient
                If Not client.ConnectAsync(uri.Host, uri.Port).Wait(5000) Then
                    Err = String.Format("The service at {0} does not answer.", URL)
                    Return False
                End If
            End Using
        Catch ex As Exception
            Err = String.Format("The service at {0} does not answer: {1}", URL, If(ex.InnerException, ex).Message)
            Return False
        End Try
        Return True
    End Function

    Public Sub GetServerTimeOffset()
        Dim ServerTime As SystemDateTime
        Using wcf As New WCFServiceProvider
            ServerTime = wcf.channel.GetServerTime()
        End Using
        ServerTimeOffset = CInt(Math.Round((ServerTime.ServerTime - Now).TotalHours))
    End Sub

#End Region

#Region "Caches and helpers"

    Public CachedConfigurations As New List(Of Config)
    Public CachedDSMConfigurations As New List(Of LORSAZO.Model.DMS.DMSIntgConfig)
    Public CurrentPOSUser As UserMini

    ''' <summary>
    ''' The web portal's address, from the company's PortalURL setting, without a trailing slash.
    ''' </summary>
    Public Function GetPortalURL() As String
        Return LORSAZOConfig("PortalURL", "").TrimEnd("/"c)
    End Function

    ''' <summary>
    ''' The database server as the company's DBServer setting names it.
    ''' </summary>
    Public Function GetDBServer() As String
        Return LORSAZOConfig("DBServer", "")
    End Function

    ''' <summary>
    ''' 0 for Nothing, DBNull, an empty or non-numeric value.
    ''' </summary>
    Public Function CIntSafe(Value As Object) As Integer
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then Return 0
        Return CInt(Value)
    End Function

    ''' <summary>
    ''' The POS counter registered for this machine, which the server knows by the GUID made here on
    ''' first use and kept in the settings; Nothing when no counter is registered for it.
    ''' </summary>
    Public Function GetPOSCounterRowByMachineGUID() As Model.POS.POSCounter
        Dim MachineGUID As String = Reg.Get("MachineGUID")
        If MachineGUID = "" Then
            MachineGUID = Guid.NewGuid().ToString()
            Reg.Set("MachineGUID", MachineGUID)
        End If
        Using wcf As New WCFServiceProvider
            Return wcf.channel.POSCounterRowByMachineGUID(MachineGUID)
        End Using
    End Function

#End Region

End Module
