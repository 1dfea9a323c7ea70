' A form that shows employee costing per OU for one chosen month in a pivot grid. On load it sets
' up the month picker and fills the OU tree from the service. Refresh sends the company, the
' checked OU ids and the picked year and month to the service, then binds the returned employees
' to the pivot grid, which Export writes to Excel. Service and export errors are shown in a
' message rather than raised.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Public Class OUCostingFrm
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        ControlsExtensions.SetRTL(Me)

        SplitContainerControl1.SetRTL()
        SplitContainerControl1.Panel1.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        lblMonth.SetRes("Month", ":")
        btnExport.SetRes("ExportToExcel", "")


        btnRefresh.SetRes("Refresh", "")
        chkAll.SetRes("AllOUs", "")
        btnExport.SetRes("Export", "")
        btnRefresh.SetRes("Refresh", "")
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim lst As List(Of Employee)
            Using wcf As New WCFReference.WCFServiceProvider
                ' The tree is keyed on OUId in BindOUs, so this collects the checked units' ids;
                ' only the picker's year and month are sent, never its day.
                lst = wcf.channel.OUCosting(CurrentUser.CurrentCompany.CompanyId, trvOU.GetCheckIds("OUId"), dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)

            End Using
            ' Runs only if the service call succeeded, so a failed refresh leaves the previous
            ' data in the grid.
            PivotGridControl1.DataSource = lst

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub OUCostingFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpWKMonth.FormatAsPayrollMonth()
        ' Going back ten days means early in a month the picker starts on the previous month; on
        ' the 5th of March it shows February.
        dtpWKMonth.DateTime = Today.AddDays(-10)

        ' The tree must be filled here so Refresh has nodes to read checked ids from.
        BindOUs()


        colNetSalary.FormatAsDecimal(False, False, -1)


        ThemeColorsMdl.SetColor(trvOU.Appearance.FocusedCell, ThemeColorType.LightColor)
        ThemeColorsMdl.SetColor(PivotGridControl1.Appearance.GrandTotalCell, ThemeColorType.MainColor)


    End Sub
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then
            trvOU.CheckAll()
        Else
            trvOU.UncheckAll()
        End If
    End Sub

    Private Sub BindOUs()
        Try
            Dim lst As List(Of OU)
            Using wcf As New WCFReference.WCFServiceProvider
                lst = wcf.channel.OUList(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, False, False)
            End Using
            ' The key, parent and image fields are set before DataSource so binding builds the
            ' hierarchy from ParentId links.
            trvOU.ParentFieldName = "ParentId"
            trvOU.KeyFieldName = "OUId"
            trvOU.ImageIndexFieldName = "ImageIndex"
            trvOU.DataSource = lst
            trvOU.ExpandAll()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            PivotGridControl1.ExportToExcel("OU_Costing")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub PivotGridControl1_CustomFieldSort(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotGridCustomFieldSortEventArgs) Handles PivotGridControl1.CustomFieldSort
        If e.Field.FieldName = "OUName" Then
            ' OU names are ordered by their OUId, not alphabetically; with integer ids, 3 sorts
            ' before 12.
            Dim ouId1 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex1, "OUId")
            Dim ouId2 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex2, "OUId")
            e.Result = Collections.Comparer.Default.Compare(ouId1, ouId2)
            e.Handled = True
        End If

    End Sub

End Class
