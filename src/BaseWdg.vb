' Builds either a chart or a read-only grid for a dashboard item, chosen by its widget type, then
' fills it with a table fetched for a date range. ControlLoad clears the hosted controls and
' disposes any previous chart or grid before building the new one, so it must run before BindData,
' which writes into whichever control the type selects. ControlPropertiesChanged applies the
' item's palette and legend settings to the chart, and LoadChart also calls it right after
' creating a chart. Errors during load and bind are reported through SMessage and are not
' rethrown.
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports LORSAZO.Model.Common


Public Class BaseWdg
    Implements IWidget


#Region "Controls"
    Public Property myChart As ChartControl
    Public Property myGrid As GridControl
#End Region

    Private _DashItem As DashboardItem
    Public Property DashItem As DashboardItem Implements IWidget.DashItem
        Get
            Return _DashItem
        End Get
        Set(ByVal value As DashboardItem)
            _DashItem = value
        End Set
    End Property

#Region "Control Properties"

    ''' <summary>
    ''' Reads DashItem, so the item must be assigned first; for any type other than Chart or Grid
    ''' the widget has no control and this returns Nothing.
    ''' </summary>
    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Select Case DashItem.WidgetTypeId
                Case WidgetType.Chart
                    Return myChart
                Case WidgetType.Grid
                    Return myGrid
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

#End Region

#Region "Form Control Methods"

    Private Sub IWidget_ControlLoad() Implements IWidget.ControlLoad
        Try
            ' Clearing and disposing first keeps a reload from stacking a second control, and
            ' resetting the fields to Nothing lets ControlPropertiesChanged skip when no chart
            ' exists.
            Controls.Clear()
            If myChart IsNot Nothing Then myChart.Dispose() : myChart = Nothing
            If myGrid IsNot Nothing Then myGrid.Dispose() : myGrid = Nothing
            Select Case DashItem.WidgetTypeId
                Case WidgetType.Chart
                    LoadChart()
                Case WidgetType.Grid
                    LoadGrid()
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub IWidget_BindData(ByVal FromDate As Date, ByVal ToDate As Date) Implements IWidget.BindData
        Try
            ' A new query runs on every call, and the table goes straight to the control without
            ' being kept.
            Dim data As DataTable = DashboardWidgetExecute(DashItem.Widget.WidgetId, FromDate, ToDate)
            Select Case DashItem.WidgetTypeId
                Case WidgetType.Chart
                    ' Relies on ControlLoad having already created the control for this widget
                    ' type.
                    myChart.DataSource = data
                Case WidgetType.Grid
                    myGrid.DataSource = data
            End Select

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub LoadChart()
        myChart = NewWidgetChart(Me, DashItem)
        ' Palette and legend are applied as soon as the chart exists.
        ControlPropertiesChanged()
    End Sub

    Private Sub LoadGrid()
        myGrid = New DevExpress.XtraGrid.GridControl()
        myGrid.Dock = DockStyle.Fill
        Controls.Add(myGrid)
        Dim view = TryCast(myGrid.DefaultView, Views.Grid.GridView)

        ' The grid is display-only: no editing, no group panel and a hidden find panel.
        view.OptionsBehavior.Editable = False
        view.OptionsView.ShowGroupPanel = False
        view.OptionsFind.AlwaysVisible = False

    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged
        ' myChart is only set by LoadChart, so grid widgets and unloaded widgets return here.
        If myChart Is Nothing Then
            Exit Sub
        End If
        myChart.PaletteName = _DashItem.PaletteName
        If _DashItem.ShowLegend Then
            myChart.Legend.Visibility = DefaultBoolean.True
        Else
            myChart.Legend.Visibility = DefaultBoolean.False
        End If
    End Sub

#End Region

End Class
