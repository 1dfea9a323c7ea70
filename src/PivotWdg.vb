' Shows a widget's query result in a pivot grid. ControlLoad prepares the grid and maps the series
' member to the row area, the argument member to the column area and the value members to the data
' area. BindData fetches the table for a date range, binds it and fits the data column.
' ControlPropertiesChanged has nothing to apply.
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Common.WidgetType
Public Class PivotWdg
    Implements IWidget

    Private _DashItem As DashboardItem
    Public Property DashItem As DashboardItem Implements IWidget.DashItem
        Get
            Return _DashItem
        End Get
        Set(ByVal value As DashboardItem)
            _DashItem = value
        End Set
    End Property

    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Return myPivot
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad
        InitiatePivotGrid(myPivot, -1)
        FormatAsDecimal(colDataArea, False, False, -1)
        SetColor(myPivot.Appearance.GrandTotalCell, ThemeColorType.Amount)
        colRowArea.FieldName = DashItem.Widget.SeriesDataMember
        colColumnArea.FieldName = DashItem.Widget.ArgumentDataMember
        ' The whole ValueDataMembers string becomes a single field name, so it must name exactly
        ' one field.
        colDataArea.FieldName = DashItem.Widget.ValueDataMembers
    End Sub

    Public Sub BindData(ByVal FromDate As Date, ByVal ToDate As Date) Implements IWidget.BindData
        Try
            Dim data As DataTable = DashboardWidgetExecute(DashItem.Widget.WidgetId, FromDate, ToDate)

            myPivot.DataSource = data
            ' Fitting runs after binding, since the column widths depend on the loaded values.
            myPivot.BestFit(colDataArea)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged

    End Sub
End Class
