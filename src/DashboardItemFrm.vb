Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win
Imports LORSAZO.Model.Common

''' <summary>
''' The settings of one dashboard widget: its caption and, by its type, the chart's type, palette and legend, the
''' gauge's scale, or the size and colours of the menu tiles. OK writes them into DashItem.
''' </summary>
Public Class DashboardItemFrm
    Public Property DashItem As DashboardItem
    ''' <summary>The widget's chart, if it has one: palette and legend show on it while the dialog is open.</summary>
    Public Property chart As ChartControl
    ''' <summary>Reads and writes DashItem.GaugeLayout.</summary>
    Private ReadOnly gauge As New GaugeControl

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblItemName.SetRes("Name", "")
        btnOK.SetRes("OK", "")
        btnCancel.SetRes("Cancel", "")
        Me.SetRes("WidgetSettings", "")
    End Sub

    Private Sub DashboardItemFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlChartType.Properties.Items.AddRange([Enum].GetNames(GetType(ViewType)))
        ddlPalette.Properties.Items.AddRange(New Object() {"Default", "Grayscale", "Nature Colors", "Pastel Kit"})
        txtItemName.Text = DashItem.ItemName
        ddlChartType.SelectedIndex = Math.Max(0, DashItem.ChartTypeId - ChartType.Bar)
        ddlPalette.EditValue = DashItem.PaletteName
        chkShowLegend.Checked = DashItem.ShowLegend
        If DashItem.GaugeLayout IsNot Nothing Then gauge.RestoreLayoutFromStream(New MemoryStream(DashItem.GaugeLayout))
        txtMinimum.Value = gauge.Minimum
        txtMaximum.Value = gauge.Maximum
        txtButtonWidth.Value = DashItem.ButtonWidth
        txtButtonHeight.Value = DashItem.ButtonHeight
        txtIconSize.Value = DashItem.IconSize
        clrIconBG.Color = Color.FromArgb(CInt(Val(DashItem.IconBG)))
        clrFormNameBG.Color = Color.FromArgb(CInt(Val(DashItem.FormNameBG)))
        ' Only the settings of the widget's own type show.
        grpChart.Visible = DashItem.WidgetTypeId = WidgetType.Chart
        grpGauge.Visible = IsGauge()
        grpMenu.Visible = {WidgetType.SmartMenu, WidgetType.Dashboard, WidgetType.Scheduler, WidgetType.Module, WidgetType.List}.Contains(DashItem.WidgetTypeId)
    End Sub

    Private Function IsGauge() As Boolean
        Return DashItem.WidgetTypeId = WidgetType.Gauge OrElse DashItem.WidgetTypeId = WidgetType.GaugeLinear OrElse DashItem.WidgetTypeId = WidgetType.ModernGauge
    End Function

    Private Sub PreviewChart(PaletteName As String, ShowLegend As Boolean)
        If chart Is Nothing Then Exit Sub
        chart.PaletteName = PaletteName
        chart.Legend.Visibility = If(ShowLegend, DefaultBoolean.True, DefaultBoolean.False)
    End Sub

    Private Sub ddlPalette_EditValueChanged(sender As Object, e As EventArgs) Handles ddlPalette.EditValueChanged, chkShowLegend.CheckedChanged
        PreviewChart(ddlPalette.Text, chkShowLegend.Checked)
    End Sub

    Private Sub DashboardItemFrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Without OK the chart goes back to the item's own palette and legend.
        If DialogResult <> DialogResult.OK Then PreviewChart(DashItem.PaletteName, DashItem.ShowLegend)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DashItem.ItemName = txtItemName.Text
        DashItem.ChartTypeId = ddlChartType.SelectedIndex + ChartType.Bar
        DashItem.PaletteName = ddlPalette.Text
        DashItem.ShowLegend = chkShowLegend.Checked
        If IsGauge() Then
            gauge.Minimum = txtMinimum.Value
            gauge.Maximum = txtMaximum.Value
            Dim m As New MemoryStream
            gauge.SaveLayoutToStream(m)
            DashItem.GaugeLayout = m.ToArray
        End If
        DashItem.ButtonWidth = CInt(txtButtonWidth.Value)
        DashItem.ButtonHeight = CInt(txtButtonHeight.Value)
        DashItem.IconSize = CInt(txtIconSize.Value)
        DashItem.IconBG = clrIconBG.Color.ToArgb.ToString
        DashItem.FormNameBG = clrFormNameBG.Color.ToArgb.ToString
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
