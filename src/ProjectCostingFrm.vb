' Shows project costing for one company in a pivot grid. The user picks a payroll month and checks
' projects, optionally including contract salary. Refresh sends these to a WCF service and binds
' the returned records to the grid. Export writes the grid out to Excel. Project names are sorted
' by project id rather than by their text.
Imports DevExpress.XtraPivotGrid
Imports LORSAZO.Model.Common

Public Class ProjectCostingFrm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL()
        SplitContainerControl1.SetRTL()
        SplitContainerControl1.Panel1.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        lblMonth.SetRes("Month", ":")
        btnExport.SetRes("ExportToExcel", "")
        btnRefresh.SetRes("Refresh", "")
        chkProjects.SetRes("AllProjects", "")
        btnExport.SetRes("Export", "")
        btnRefresh.SetRes("Refresh", "")
        chkIncludeContractSalary.SetRes("IncludeContractSalary", "")
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim lst As List(Of Model.HR.PREmployeeJobRole)
            Using wcfR As New WCFReference.WCFServiceProvider
                ' Year and month are both read from the same picker value, so each request covers
                ' exactly one payroll month.
                lst = wcfR.channel.ProjectCosting(CurrentUser.CurrentCompany.CompanyId, lstProjects.GetCheckIds, CDate(dtpWKMonth.EditValue).Year, CDate(dtpWKMonth.EditValue).Month, chkIncludeContractSalary.Checked)
            End Using

            ' Assigning the new list replaces whatever results were shown before.
            PivotGridControl1.DataSource = lst
            colNetSalary.FormatAsDecimal(False, False, -1)
            With PivotGridControl1.Appearance.TotalCell
                .SetColor(ThemeColorType.Total)
            End With
        Catch ex As Exception
            ' Any service or binding error is reported here, and the grid keeps its earlier
            ' contents.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub ProjectCostingFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtpWKMonth.FormatAsPayrollMonth()
        ' Defaults to ten days back, so the month only changes after the tenth. For example, on 5
        ' March it gives 24 February, so February is preselected.
        dtpWKMonth.EditValue = Today.AddDays(-10)
        lstProjects.FillLookup(LookupTypeEnum.Projects, False, "", True, -1)

    End Sub

    Private Sub chkProjects_CheckedChanged(sender As Object, e As EventArgs) Handles chkProjects.CheckedChanged
        If chkProjects.Checked Then
            lstProjects.CheckAll()
        Else
            lstProjects.UnCheckAll()
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            PivotGridControl1.ExportToExcel("OU_Costing")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub PivotGridControl1_CustomFieldSort(sender As Object, e As PivotGridCustomFieldSortEventArgs) Handles PivotGridControl1.CustomFieldSort
        ' Project rows are ordered by their ProjectId using Comparer.Default. Every other field
        ' leaves Handled false and keeps the grid's default sort.
        If e.Field.FieldName = "ProjectName" Then
            Dim value1 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex1, "ProjectId")
            Dim value2 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex2, "ProjectId")
            e.Result = Comparer.Default.Compare(value1, value2)
            e.Handled = True
        End If
    End Sub
End Class
