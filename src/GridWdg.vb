' Shows a widget's query result in the grid control it already holds. ControlLoad runs once to set
' the view up as read-only with no group panel. BindData then fetches the table for a date range,
' binds it and formats each column by its data type. ControlPropertiesChanged has nothing to apply
' for grids.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common

Public Class GridWdg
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
            Return grdControl
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad
        ' The view is initialised with -1 before the options below are set.
        InitiateGridView(grdvControl, -1)
        grdControl.Dock = DockStyle.Fill
        Dim view = TryCast(grdControl.DefaultView, GridView)

        view.OptionsBehavior.Editable = False
        view.OptionsView.ShowGroupPanel = False
        view.OptionsFind.AlwaysVisible = False
    End Sub

    Public Sub BindData(ByVal FromDate As Date, ByVal ToDate As Date) Implements IWidget.BindData
        Dim data As DataTable
        Try
            data = DashboardWidgetExecute(DashItem.Widget.WidgetId, FromDate, ToDate)
            grdControl.DataSource = data
            ' Columns are walked only after DataSource is set, because the view's columns come
            ' from the bound table. Dates get a date format, decimals get a decimal format plus
            ' the amount colour, and Int32 gets an integer format. Any other type keeps the
            ' default format.
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In grdvControl.Columns
                Select Case col.ColumnType
                    Case GetType(DateTime)
                        FormatAsDate(col)
                    Case GetType(Decimal)
                        FormatAsDecimal(col, False, True, -1)
                        SetColor(col, ThemeColorType.Amount)
                    Case GetType(Int32)
                        FormatAsInteger(col, False)
                End Select
            Next
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged

    End Sub
End Class
