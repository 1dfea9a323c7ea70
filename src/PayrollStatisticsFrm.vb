' Groups the payroll list in lstPayroll by StatusId, counts each status, and shows those counts in
' LorsazoWidget1 as a bar-type Pareto chart. lstPayroll has to be set before the form loads.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR


Public Class PayrollStatisticsFrm

    Public lstPayroll As List(Of Model.HR.Payroll)
    Private Sub PayrollStatisticsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim DashItem As New DashboardItem
            DashItem.ItemName = "By Status"
            DashItem.PaletteName = "Default"
            DashItem.ShowLegend = True
            DashItem.WidgetTypeId = WidgetType.ParetoWidget
            DashItem.ChartTypeId = ChartType.Bar
            ' These member names match the StatusId and Count properties projected below.
            DashItem.Widget = New DashboardWidget With {.ArgumentDataMember = "StatusId", .ValueDataMembers = "Count"}

            LorsazoWidget1.DashItem = DashItem
            ' For example, statuses 1, 1, 2 give {StatusId=1, Count=2} and {StatusId=2, Count=1}.
            Dim lstSource = (From p In lstPayroll Group By p.StatusId Into Group _
                               Select StatusId, _
               Count = Group.Count).ToList
            LorsazoWidget1.Datasource = lstSource
            LorsazoWidget1.LoadControl()

        Catch ex As Exception
            ' Any failure here, including lstPayroll being Nothing, goes to SMessage instead of
            ' being thrown.
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
