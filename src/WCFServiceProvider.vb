Imports System.ServiceModel
Imports LORSAZO.WCFInterface

Namespace WCFReference

    ''' <summary>
    ''' Opens a channel to the application server at the URL of Settings.xml; always used in a Using block.
    ''' </summary>
    Public Class WCFServiceProvider
        Implements IDisposable

        Private Shared _Factory As ChannelFactory(Of ISCOBALService)
        Private Shared _FactoryURL As String = ""
        Private Shared ReadOnly _Lock As New Object

        Private _channel As ISCOBALService
        Public ReadOnly Property channel As ISCOBALService
            Get
                Return _channel
            End Get
        End Property

        Public Sub New()
            Dim URL As String = ClientSettings.GetValue("WCFServiceURL") & "/LORSAZOService.svc"
            SyncLock _Lock
                If _Factory Is Nothing OrElse _FactoryURL <> URL Then
                    Dim binding As New BasicHttpBinding With {
                        .MaxReceivedMessageSize = Integer.MaxValue,
                        .MaxBufferSize = Integer.MaxValue,
                        .SendTimeout = TimeSpan.FromMinutes(10),
                        .ReceiveTimeout = TimeSpan.FromMinutes(10)
                    }
                    binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
                    binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
                    _Factory = New ChannelFactory(Of ISCOBALService)(binding, New EndpointAddress(URL))
                    _FactoryURL = URL
                End If
                _channel = _Factory.CreateChannel()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dim co As ICommunicationObject = TryCast(_channel, ICommunicationObject)
            If co Is Nothing Then Return
            Try
                If co.State = CommunicationState.Faulted Then co.Abort() Else co.Close()
            Catch
                co.Abort()
            End Try
        End Sub

    End Class

End Namespace
