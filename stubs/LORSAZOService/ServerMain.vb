' Part of the replacement for the LORSAZO application server (the real one can't be had here): its start.
Imports System.Configuration
Imports System.IO
Imports System.ServiceModel
Imports System.ServiceModel.Description

Module ServerMain

    ''' <summary>
    ''' Opens the store (LORSAZO.db in the working folder), seeds an empty store from seed.xml beside the exe and hosts
    ''' the service at http://host:port/LORSAZOService.svc until the process is ended. The port comes from the
    ''' appSettings "Port" (8733 when unset), or from "--port N".
    ''' </summary>
    Sub Main(args As String())
        Dim port As Integer = CInt(If(ConfigurationManager.AppSettings("Port"), "8733"))
        Dim host As String = If(ConfigurationManager.AppSettings("Host"), "127.0.0.1")
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
        Next
        Dim isNew As Boolean = Not File.Exists("LORSAZO.db")
        Store.Open("LORSAZO.db")
        If isNew Then Seed.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))

        Dim binding As New BasicHttpBinding With {
            .MaxReceivedMessageSize = Integer.MaxValue,
            .MaxBufferSize = Integer.MaxValue,
            .SendTimeout = TimeSpan.FromMinutes(10),
            .ReceiveTimeout = TimeSpan.FromMinutes(10)
        }
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReaderQuotas.MaxDepth = 256
        binding.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
        binding.ReaderQuotas.MaxNameTableCharCount = Integer.MaxValue
        Dim url As String = String.Format("http://{0}:{1}/LORSAZOService.svc", host, port)
        Dim svcHost As New ServiceHost(GetType(Service))
        svcHost.AddServiceEndpoint(GetType(LORSAZO.WCFInterface.ISCOBALService), binding, New Uri(url))
        For Each op In svcHost.Description.Endpoints(0).Contract.Operations
            Dim ser = op.Behaviors.Find(Of DataContractSerializerOperationBehavior)()
            If ser IsNot Nothing Then ser.MaxItemsInObjectGraph = Integer.MaxValue
        Next
        svcHost.Open()
        Console.WriteLine("LORSAZOService ready at " & url)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
