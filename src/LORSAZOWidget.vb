' Shows data that the caller has already loaded into Datasource, so it runs no query of its own.
' LoadControl clears and disposes the previous controls, builds a chart, a Pareto chart or a
' read-only grid for the widget type, and then binds. Chart and grid bind Datasource as it is. A
' Pareto widget gets an extra Cumulative line series and binds the derived table from ParetoTable.
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports LORSAZO.Model.Common


Public Class LORSAZOWidget

    Private _DashItem As DashboardItem
    Public Property DashItem As DashboardItem
        Get
            Return _DashItem
        End Get
        Set(ByVal value As DashboardItem)
            _DashItem = value
        End Set
    End Property

    ''' <summary>
    ''' Datasource is used to hold the recently loaded data table. It will be used when rebinding the current chart
    ''' on property change without querying the database
    ''' </summary>
    Public Datasource As Object

#Region "Controls"
    Dim myChart As ChartControl
    Private ReadOnly Property Chart As ChartControl
        Get
            Return myChart
        End Get
    End Property

    Dim myGrid As GridControl
    Private ReadOnly Property Grid As GridControl
        Get
            Return myGrid
        End Get
    End Property
#End Region

#Region "Form Control Methods"

    Public Sub LoadControl()
        Try
            Controls.Clear()
            If myChart IsNot Nothing Then myChart.Dispose()
            If myGrid IsNot Nothing Then myGrid.Dispose()

            ' Any widget type other than Chart, Pareto or Grid leaves the panel empty.
            Select Case DashItem.WidgetTypeId
                ' Pareto shares chart creation with Chart; LoadChart adds the extra series.
                Case WidgetType.Chart, WidgetType.ParetoWidget
                    LoadChart()
                Case WidgetType.Grid
                    LoadGrid()

            End Select
            ' Binding runs inside the same Try, so bind errors also go to SMessage.
            BindData()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindData()
        Select Case DashItem.WidgetTypeId
            Case WidgetType.Chart
                ' The stored object is rebound directly, which is what lets a property change
                ' redraw without a new query.
                myChart.DataSource = Datasource
            Case WidgetType.ParetoWidget
                myChart.DataSource = ParetoTable()
            Case WidgetType.Grid
                myGrid.DataSource = Datasource
        End Select
    End Sub

    Private Sub LoadChart()
        myChart = NewWidgetChart(Me, DashItem)
        If DashItem.WidgetTypeId = WidgetType.ParetoWidget Then
            ' This line reads the Cumulative column that ParetoTable creates and uses the same
            ' argument member as the bars.
            Dim cumulative As New Series("Cumulative", ViewType.Line)
            cumulative.ArgumentDataMember = DashItem.Widget.ArgumentDataMember
            cumulative.ValueDataMembers.Add("Cumulative")
            myChart.Series.Add(cumulative)
        End If
        SetControlProperties()
    End Sub

    ''' <summary>
    ''' The Pareto rows: the source's rows (a table or a list) by their first value member, largest first, each with the
    ''' running total of the values (Cumulative), which the chart draws as a line over the bars.
    ''' </summary>
    Private Function ParetoTable() As DataTable
        ' Only the first comma-separated value member is used, so "Sales, Cost" gives "Sales". A
        ' null list is treated as an empty string.
        Dim arg = DashItem.Widget.ArgumentDataMember, val = If(DashItem.Widget.ValueDataMembers, "").Split(","c)(0).Trim()
        Dim dt As New DataTable
        dt.Columns.Add(arg, GetType(String))
        dt.Columns.Add(val, GetType(Decimal))
        dt.Columns.Add("Cumulative", GetType(Decimal))
        Dim rows As New List(Of KeyValuePair(Of String, Decimal))
        ' A DataTable is read through its rows. Any other enumerable, such as a list of objects,
        ' is read as is. Anything else gives Nothing, and the empty array below then yields a
        ' table with just the three columns.
        Dim items As IEnumerable = If(TypeOf Datasource Is DataTable, CType(Datasource, DataTable).Rows, TryCast(Datasource, IEnumerable))
        For Each r In If(items, New Object() {})
            ' Reads a field by name: from a DataRow it reads the column, and from any other item
            ' it reads the public property of that name through reflection.
            Dim member = Function(Name As String) If(TypeOf r Is DataRow, CType(r, DataRow)(Name), r.GetType().GetProperty(Name).GetValue(r))
            rows.Add(New KeyValuePair(Of String, Decimal)(Convert.ToString(member(arg)), Convert.ToDecimal(member(val))))
        Next
        Dim total As Decimal = 0
        ' Sorting descending and then accumulating gives the running total, so values 5, 20, 10
        ' become rows 20/20, 10/30, 5/35. Equal values keep their source order, because the sort
        ' is stable.
        For Each r In rows.OrderByDescending(Function(x) x.Value)
            total += r.Value
            dt.Rows.Add(r.Key, r.Value, total)
        Next
        Return dt
    End Function

    Private Sub LoadGrid()
        myGrid = New DevExpress.XtraGrid.GridControl()
        myGrid.Dock = DockStyle.Fill
        Controls.Add(myGrid)
        Dim view = TryCast(myGrid.DefaultView, Views.Grid.GridView)

        view.OptionsBehavior.Editable = False
        view.OptionsView.ShowGroupPanel = False
        view.OptionsFind.AlwaysVisible = False

    End Sub


    Private Sub SetControlProperties()
        ' Called only from LoadChart, so myChart has already been created.
        myChart.PaletteName = DashItem.PaletteName
        If DashItem.ShowLegend Then
            myChart.Legend.Visibility = DefaultBoolean.True
        Else
            myChart.Legend.Visibility = DefaultBoolean.False
        End If
    End Sub
#End Region

End Class
