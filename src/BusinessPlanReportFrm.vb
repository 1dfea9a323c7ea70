' Fetches a planned-versus-actual comparison of sales, cost and profit for the current company
' over a month range from the WCF service, and shows it as a tree whose rows nest by
' DimensionValueId and ParentId. On load the form sets a default range and formats and colours the
' columns. The refresh button fetches and binds the data, and the other buttons export, expand or
' collapse the tree. While highlighting is on, percentage cells beyond the track bar threshold in
' either direction are drawn bold red.
Imports DevExpress.XtraTreeList

Public Class BusinessPlanReportFrm

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub
    Private Sub BindData()
        Try
            trvData.InitiateTreeList()
            Dim Data As List(Of Model.Finance.BusinessPlanItemCompare)
            ' The Using block disposes the service client as soon as the call returns, before the
            ' tree is bound.
            Using Client As New WCFReference.WCFServiceProvider
                Data = Client.channel.BusinessPlanItemCompare(CurrentUser.CurrentCompany.CompanyId, dtpFromMonth.DateTime, dtpToMonth.DateTime)
            End Using
            ' The key and parent field names let the tree nest each item under the item whose
            ' DimensionValueId equals its ParentId.
            With trvData
                .KeyFieldName = "DimensionValueId"
                .ParentFieldName = "ParentId"
                .DataSource = Data
            End With
            trvData.ExpandAll()
        Catch ex As Exception
            ' A failed fetch or bind is shown to the user instead of being raised.
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        ' The file name carries the displayed text of both month editors.
        trvData.ExportToExcel($"Business Plan Compare {dtpFromMonth.Text}-{dtpToMonth.Text}")
    End Sub

    Private Sub btnExpand_Click(sender As System.Object, e As System.EventArgs) Handles btnExpand.Click
        trvData.ExpandAll()
    End Sub

    Private Sub btnCollapse_Click(sender As System.Object, e As System.EventArgs) Handles btnCollapse.Click
        trvData.CollapseAll()
    End Sub

    Private Sub BusinessPlanReportFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The default range runs from the first of January to the first of the current month, so
        ' in month 7 it covers months 1 to 7.
        dtpFromMonth.DateTime = New DateTime(Today.Year, 1, 1)
        dtpToMonth.DateTime = New DateTime(Today.Year, Today.Month, 1)
        colPlannedSales.FormatAsDecimal(False, True, -1)
        colActualSales.FormatAsDecimal(False, True, -1)
        colSalesDiff.FormatAsDecimal(False, True, -1)
        colSalesPerc.FormatAsPercentage()

        colPlannedCost.FormatAsDecimal(False, True, -1)
        colActualCost.FormatAsDecimal(False, True, -1)
        colCostDiff.FormatAsDecimal(False, True, -1)
        colCostPerc.FormatAsPercentage()

        colPlannedProfit.FormatAsDecimal(False, True, -1)
        colActualProfit.FormatAsDecimal(False, True, -1)
        colProfitDiff.FormatAsDecimal(False, True, -1)
        colProfitPerc.FormatAsPercentage()

        colDimensionValueName.SetColor(Model.Common.ThemeColorType.PartNos)
        colSalesDiff.setcolor(Model.Common.ThemeColorType.Sales)
        colSalesPerc.setcolor(Model.Common.ThemeColorType.Sales)
        colActualSales.setcolor(Model.Common.ThemeColorType.Sales)
        colPlannedSales.setcolor(Model.Common.ThemeColorType.Sales)
        colCostDiff.setcolor(Model.Common.ThemeColorType.Cost)
        colCostPerc.setcolor(Model.Common.ThemeColorType.Cost)
        colActualCost.setcolor(Model.Common.ThemeColorType.Cost)
        colPlannedCost.setcolor(Model.Common.ThemeColorType.Cost)
        colProfitDiff.setcolor(Model.Common.ThemeColorType.Profit)
        colProfitPerc.setcolor(Model.Common.ThemeColorType.Profit)
        colActualProfit.setcolor(Model.Common.ThemeColorType.Profit)
        colPlannedProfit.setcolor(Model.Common.ThemeColorType.Profit)
        trvData.Appearance.FocusedRow.setcolor(Model.Common.ThemeColorType.CurrentRow)
    End Sub

    Private Sub chkHighlight_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkHighlight.CheckedChanged
        ' The track bar is only visible while highlighting is on, and it is only read while
        ' highlighting is on.
        trkHighlight.Visible = chkHighlight.Checked
    End Sub

    Private Sub trvData_NodeCellStyle(sender As Object, e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs) Handles trvData.NodeCellStyle
        If Not chkHighlight.Checked Then Exit Sub
        Dim PercValue As Decimal = 0
        ' Columns other than the three percentage columns keep PercValue at 0, so they are
        ' highlighted only when the track bar value is negative.
        Select Case e.Column.Name
            Case colSalesPerc.Name
                PercValue = e.Node.GetValue("SalesPerc")
            Case colCostPerc.Name
                PercValue = e.Node.GetValue("CostPerc")
            Case colProfitPerc.Name
                PercValue = e.Node.GetValue("ProfitPerc")
        End Select
        ' The track bar value is divided by 100 to become a fraction. At 15 the threshold is 0.15,
        ' so 0.2 and -0.2 are highlighted but 0.1 is not.
        If PercValue > trkHighlight.Value / 100 OrElse PercValue < -(trkHighlight.Value / 100) Then
            e.Appearance.ForeColor = Color.Red
            e.Appearance.FontStyleDelta = FontStyle.Bold
        End If

    End Sub
End Class
