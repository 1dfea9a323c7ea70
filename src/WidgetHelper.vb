Imports DevExpress.XtraCharts
Imports LORSAZO.Model.Common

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

    ''' <summary>
    ''' Puts the chart of a widget on the control: its series from the widget's data members, drawn as its ChartTypeId
    ''' (ChartType.Bar = 1, then Line, Area, Pie), one series per SeriesDataMember value when that is set.
    ''' </summary>
    Public Function NewWidgetChart(Owner As Control, DashItem As DashboardItem) As ChartControl
        Dim chart As New ChartControl With {.Dock = DockStyle.Fill}
        Dim view As ViewType = CType(Math.Max(0, DashItem.ChartTypeId - ChartType.Bar), ViewType)
        Dim values() As String = If(DashItem.Widget.ValueDataMembers, "").Split(","c)
        If String.IsNullOrEmpty(DashItem.Widget.SeriesDataMember) Then
            For Each v As String In values
                Dim s As New Series(v.Trim, view)
                s.ArgumentDataMember = DashItem.Widget.ArgumentDataMember
                s.ValueDataMembers.Add(v.Trim)
                chart.Series.Add(s)
            Next
        Else
            chart.SeriesTemplate.ChangeView(view)
            chart.SeriesTemplate.ArgumentDataMember = DashItem.Widget.ArgumentDataMember
            chart.SeriesTemplate.ValueDataMembers.Add(values(0).Trim)
            chart.SeriesDataMember = DashItem.Widget.SeriesDataMember
        End If
        Owner.Controls.Add(chart)
        Return chart
    End Function
End Module
