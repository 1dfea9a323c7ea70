' Part of the replacement for the LORSAZO application server (the real one can't be had here): the dashboards and
' the widgets' queries.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Text.RegularExpressions

''' <summary>The query of a dashboard widget, over the stored tables; it may use @FromDate, @ToDate, @CompanyId and @UserId.</summary>
<DataContract>
Public Class WidgetQuery
    <DataMember> Public Property WidgetId As Integer
    <DataMember> Public Property SQLStatement As String
End Class

Partial Public Class Service

    ''' <summary>Stores a dashboard and returns its id; the widgets closed on it (marked deleted) are dropped.</summary>
    Public Function DashboardSave(Obj As Common.Dashboard, UserId As Integer) As Integer Implements ISCOBALService.DashboardSave
        If Obj.Items IsNot Nothing Then Obj.Items.RemoveAll(Function(x) x.IsDeleted)
        Return CInt(XSave("DashboardSave", Obj, UserId))
    End Function

    ''' <summary>Runs the widget's stored query with the period (dates as stored, yyyy-MM-dd HH:mm:ss), company and user as parameters.</summary>
    Public Function DashboardWidgetExecute(WidgetId As Integer, CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date) As DataTable Implements ISCOBALService.DashboardWidgetExecute
        Dim q = Store.List(Of WidgetQuery)(Function(x) x.WidgetId = WidgetId).FirstOrDefault()
        If q Is Nothing OrElse String.IsNullOrWhiteSpace(q.SQLStatement) Then Throw New FaultException("The widget " & WidgetId & " has no query.")
        For Each t In ModelAssembly.GetTypes().Where(Function(x) IsRecordClass(x) AndAlso Regex.IsMatch(q.SQLStatement, "\b" & Store.TableName(x) & "\b", RegexOptions.IgnoreCase))
            Store.EnsureTable(t)
        Next
        Dim values As New Dictionary(Of String, Object) From {{"@FromDate", FromDate.ToString("yyyy-MM-dd HH:mm:ss")}, {"@ToDate", ToDate.ToString("yyyy-MM-dd HH:mm:ss")}, {"@CompanyId", CompanyId}, {"@UserId", UserId}}
        Dim args = values.Where(Function(v) q.SQLStatement.IndexOf(v.Key, StringComparison.OrdinalIgnoreCase) >= 0).SelectMany(Function(v) New Object() {v.Key, v.Value}).ToArray()
        Dim dt = Store.Query(q.SQLStatement, args)
        dt.TableName = "Widget" & WidgetId
        Return dt
    End Function

End Class
