Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.Widget
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' Dashboard widgets built from the server's seeded widgets: the pivot and the chart over their queries.
''' </summary>
<Collection("Server")>
Public Class WidgetTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' A new dashboard of the current year, with the widget added through its widget selector; gives the dashboard and the widget's control.
    ''' </summary>
    Private Shared Function AddWidget(WidgetId As Integer, ByRef frm As DashboardFrm) As Object
        ' The dashboard spans 1 January to 31 December of this year, the same range that
        ' ServerRows passes to the server, so the widget and the expected rows cover the same
        ' period.
        frm = New DashboardFrm With {.DashboardId = -1, .obj = New Dashboard With {.DashboardName = "Widgets", .RowsCount = 6, .ColumnsCount = 6,
            .ItemSpacing = 5, .UserId = PublicMdl.CurrentUser.UserId, .PeriodId = 4, .FromDate = New Date(Today.Year, 1, 1), .ToDate = New Date(Today.Year, 12, 31)}}
        frm.Show()
        ' The watcher has to be set up before the click, because its handler is what picks the
        ' widget's row in the selector and presses OK.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim sel = CType(f, WidgetSelectorFrm)
                                                          sel.grdvWidgets.SelectRow(Ui.FocusRow(sel.grdvWidgets, "WidgetId", WidgetId))
                                                          sel.btnOK.PerformClick()
                                                      End Sub}
            frm.btnAddWidget.PerformClick()
        End Using
        ' A new dashboard holds only the widget just added, so Single yields that widget's inner
        ' control.
        Return frm.wdView.Documents.Cast(Of Document)().Select(Function(d) CType(d.Control, IWidget).WidgetControl).Single()
    End Function

    ''' <summary>
    ''' Runs the widget's query on the server for the current company, user and year, giving the
    ''' rows that the widget's display is checked against.
    ''' </summary>
    Private Shared Function ServerRows(WidgetId As Integer) As DataRow()
        Using s As New WCFServiceProvider
            Return s.channel.DashboardWidgetExecute(WidgetId, PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId,
                New Date(Today.Year, 1, 1), New Date(Today.Year, 12, 31)).Select()
        End Using
    End Function

    <Fact>
    Public Sub PivotWidget_SumsTheValuesOfItsQueryByCategoryAndMonth()
        Dim y As Integer = Today.Year
        Using s As New WCFServiceProvider
            Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' Two fresh categories are created; the id returned by each save becomes the
            ' CategoryId of the assets below.
            Dim vehicles = s.channel.FACategorySave(New FACategory With {.CategoryId = -1, .CompanyId = company, .CategoryName = "Vehicles", .IsActive = True}, PublicMdl.CurrentUser.UserId)
            Dim furniture = s.channel.FACategorySave(New FACategory With {.CategoryId = -1, .CompanyId = company, .CategoryName = "Furniture", .IsActive = True}, PublicMdl.CurrentUser.UserId)
            ' Vehicles get two January assets and one March asset, and furniture gets one March
            ' asset, so the months y-01 and y-03 both have data.
            For Each i In {New FAItem With {.CategoryId = vehicles, .PurchaseDate = New Date(y, 1, 5), .DeprcStartValue = 1234567.89D},
                           New FAItem With {.CategoryId = vehicles, .PurchaseDate = New Date(y, 1, 20), .DeprcStartValue = 4500D},
                           New FAItem With {.CategoryId = vehicles, .PurchaseDate = New Date(y, 3, 2), .DeprcStartValue = 6000D},
                           New FAItem With {.CategoryId = furniture, .PurchaseDate = New Date(y, 3, 9), .DeprcStartValue = 750D}}
                ' Each asset is saved with ItemId -1 and shares the same company and name; only
                ' its category, date and value differ.
                i.ItemId = -1
                i.CompanyId = company
                i.ItemName = "Widget asset"
                s.channel.FAItemSave(i, PublicMdl.CurrentUser.UserId)
            Next
        End Using
        Dim frm As DashboardFrm = Nothing
        Dim grid = CType(AddWidget(6, frm), PivotGridControl).Controls.OfType(Of DataGridView)().Single()
        Dim rows = ServerRows(6)
        Dim sum = Function(category As String, month As String) rows.Where(Function(r) (category Is Nothing OrElse CStr(r("Category")) = category) AndAlso
                                                                              (month Is Nothing OrElse CStr(r("Month")) = month)).Sum(Function(r) CDec(r("AssetValue")))
        ' NumberStyles.Any lets a formatted cell with thousands separators or a currency sign
        ' parse back to a decimal.
        Dim shown = Function(row As Integer, col As Integer) Decimal.Parse(CStr(grid.Rows(row).Cells(col).FormattedValue), Globalization.NumberStyles.Any)
        ' Column 0 holds the category and the last column the row total, so the month headers are
        ' columns 1 to ColumnCount-2.
        Dim months = Enumerable.Range(1, grid.ColumnCount - 2).Select(Function(c) grid.Columns(c).HeaderText).ToList()
        Assert.Equal(rows.Select(Function(r) CStr(r("Month"))).Distinct().OrderBy(Function(m) m), months)
        Assert.Contains(y & "-03", months)
        ' The last grid row is the grand total, so the category rows are 0 to RowCount-2.
        Dim categories = Enumerable.Range(0, grid.RowCount - 1).Select(Function(r) CStr(grid.Rows(r).Cells(0).Value)).ToList()
        Assert.Equal(rows.Select(Function(r) CStr(r("Category"))).Distinct().OrderBy(Function(c) c), categories)
        For r = 0 To categories.Count - 1
            For c = 0 To months.Count - 1
                ' Only cells whose server sum is non-zero are compared, and column c+1 skips the
                ' category column.
                If sum(categories(r), months(c)) <> 0 Then Assert.Equal(sum(categories(r), months(c)), shown(r, c + 1))
            Next
            ' The last column must equal the category's total over all months, which sum gets when
            ' month is Nothing.
            Assert.Equal(sum(categories(r), Nothing), shown(r, grid.ColumnCount - 1))
        Next
        ' Vehicles in January are 1234567.89 + 4500 = 1239067.89, the two January assets saved
        ' above.
        Assert.Equal(1239067.89D, shown(categories.IndexOf("Vehicles"), months.IndexOf(y & "-01") + 1))
        ' The bottom-right cell is the grand total, the sum over every server row.
        Assert.Equal(sum(Nothing, Nothing), shown(grid.RowCount - 1, grid.ColumnCount - 1))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ChartWidget_DrawsASeriesWhosePointsAreTheRowsOfItsQuery()
        Dim y As Integer = Today.Year
        Using s As New WCFServiceProvider
            ' Two rates for currency 1, in April and May, make sure the query returns rows; 0.31
            ' is looked for among the points below.
            For Each r In {New KeyValuePair(Of Date, Decimal)(New Date(y, 4, 1), 0.31D), New KeyValuePair(Of Date, Decimal)(New Date(y, 5, 1), 0.29D)}
                s.channel.ExchangeSave(New Exchange With {.ExchangeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                    .CurrencyId = 1, .ExchDate = r.Key, .ExchRate = r.Value}, PublicMdl.CurrentUser.UserId)
            Next
        End Using
        Dim frm As DashboardFrm = Nothing
        Dim chart = CType(AddWidget(1, frm), ChartControl)
        ' The chart's plotted series are read from its non-public "plotted" field; each entry has
        ' public fields Name, Labels and Values.
        Dim plotted = CType(GetType(ChartControl).GetField("plotted", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(chart), IList).Cast(Of Object)().ToList()
        Dim field = Function(p As Object, name As String) p.GetType().GetField(name).GetValue(p)
        ' Each label is paired with the value at the same index, giving one "series|label|value"
        ' string per point.
        Dim points = plotted.SelectMany(Function(p) CType(field(p, "Labels"), List(Of String)).Zip(CType(field(p, "Values"), List(Of Double)),
                                                   Function(l, v) String.Join("|", field(p, "Name"), l, v))).ToList()
        ' The expected points use the same "currency|date|rate" format, with the rate as Double so
        ' it formats like the plotted values.
        Dim expected = ServerRows(1).Select(Function(r) String.Join("|", r("Currency"), r("ExchDate"), CDbl(r("ExchRate")))).ToList()
        ' Both lists are sorted first, so the order in which the chart plots points does not
        ' matter.
        Assert.Equal(expected.OrderBy(Function(p) p), points.OrderBy(Function(p) p))
        Assert.Contains(points, Function(p) p.EndsWith("|0.31"))
        ' The bitmap is at least 200 by 150, so drawing runs even when the chart has no size yet;
        ' the test fails if drawing throws.
        Using bmp As New Bitmap(Math.Max(chart.Width, 200), Math.Max(chart.Height, 150))
            chart.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        End Using
        frm.Close()
    End Sub

End Class
