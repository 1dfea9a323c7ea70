' Part of the replacement for the LORSAZO application server: outgoing e-mail. No mail server is reachable here, so
' each message is kept in the outbox table (OutboxMessage) instead of being sent.
Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>A message the server would have sent, with the record it came from (RefName, RefId) and its attachments' names.</summary>
<DataContract>
Public Class OutboxMessage
    <DataMember> Public Property OutboxMessageId As Integer
    <DataMember> Public Property EmailTo As String
    <DataMember> Public Property EmailCC As String
    <DataMember> Public Property EmailBCC As String
    <DataMember> Public Property RecepientName As String
    <DataMember> Public Property Subject As String
    <DataMember> Public Property Body As String
    <DataMember> Public Property WithEmailTemplate As Boolean
    <DataMember> Public Property PreparedBy As Integer
    <DataMember> Public Property QueuedAt As Date
    <DataMember> Public Property RefName As String
    <DataMember> Public Property RefId As Integer
    <DataMember> Public Property Attachments As String
End Class

Partial Public Class Service

    Public Sub SendEmail(Email As Common.Email, Optional EmailSetting As Common.EmailSetting = Nothing) Implements ISCOBALService.SendEmail
        If Email Is Nothing OrElse String.IsNullOrWhiteSpace(Email.EmailTo) Then Throw New FaultException("The message has no recipient.")
        Store.Save(New OutboxMessage With {.EmailTo = Email.EmailTo.Trim(), .EmailCC = Email.EmailCC, .EmailBCC = Email.EmailBCC, .RecepientName = Email.RecepientName,
                   .Subject = Email.Subject, .Body = Email.Body, .WithEmailTemplate = Email.WithEmailTemplate, .PreparedBy = Email.PreparedBy, .QueuedAt = Now})
    End Sub

    ''' <summary>
    ''' Sends a stored publication: one message to each address of each recipient that is not removed, with the
    ''' publication's attached documents. Returns 1 when at least one message went out, else 0.
    ''' </summary>
    ''' <summary>
    ''' Stores the publication without the recipients marked deleted; a recipient with no address takes the e-mail of the
    ''' record it names (a customer, a lead, a prospect...), when it has one.
    ''' </summary>
    Public Function PublishSave(ByRef Obj As Common.Publish, UserId As Integer) As Integer Implements ISCOBALService.PublishSave
        Obj.Recepients = If(Obj.Recepients, New List(Of Common.PublishRecepient)).Where(Function(r) Not r.IsDeleted).ToList()
        For Each r In Obj.Recepients.Where(Function(x) String.IsNullOrEmpty(x.Email))
            Dim lt As Common.ListType, t As Type = Nothing
            If Not [Enum].TryParse(r.RefName, lt) Then Continue For
            Try
                t = ListClass(lt, "")
            Catch ex As FaultException
                Continue For
            End Try
            Dim id = r.RecordId
            Dim rec = Store.Records(t).FirstOrDefault(Function(s) s.Key = id)
            r.Email = If(rec Is Nothing, "", Convert.ToString(GetMember(rec.Rec, "Email")))
        Next
        Obj.PublishId = CInt(XSave("PublishSave", Obj, UserId))
        Return Obj.PublishId
    End Function

    Public Function PublishSend(Id As Integer, WCFServiceURL As String, UserId As Integer) As Integer Implements ISCOBALService.PublishSend
        Dim pub = XRow(Of Common.Publish)("PublishRow", Id)
        If pub Is Nothing Then Throw New FaultException("The publication no longer exists.")
        Dim files = String.Join(";", Store.List(Of DMS.Document)(Function(d) d.RefName = "coPublish" AndAlso d.RefId = Id).Select(Function(d) d.FileName))
        Dim sent As Integer = 0
        For Each r In If(pub.Recepients, New List(Of Common.PublishRecepient)).Where(Function(x) Not x.IsDeleted AndAlso Not String.IsNullOrWhiteSpace(x.Email))
            For Each addr In r.Email.Split(";"c).Select(Function(x) x.Trim()).Where(Function(x) x <> "")
                Store.Save(New OutboxMessage With {.EmailTo = addr, .RecepientName = r.RecordName, .Subject = pub.Subject, .Body = pub.Body, .PreparedBy = UserId,
                           .QueuedAt = Now, .RefName = "coPublish", .RefId = Id, .Attachments = files})
                sent += 1
            Next
        Next
        Return If(sent > 0, 1, 0)
    End Function

End Class
