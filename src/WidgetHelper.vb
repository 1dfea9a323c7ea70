Module WidgetHelper
    ''' <summary>
    ''' Company and user always come from the current session, not from the arguments. The client is
    ''' disposed after the table returns.
    ''' </summary>
    Public Function DashboardWidgetExecute(ByVal WidgetId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable
        Using client As New WCFReference.WCFServiceProvider
            Return client.channel.DashboardWidgetExecute(WidgetId, PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                                                   PublicMdl.CurrentUser.UserId, FromDate, ToDate)
        End Using
    End Function
End Module
