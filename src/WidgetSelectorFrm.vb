' Fetches the dashboard widgets available to the current user's company from the WCF service when
' the form loads, shows them in a grid, and closes with OK or Cancel. GetSelectedWidgets then
' turns the selected grid rows into new dashboard items, so it only finds rows after the Load
' handler has filled the grid.
Imports LORSAZO.Model.Common
Public Class WidgetSelectorFrm

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub WidgetSelectorFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim widgets As List(Of LORSAZO.Model.Common.DashboardWidget)
        Using client As New WCFReference.WCFServiceProvider
            widgets = client.channel.DashboardWidgetList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, False)
        End Using
        grdWidgets.DataSource = widgets
        ' Groups are expanded so their widget rows are visible and can be selected.
        grdvWidgets.ExpandAllGroups()
    End Sub


    Public Function GetSelectedWidgets() As List(Of LORSAZO.Model.Common.DashboardItem)
        Dim result As New List(Of LORSAZO.Model.Common.DashboardItem)
        Dim widget As LORSAZO.Model.Common.DashboardWidget
        Dim dasboardItem As DashboardItem
        If grdvWidgets.GetSelectedRows.Length > 0 Then
            Dim SelectedRows As Integer() = grdvWidgets.GetSelectedRows
            For Each selectedRow As Integer In SelectedRows
                ' Group header rows carry no widget object, so only data rows become items.
                If grdvWidgets.IsGroupRow(selectedRow) = False Then
                    widget = DirectCast(grdvWidgets.GetRow(selectedRow), DashboardWidget)
                    ' Each item gets ItemId -1, a new GUID, and the widget's default widget and
                    ' chart types. The Widget reference is kept because NewWidgetChart reads its
                    ' data members.
                    dasboardItem = New DashboardItem With {.ItemId = -1, .WidgetId = widget.WidgetId,
                                                            .ItemName = widget.WidgetName, .ItemGUID = Guid.NewGuid.ToString,
                                                            .PaletteName = "Default", .ShowLegend = True, .WidgetTypeId = widget.DefaultWidgetTypeId,
                                                            .ChartTypeId = widget.DefaultChartTypeId, .Widget = widget}
                    result.Add(dasboardItem)
                End If
            Next
        End If
        Return result
    End Function

End Class
