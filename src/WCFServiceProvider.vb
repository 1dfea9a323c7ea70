Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.ServiceModel.Dispatcher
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
        ' Mono's WCF client completes a call through the thread's synchronization context, which on a
        ' WinForms thread is blocked by the waiting call itself; so calls run without it.
        Private ReadOnly _Context As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Public ReadOnly Property channel As ISCOBALService
            Get
                Return _channel
            End Get
        End Property

        Public Sub New()
            Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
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
                    _Factory.Endpoint.Behaviors.Add(New UserHeaderBehavior)
                    _FactoryURL = URL
                End If
                _channel = _Factory.CreateChannel()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Threading.SynchronizationContext.SetSynchronizationContext(_Context)
            Dim co As ICommunicationObject = TryCast(_channel, ICommunicationObject)
            If co Is Nothing Then Return
            Try
                If co.State = CommunicationState.Faulted Then co.Abort() Else co.Close()
            Catch
                co.Abort()
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Sends the logged-in user's id with every call, so that the server knows who asks.
    ''' </summary>
    Friend Class UserHeaderBehavior
        Implements IEndpointBehavior, IClientMessageInspector

        Public Sub ApplyClientBehavior(endpoint As ServiceEndpoint, clientRuntime As ClientRuntime) Implements IEndpointBehavior.ApplyClientBehavior
            clientRuntime.MessageInspectors.Add(Me)
        End Sub

        Public Function BeforeSendRequest(ByRef request As Message, channel As IClientChannel) As Object Implements IClientMessageInspector.BeforeSendRequest
            If CurrentUser IsNot Nothing Then request.Headers.Add(MessageHeader.CreateHeader("UserId", "urn:LORSAZO", CurrentUser.UserId))
            Return Nothing
        End Function

        Public Sub AfterReceiveReply(ByRef reply As Message, correlationState As Object) Implements IClientMessageInspector.AfterReceiveReply
        End Sub

        Public Sub AddBindingParameters(endpoint As ServiceEndpoint, bindingParameters As BindingParameterCollection) Implements IEndpointBehavior.AddBindingParameters
        End Sub

        Public Sub ApplyDispatchBehavior(endpoint As ServiceEndpoint, endpointDispatcher As EndpointDispatcher) Implements IEndpointBehavior.ApplyDispatchBehavior
        End Sub

        Public Sub Validate(endpoint As ServiceEndpoint) Implements IEndpointBehavior.Validate
        End Sub
    End Class

End Namespace
