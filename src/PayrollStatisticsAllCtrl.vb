' Fetches one month's payroll statistics for a company from a WCF service and shows the same list
' in four grids. Each grid gets a different localized label. LoadControl sets the grid titles and
' loads each grid, and BindData fills them.
Imports LORSAZO.Model.HR
Public Class PayrollStatisticsAllCtrl
    Private Sub LocalizeMe()
        grdContractType.Title = Res.GetRes("ContractType", "")
        grdOU.Title = Res.GetRes("OUs", "")
        grdProjects.Title = Res.GetRes("Projects", "")
        grdSponsored.Title = Res.GetRes("Sponsored", "")
    End Sub
    Public Sub BindData(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer)

        Dim l As List(Of LORSAZO.Model.HR.PayrollStatistics)
        Using Proxy As New WCFReference.WCFServiceProvider
            ' The proxy is disposed when the Using block ends, so the list is fetched before any
            ' grid is filled.
            l = Proxy.channel.PayrollStatistics(CompanyId, WKYear, WKMonth)
        End Using
        grdContractType.SetData(l, Res.GetRes("ContractType", ""))
        grdSponsored.SetData(l, Res.GetRes("Sponsored", ""))
        ' These labels use the singular "OU" and "Project" resources, while LocalizeMe uses the
        ' plural "OUs" and "Projects" for titles.
        grdOU.SetData(l, Res.GetRes("OU", ""))
        grdProjects.SetData(l, Res.GetRes("Project", ""))
    End Sub
    Public Sub LoadControl()
        LocalizeMe()
        grdContractType.LoadControl()
        grdOU.LoadControl()
        grdProjects.LoadControl()
        grdSponsored.LoadControl()

    End Sub

End Class
