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
        ' WinForms thread is blocked by the waiting call itself; so calls run without it, also when a
        ' window made inside the Using block has put the context back.
        Private ReadOnly _Context As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Public ReadOnly Property channel As ISCOBALService
            Get
                Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
                Return _channel
            End Get
        End Property

        Public Sub New()
            Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            Dim URL As String = ClientSettings.GetValue("WCFServiceURL") & "/LORSAZOService.svc"
            SyncLock _Lock
                If _Factory Is Nothing OrElse _FactoryURL <> URL Then
                    _Factory = NewFactory(URL)
                    _FactoryURL = URL
                End If
                Try
                    _channel = _Factory.CreateChannel()
                Catch ex As ObjectDisposedException
                    ' Mono disposes the factory's transport when one of its channels is aborted.
                    _Factory = NewFactory(URL)
                    _channel = _Factory.CreateChannel()
                End Try
            End SyncLock
        End Sub

        Private Shared Function NewFactory(URL As String) As ChannelFactory(Of ISCOBALService)
            ' SOAP 1.1 over HTTP as the server's BasicHttpBinding, but a new connection for every call:
            ' under Mono a kept-alive connection that the server has dropped can leave a call waiting forever.
            Dim encoding As New TextMessageEncodingBindingElement(MessageVersion.Soap11, Text.Encoding.UTF8)
            encoding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
            encoding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
            Dim transport As New HttpTransportBindingElement With {
                .KeepAliveEnabled = False,
                .MaxReceivedMessageSize = Integer.MaxValue,
                .MaxBufferSize = Integer.MaxValue
            }
            Dim binding As New CustomBinding(encoding, transport) With {
                .SendTimeout = TimeSpan.FromMinutes(10),
                .ReceiveTimeout = TimeSpan.FromMinutes(10)
            }
            Dim factory As New ChannelFactory(Of ISCOBALService)(binding, New EndpointAddress(URL))
            factory.Endpoint.Behaviors.Add(New UserHeaderBehavior)
            Return factory
        End Function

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
