' Part of the replacement for the LORSAZO application server (the real one can't be had here): the agent service that
' runs the scheduled jobs (its state kept as a stored record), the names of records in other languages, the date/time
' round trip of the developer test screen, the change log of the records, and the users' roles in units.
Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>The job agent's state: whether it runs, and since when.</summary>
<DataContract>
Public Class AgentState
    <DataMember> Public Property AgentStateId As Integer
    <DataMember> Public Property IsRunning As Boolean
    <DataMember> Public Property ChangedOn As Date
End Class

''' <summary>Three date values as the test screen sent them.</summary>
<DataContract>
Public Class DateTimeTrial
    <DataMember> Public Property DateTimeTrialId As Integer
    <DataMember> Public Property DateOnly As Date
    <DataMember> Public Property DateAndTime As Date
    <DataMember> Public Property DateAndTimeOff As Date
End Class

''' <summary>A record's name in one language: the record is a value of the lookup type that TranslationType names.</summary>
<DataContract>
Public Class TranslatedName
    <DataMember> Public Property TranslatedNameId As Integer
    <DataMember> Public Property TranslationType As Integer
    <DataMember> Public Property LanguageId As Integer
    <DataMember> Public Property RecordId As Integer
    <DataMember> Public Property TranslationText As String
End Class

''' <summary>A change of a record (its table and key): the record as saved or deleted, by whom and when.</summary>
<DataContract>
Public Class LogEntry
    <DataMember> Public Property LogEntryId As Integer
    <DataMember> Public Property TableName As String
    <DataMember> Public Property RecordId As Integer
    <DataMember> Public Property RecordXML As String
    <DataMember> Public Property ModifiedAt As Date
    <DataMember> Public Property ModifiedByName As String
End Class

Partial Public Class Service

    ''' <summary>The changes of a record, newest first; TableName is the ListType of its list (DetailsBarCtl's ListName).</summary>
    Public Function LogList(TableName As String, RefId As Integer) As List(Of Common.Log) Implements ISCOBALService.LogList
        Dim lt As Common.ListType
        If Not [Enum].TryParse(TableName, lt) Then Return New List(Of Common.Log)
        Dim tbl = Store.TableName(ListClass(lt, Nothing))
        Return Store.List(Of LogEntry)(Function(x) x.TableName = tbl AndAlso x.RecordId = RefId).OrderByDescending(Function(x) x.LogEntryId).Select(Function(x) Copy(Of Common.Log)(x)).ToList()
    End Function

    ''' <summary>The type and language of the list each user last read, which the rows of its save belong to.</summary>
    Private Shared ReadOnly _TranslationScope As New ConcurrentDictionary(Of Integer, Integer())

    ''' <summary>Every value of the lookup type TranslationType names, with its stored name in the language.</summary>
    Public Function TranslationList(TranslationType As Integer, Language As Integer) As BindingList(Of Utility.Translation) Implements ISCOBALService.TranslationList
        _TranslationScope(CallerUserId()) = {TranslationType, Language}
        Dim names = Store.List(Of TranslatedName)(Function(x) x.TranslationType = TranslationType AndAlso x.LanguageId = Language)
        Return New BindingList(Of Utility.Translation)(LookupValues(TranslationType, False).Select(Function(v) New Utility.Translation With {
            .RecordId = v.LookupId, .RecordName = v.LookupName,
            .TranslationText = names.Where(Function(n) n.RecordId = v.LookupId).Select(Function(n) n.TranslationText).FirstOrDefault()}).ToList())
    End Function

    ''' <summary>Stores the changed rows under the type and language of the user's last list.</summary>
    Public Sub TranslationSave(Lst As BindingList(Of Utility.Translation), UserId As Integer) Implements ISCOBALService.TranslationSave
        Dim scope As Integer() = Nothing
        If Not _TranslationScope.TryGetValue(UserId, scope) Then Throw New FaultException("List the translations before saving them")
        For Each t In Lst.Where(Function(x) x.HasChanged)
            Dim n = If(Store.List(Of TranslatedName)(Function(x) x.TranslationType = scope(0) AndAlso x.LanguageId = scope(1) AndAlso x.RecordId = t.RecordId).FirstOrDefault(),
                       New TranslatedName With {.TranslationType = scope(0), .LanguageId = scope(1), .RecordId = t.RecordId})
            n.TranslationText = t.TranslationText
            Store.Save(n)
        Next
    End Sub

    Private Shared Function Agent() As AgentState
        Return If(Store.List(Of AgentState)().FirstOrDefault(), New AgentState)
    End Function

    ''' <summary>Starts or stops the agent; "Done", or why nothing changed. A restart always starts it anew.</summary>
    Private Shared Function SetAgent(Running As Boolean, Optional Restart As Boolean = False) As String
        Dim a = Agent()
        If a.IsRunning = Running AndAlso Not Restart Then Return "The agent service is already " & If(Running, "running.", "stopped.")
        a.IsRunning = Running
        a.ChangedOn = Now
        Store.Save(a)
        Return "Done"
    End Function

    Public Function LORSAZOAgentStart() As String Implements ISCOBALService.LORSAZOAgentStart
        Return SetAgent(True)
    End Function

    Public Function LORSAZOAgentStop() As String Implements ISCOBALService.LORSAZOAgentStop
        Return SetAgent(False)
    End Function

    Public Function LORSAZOAgentReStart() As String Implements ISCOBALService.LORSAZOAgentReStart
        Return SetAgent(True, True)
    End Function

    ''' <summary>Running (since when) or stopped, with the number of enabled jobs it runs.</summary>
    Public Function LORSAZOAgentStatus() As String Implements ISCOBALService.LORSAZOAgentStatus
        Dim a = Agent()
        Dim jobs = Store.List(Of Utility.Job)(Function(j) j.IsEnabled).Count
        Return If(a.IsRunning, "Running since " & a.ChangedOn.ToString("yyyy-MM-dd HH:mm"), "Stopped") & ", " & jobs & " enabled job(s)"
    End Function

    ''' <summary>Stores the three values, reads them back and returns them as stored.</summary>
    Public Function SaveDateTime(DateOnly As Date, DateAndTime As Date, DateAndTimeOff As Date) As String Implements ISCOBALService.SaveDateTime
        Dim id = Store.Save(New DateTimeTrial With {.DateOnly = DateOnly, .DateAndTime = DateAndTime, .DateAndTimeOff = DateAndTimeOff})
        Dim t = Store.List(Of DateTimeTrial)(Function(x) x.DateTimeTrialId = id).First()
        Return String.Join(" | ", {t.DateOnly, t.DateAndTime, t.DateAndTimeOff}.Select(Function(d) d.ToString("yyyy-MM-dd HH:mm:ss")))
    End Function

    ''' <summary>The user, role and unit whose assignments each user last read: the rows of its save replace them.</summary>
    Private Shared ReadOnly _UserRoleOUScope As New ConcurrentDictionary(Of Integer, Integer())

    ''' <summary>Whether the assignment joins the user, role and unit; -1 stands for any, so UserRoleOUCtl's -2 (not saved yet) fits none.</summary>
    Private Shared Function Fits(x As Common.UserRoleOU, ids As Integer()) As Boolean
        Return (ids(0) = -1 OrElse x.UserId = ids(0)) AndAlso (ids(1) = -1 OrElse x.RoleId = ids(1)) AndAlso (ids(2) = -1 OrElse x.OUId = ids(2))
    End Function

    Public Function UserRoleOUList(UserId As Integer, RoleId As Integer, OUId As Integer) As BindingList(Of Common.UserRoleOU) Implements ISCOBALService.UserRoleOUList
        Dim ids = {UserId, RoleId, OUId}
        _UserRoleOUScope(CallerUserId()) = ids
        Return New BindingList(Of Common.UserRoleOU)(Store.List(Of Common.UserRoleOU)(Function(x) Fits(x, ids)))
    End Function

    ''' <summary>
    ''' Replaces the assignments the caller last read (or, unread, those joining the same user, role and unit as a row);
    ''' rows marked deleted are left out.
    ''' </summary>
    Public Sub UserRoleOUSave(Lst As BindingList(Of Common.UserRoleOU), UserId As Integer) Implements ISCOBALService.UserRoleOUSave
        Dim scope As Integer() = Nothing
        Dim read = _UserRoleOUScope.TryRemove(CallerUserId(), scope)
        For Each s In Store.Records(GetType(Common.UserRoleOU))
            Dim x = CType(s.Rec, Common.UserRoleOU)
            If If(read, Fits(x, scope), Lst.Any(Function(r) r.UserId = x.UserId AndAlso r.RoleId = x.RoleId AndAlso r.OUId = x.OUId)) Then Store.Delete(GetType(Common.UserRoleOU), s.Key)
        Next
        For Each row In Lst.Where(Function(r) Not r.IsDeleted)
            Store.Save(row)
        Next
    End Sub

End Class
