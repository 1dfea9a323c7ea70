' Stand-in for DevExpress XtraCharts, XtraGauges and the chart range-control clients (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.StandIn
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' This enum has only four members here. The DevExpress ViewType has many more, such as Spline,
    ''' Point and Doughnut.
    ''' </summary>
    Public Enum ViewType
        Bar
        Line
        Area
        Pie
    End Enum

    Public Class DataMemberCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)
        Private ReadOnly owner As SeriesBase

        Friend Sub New(owner As SeriesBase)
            Me.owner = owner
        End Sub

        Public Sub AddRange(members As String())
            For Each m In members
                Add(m)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As String)
            MyBase.InsertItem(index, item)
            owner.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Changed()
        End Sub
    End Class

    ' Argument and value members of a series, and how it is drawn.
    Public Class SeriesBase
        Friend Chart As ChartControl
        Private _argument As String = ""
        Private _view As ViewType

        Public Sub New()
            ValueDataMembers = New DataMemberCollection(Me)
        End Sub

        Public ReadOnly Property ValueDataMembers As DataMemberCollection

        Public Property ArgumentDataMember As String
            Get
                Return _argument
            End Get
            Set(value As String)
                _argument = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' In this stub View is a Friend ViewType set only through ChangeView. In DevExpress, View
        ''' is a public property holding a view object that callers can cast and configure.
        ''' </summary>
        Friend ReadOnly Property View As ViewType
            Get
                Return _view
            End Get
        End Property

        Public Sub ChangeView(viewType As ViewType)
            _view = viewType
            Changed()
        End Sub

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.RefreshData()
        End Sub
    End Class

    Public Class Series
        Inherits SeriesBase
        Private _dataSource As Object

        Public Property Name As String = ""

        Public Sub New()
        End Sub

        Public Sub New(name As String, viewType As ViewType)
            Me.Name = name
            ChangeView(viewType)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Changed()
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)
        Private ReadOnly owner As ChartControl

        Friend Sub New(owner As ChartControl)
            Me.owner = owner
        End Sub

        Public Sub AddRange(series As Series())
            For Each s In series
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = owner
            MyBase.InsertItem(index, item)
            owner.RefreshData()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Chart = Nothing
            MyBase.RemoveItem(index)
            owner.RefreshData()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each s In Me
                s.Chart = Nothing
            Next
            MyBase.ClearItems()
            owner.RefreshData()
        End Sub
    End Class

    Public Class Legend
        Private ReadOnly owner As ChartControl
        Private _visibility As DefaultBoolean = DefaultBoolean.Default

        Friend Sub New(owner As ChartControl)
            Me.owner = owner
        End Sub

        Public Property Visibility As DefaultBoolean
            Get
                Return _visibility
            End Get
            Set(value As DefaultBoolean)
                _visibility = value
                owner.RefreshData()
            End Set
        End Property
    End Class

    ' Series built from the DataSource rows (argument and value members), drawn as bars, lines, areas or pies.
    Public Class ChartControl
        Inherits Control

        Private Class PlotSeries
            Public Name As String
            Public View As ViewType
            Public Labels As New List(Of String)
            Public Values As New List(Of Double)
        End Class

        Private ReadOnly plotted As New List(Of PlotSeries)
        Private _dataSource As Object
        Private _seriesMember As String = ""
        Private _palette As String = ""

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property SeriesTemplate As New SeriesBase()
        Public ReadOnly Property Legend As Legend

        Public Sub New()
            Series = New SeriesCollection(Me)
            Legend = New Legend(Me)
            SeriesTemplate.Chart = Me
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshData()
            End Set
        End Property

        ' The field whose values split the rows into one series each, drawn as SeriesTemplate.
        Public Property SeriesDataMember As String
            Get
                Return _seriesMember
            End Get
            Set(value As String)
                _seriesMember = If(value, "")
                RefreshData()
            End Set
        End Property

        Public Property PaletteName As String
            Get
                Return _palette
            End Get
            Set(value As String)
                _palette = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Sub RefreshData()
            plotted.Clear()
            Dim rows As New BoundRows(_dataSource)
            For Each s In Series
                Dim source = If(s.DataSource Is Nothing, rows, New BoundRows(s.DataSource))
                AddSeries(s.Name, s, source, Enumerable.Range(0, source.Rows.Count))
            Next
            If _seriesMember <> "" Then
                For Each g In Enumerable.Range(0, rows.Rows.Count).GroupBy(Function(i) If(rows.Value(i, _seriesMember), "").ToString())
                    AddSeries(g.Key, SeriesTemplate, rows, g)
                Next
            End If
            Invalidate()
        End Sub

        Private Sub AddSeries(name As String, template As SeriesBase, rows As BoundRows, indices As IEnumerable(Of Integer))
            If template.ValueDataMembers.Count = 0 Then Return
            Dim p As New PlotSeries With {.Name = name, .View = template.View}
            For Each i In indices
                Dim v = rows.Value(i, template.ValueDataMembers(0))
                If v Is Nothing OrElse Not TypeOf v Is IConvertible OrElse TypeOf v Is String Then Continue For
                Dim arg = rows.Value(i, template.ArgumentDataMember)
                p.Labels.Add(If(arg Is Nothing, "", If(TypeOf arg Is Date, CDate(arg).ToShortDateString(), arg.ToString())))
                p.Values.Add(Convert.ToDouble(v))
            Next
            plotted.Add(p)
        End Sub

        Private Function Colors() As Color()
            Dim n = _palette.ToLowerInvariant()
            ' The palette is chosen by looking for a word anywhere in the name, and any other name
            ' gives the last set of six colors. DevExpress instead looks up a named palette from
            ' its palette repository.
            If n.Contains("gray") OrElse n.Contains("grey") Then Return {Color.FromArgb(64, 64, 64), Color.Gray, Color.DarkGray, Color.Silver, Color.Gainsboro, Color.DimGray}
            If n.Contains("nature") OrElse n.Contains("green") Then Return {Color.FromArgb(85, 140, 60), Color.FromArgb(210, 160, 60), Color.FromArgb(120, 90, 50), Color.FromArgb(150, 190, 90), Color.FromArgb(70, 120, 140), Color.FromArgb(190, 110, 60)}
            If n.Contains("pastel") Then Return {Color.FromArgb(160, 200, 230), Color.FromArgb(250, 190, 160), Color.FromArgb(180, 220, 170), Color.FromArgb(230, 180, 220), Color.FromArgb(250, 230, 150), Color.FromArgb(190, 190, 230)}
            Return {Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89), Color.FromArgb(128, 100, 162), Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70)}
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim pal = Colors()
            Dim area = ClientRectangle
            area.Inflate(-8, -8)
            Dim pies = plotted.Where(Function(p) p.View = ViewType.Pie).ToList()
            Dim others = plotted.Where(Function(p) p.View <> ViewType.Pie).ToList()
            Dim legendItems As New List(Of KeyValuePair(Of String, Color))
            If pies.Count > 0 AndAlso others.Count = 0 Then
                For i = 0 To pies(0).Labels.Count - 1
                    legendItems.Add(New KeyValuePair(Of String, Color)(pies(0).Labels(i), pal(i Mod pal.Length)))
                Next
            Else
                For i = 0 To plotted.Count - 1
                    legendItems.Add(New KeyValuePair(Of String, Color)(plotted(i).Name, pal(i Mod pal.Length)))
                Next
            End If
            If Legend.Visibility <> DefaultBoolean.False AndAlso legendItems.Count > 0 Then
                Dim w = CInt(legendItems.Max(Function(l) g.MeasureString(l.Key, Font).Width)) + 24
                Dim y = area.Top
                Using b As New SolidBrush(ForeColor)
                    For Each l In legendItems
                        Using cb As New SolidBrush(l.Value)
                            g.FillRectangle(cb, area.Right - w, y + 3, 10, 10)
                        End Using
                        g.DrawString(l.Key, Font, b, area.Right - w + 14, y)
                        y += Font.Height + 2
                    Next
                End Using
                area.Width -= w + 8
            End If
            If area.Width < 20 OrElse area.Height < 20 Then Return
            If others.Count > 0 Then
                DrawAxes(g, area, others, pal)
            ElseIf pies.Count > 0 Then
                Dim w = area.Width \ pies.Count
                For i = 0 To pies.Count - 1
                    DrawPie(g, New Rectangle(area.X + i * w, area.Y, w, area.Height), pies(i), pal)
                Next
            End If
        End Sub

        Private Sub DrawPie(g As Graphics, r As Rectangle, p As PlotSeries, pal As Color())
            Dim total = p.Values.Where(Function(v) v > 0).Sum()
            If total <= 0 Then Return
            Dim d = Math.Min(r.Width, r.Height) - 8
            Dim box As New Rectangle(r.X + (r.Width - d) \ 2, r.Y + (r.Height - d) \ 2, d, d)
            Dim start = -90.0F
            For i = 0 To p.Values.Count - 1
                If p.Values(i) <= 0 Then Continue For
                Dim sweep = CSng(360 * p.Values(i) / total)
                Using b As New SolidBrush(pal(i Mod pal.Length))
                    g.FillPie(b, box, start, sweep)
                End Using
                g.DrawPie(Pens.White, box, start, sweep)
                start += sweep
            Next
        End Sub

        Private Sub DrawAxes(g As Graphics, area As Rectangle, series As List(Of PlotSeries), pal As Color())
            Dim labels = series.SelectMany(Function(p) p.Labels).Distinct().ToList()
            Dim values = series.SelectMany(Function(p) p.Values).ToList()
            If labels.Count = 0 Then Return
            Dim lo = Math.Min(0, values.Min()), hi = Math.Max(0, values.Max())
            If hi = lo Then hi = lo + 1
            Dim yAxis = CInt(g.MeasureString(hi.ToString("N0"), Font).Width) + 6
            Dim plot As New Rectangle(area.X + yAxis, area.Y, area.Width - yAxis, area.Height - Font.Height - 6)
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            Using b As New SolidBrush(ForeColor), grid As New Pen(Color.Gainsboro)
                For t = 0 To 4
                    Dim v = lo + (hi - lo) * t / 4
                    g.DrawLine(grid, plot.Left, yOf(v), plot.Right, yOf(v))
                    g.DrawString(v.ToString("N0"), Font, b, area.X, yOf(v) - Font.Height / 2.0F)
                Next
                Dim cw = plot.Width / CSng(labels.Count)
                For i = 0 To labels.Count - 1
                    Dim sz = g.MeasureString(labels(i), Font)
                    If sz.Width < cw OrElse i Mod Math.Max(1, CInt(Math.Ceiling(sz.Width / cw))) = 0 Then g.DrawString(labels(i), Font, b, plot.X + cw * i + (cw - sz.Width) / 2, plot.Bottom + 3)
                Next
                g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(Pens.Gray, plot.Left, yOf(0), plot.Right, yOf(0))
                Dim bars = series.Where(Function(p) p.View = ViewType.Bar).ToList()
                For Each p In series.OrderBy(Function(q) If(q.View = ViewType.Area, 0, If(q.View = ViewType.Bar, 1, 2)))
                    Dim color = pal(plotted.IndexOf(p) Mod pal.Length)
                    Dim pts As New List(Of PointF)
                    For i = 0 To p.Values.Count - 1
                        Dim x = plot.X + cw * labels.IndexOf(p.Labels(i))
                        If p.View = ViewType.Bar Then
                            Dim bw = cw * 0.8F / bars.Count
                            Dim y0 = yOf(0), y1 = yOf(p.Values(i))
                            Using fill As New SolidBrush(color)
                                g.FillRectangle(fill, x + cw * 0.1F + bw * bars.IndexOf(p), Math.Min(y0, y1), bw, Math.Abs(y1 - y0))
                            End Using
                        Else
                            pts.Add(New PointF(x + cw / 2, yOf(p.Values(i))))
                        End If
                    Next
                    If pts.Count = 0 Then Continue For
                    If p.View = ViewType.Area AndAlso pts.Count > 1 Then
                        Dim poly = New List(Of PointF)(pts) From {New PointF(pts.Last().X, yOf(0)), New PointF(pts(0).X, yOf(0))}
                        Using fill As New SolidBrush(Color.FromArgb(170, color))
                            g.FillPolygon(fill, poly.ToArray())
                        End Using
                    End If
                    Using pen As New Pen(color, 2)
                        If pts.Count > 1 Then g.DrawLines(pen, pts.ToArray()) Else g.DrawEllipse(pen, pts(0).X - 3, pts(0).Y - 3, 6, 6)
                    End Using
                Next
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win
    ' A value shown by a needle on a circular scale from Minimum to Maximum.
    Public Class GaugeControl
        Inherits Control
        Private _value, _min As Double, _max As Double = 100

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' This stub keeps one Value, Minimum and Maximum on the control itself. In DevExpress,
        ''' GaugeControl holds a collection of gauges, and values live on their scales.
        ''' </summary>
        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(v As Double)
                _value = v
                Invalidate()
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return _min
            End Get
            Set(v As Double)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _max
            End Get
            Set(v As Double)
                _max = v
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' This stub writes only a Gauge element with three attributes, which
        ''' RestoreLayoutFromStream reads back. The DevExpress method saves the whole gauge layout
        ''' in its own format.
        ''' </summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim x As New Xml.Linq.XElement("Gauge", New Xml.Linq.XAttribute("Minimum", _min), New Xml.Linq.XAttribute("Maximum", _max), New Xml.Linq.XAttribute("Value", _value))
            x.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim x = Xml.Linq.XElement.Load(stream)
            _min = CDbl(x.Attribute("Minimum"))
            _max = CDbl(x.Attribute("Maximum"))
            Value = CDbl(x.Attribute("Value"))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim size = Math.Min(ClientSize.Width, ClientSize.Height) - 20
            If size < 20 Then Return
            Dim box As New Rectangle((ClientSize.Width - size) \ 2, (ClientSize.Height - size) \ 2, size, size)
            Dim span = If(_max = _min, 1, _max - _min)
            Dim frac = Math.Max(0, Math.Min(1, (_value - _min) / span))
            Using scalePen As New Pen(Color.LightGray, size \ 12), valuePen As New Pen(Color.SteelBlue, size \ 12)
                g.DrawArc(scalePen, box, 135, 270)
                If frac > 0 Then g.DrawArc(valuePen, box, 135, CSng(270 * frac))
            End Using
            Dim angle = (135 + 270 * frac) * Math.PI / 180
            Dim c As New PointF(box.X + size / 2.0F, box.Y + size / 2.0F)
            Using needle As New Pen(ForeColor, 3)
                g.DrawLine(needle, c, New PointF(CSng(c.X + Math.Cos(angle) * size * 0.4), CSng(c.Y + Math.Sin(angle) * size * 0.4)))
            End Using
            Using b As New SolidBrush(ForeColor), sf As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(_value.ToString("N0"), Font, b, c.X, c.Y + size / 5.0F, sf)
                g.DrawString(_min.ToString("N0"), Font, b, box.X + size * 0.2F, box.Bottom - size * 0.1F, sf)
                g.DrawString(_max.ToString("N0"), Font, b, box.Right - size * 0.2F, box.Bottom - size * 0.1F, sf)
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' In this stub the client is an empty component with empty BeginInit and EndInit. The
    ''' DevExpress client supplies a chart to a RangeControl.
    ''' </summary>
    Public Class DateTimeChartRangeControlClient
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' This is likewise an empty component here, with none of the DevExpress client's range
    ''' behaviour.
    ''' </summary>
    Public Class NumericRangeControlClient
        Inherits Component
    End Class
End Namespace
