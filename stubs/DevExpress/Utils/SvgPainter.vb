' Stand-in for DevExpress SVG image drawing (not served by any registry here), on System.Drawing.
' Draws the basic SVG shapes (path, rect, circle, ellipse, polygon, polyline, line, groups with transforms,
' fills and strokes from attributes, style attributes and class rules).
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace DevExpress.Utils.Svg
    Friend NotInheritable Class SvgPainter
        Private Shared ReadOnly Shapes As String() = {"path", "rect", "circle", "ellipse", "polygon", "polyline", "line"}
        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private ReadOnly _classes As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.Ordinal)

        Public Shared Function IsShape(name As String) As Boolean
            Return Shapes.Contains(name)
        End Function

        Public Shared Function Load(bytes As Byte()) As XDocument
            Try
                Return XDocument.Load(New IO.MemoryStream(bytes))
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Public Shared Function Render(bytes As Byte(), w As Integer, h As Integer) As Bitmap
            Dim bmp As New Bitmap(w, h)
            Dim doc As XDocument = Load(bytes)
            If doc Is Nothing OrElse doc.Root Is Nothing Then Return bmp
            Try
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.SmoothingMode = SmoothingMode.AntiAlias
                    Dim root As XElement = doc.Root
                    Dim vb As Single() = Numbers(CStr(root.Attribute("viewBox")))
                    If vb.Length < 4 Then vb = {0, 0, Num(CStr(root.Attribute("width")), 32), Num(CStr(root.Attribute("height")), 32)}
                    If vb(2) > 0 AndAlso vb(3) > 0 Then
                        ' The x and y scales are set independently, so a view box whose shape
                        ' differs from w by h is stretched here, whereas SVG's default
                        ' preserveAspectRatio keeps the aspect and centers the drawing.
                        g.ScaleTransform(w / vb(2), h / vb(3))
                        g.TranslateTransform(-vb(0), -vb(1))
                    End If
                    Dim p As New SvgPainter()
                    p.ReadStyles(root)
                    p.DrawChildren(g, root, New Dictionary(Of String, String) From {{"fill", "#000000"}})
                End Using
            Catch ex As Exception
            End Try
            Return bmp
        End Function

        Private Sub ReadStyles(root As XElement)
            For Each st In root.Descendants().Where(Function(e) e.Name.LocalName = "style")
                For Each m As Match In Regex.Matches(st.Value, "([^{}]+)\{([^}]*)\}")
                    Dim props = ParseStyle(m.Groups(2).Value)
                    For Each sel In m.Groups(1).Value.Split(","c)
                        Dim s As String = sel.Trim()
                        ' Only class selectors are kept; element, id and other selectors in a
                        ' style sheet are dropped here, though SVG applies them.
                        If s.StartsWith(".") Then _classes(s.Substring(1)) = props
                    Next
                Next
            Next
        End Sub

        Private Shared Function ParseStyle(text As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part In If(text, "").Split(";"c)
                Dim i As Integer = part.IndexOf(":"c)
                If i > 0 Then d(part.Substring(0, i).Trim()) = part.Substring(i + 1).Trim()
            Next
            Return d
        End Function

        ' The element's presentation properties: inherited, then class rules, attributes, style attribute.
        Private Function Props(el As XElement, inherited As Dictionary(Of String, String)) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(inherited, StringComparer.OrdinalIgnoreCase)
            ' Opacity is not inherited, so a group's opacity never reaches its children here,
            ' whereas SVG fades the whole group.
            d.Remove("opacity")
            For Each c In If(CStr(el.Attribute("class")), "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                If _classes.ContainsKey(c) Then
                    For Each kv In _classes(c)
                        d(kv.Key) = kv.Value
                    Next
                End If
            Next
            For Each a In {"fill", "stroke", "stroke-width", "opacity", "fill-opacity", "fill-rule", "display"}
                If el.Attribute(a) IsNot Nothing Then d(a) = CStr(el.Attribute(a))
            Next
            For Each kv In ParseStyle(CStr(el.Attribute("style")))
                d(kv.Key) = kv.Value
            Next
            Return d
        End Function

        Private Sub DrawChildren(g As Graphics, parent As XElement, inherited As Dictionary(Of String, String))
            For Each el In parent.Elements()
                Dim name As String = el.Name.LocalName
                ' Elements other than groups and the seven shapes, such as text or use, draw
                ' nothing here; SVG renders them.
                If name <> "g" AndAlso Not IsShape(name) Then Continue For
                Dim p = Props(el, inherited)
                If p.ContainsKey("display") AndAlso p("display") = "none" Then Continue For
                Dim saved As GraphicsState = g.Save()
                ApplyTransform(g, CStr(el.Attribute("transform")))
                If name = "g" Then
                    DrawChildren(g, el, p)
                Else
                    Using path As GraphicsPath = Shape(el)
                        If path IsNot Nothing Then Paint(g, path, p)
                    End Using
                End If
                g.Restore(saved)
            Next
        End Sub

        Private Shared Sub Paint(g As Graphics, path As GraphicsPath, p As Dictionary(Of String, String))
            Dim alpha As Single = Num(Prop(p, "opacity"), 1) * Num(Prop(p, "fill-opacity"), 1)
            Dim fill As Color = ParseColor(Prop(p, "fill"))
            If Not fill.IsEmpty Then
                path.FillMode = If(Prop(p, "fill-rule") = "evenodd", FillMode.Alternate, FillMode.Winding)
                Using b As New SolidBrush(Color.FromArgb(CInt(fill.A * Math.Max(0, Math.Min(1, alpha))), fill))
                    g.FillPath(b, path)
                End Using
            End If
            Dim stroke As Color = ParseColor(Prop(p, "stroke"))
            If Not stroke.IsEmpty Then
                ' The stroke keeps its full color here, because opacity and stroke-opacity are not
                ' applied to it, unlike SVG, where opacity fades the stroke too.
                Using pen As New Pen(stroke, Num(Prop(p, "stroke-width"), 1))
                    g.DrawPath(pen, path)
                End Using
            End If
        End Sub

        Private Shared Function Prop(p As Dictionary(Of String, String), key As String) As String
            Dim v As String = Nothing
            Return If(p.TryGetValue(key, v), v, Nothing)
        End Function

        Private Shared Function Shape(el As XElement) As GraphicsPath
            Dim a = Function(n As String) Num(CStr(el.Attribute(n)), 0)
            Dim gp As New GraphicsPath()
            Select Case el.Name.LocalName
                Case "rect"
                    If a("width") <= 0 OrElse a("height") <= 0 Then Return Nothing
                    gp.AddRectangle(New RectangleF(a("x"), a("y"), a("width"), a("height")))
                Case "circle"
                    gp.AddEllipse(a("cx") - a("r"), a("cy") - a("r"), 2 * a("r"), 2 * a("r"))
                Case "ellipse"
                    gp.AddEllipse(a("cx") - a("rx"), a("cy") - a("ry"), 2 * a("rx"), 2 * a("ry"))
                Case "line"
                    gp.AddLine(a("x1"), a("y1"), a("x2"), a("y2"))
                Case "polygon", "polyline"
                    Dim n As Single() = Numbers(CStr(el.Attribute("points")))
                    If n.Length < 4 Then Return Nothing
                    Dim pts As New List(Of PointF)
                    For i As Integer = 0 To n.Length - 2 Step 2
                        pts.Add(New PointF(n(i), n(i + 1)))
                    Next
                    If el.Name.LocalName = "polygon" Then gp.AddPolygon(pts.ToArray()) Else gp.AddLines(pts.ToArray())
                Case "path"
                    AddPathData(gp, CStr(el.Attribute("d")))
            End Select
            Return gp
        End Function

        Private Shared Sub AddPathData(gp As GraphicsPath, d As String)
            Dim tokens = Regex.Matches(If(d, ""), "[MmLlHhVvCcSsQqTtAaZz]|[-+]?(?:\d+\.?\d*|\.\d+)(?:[eE][-+]?\d+)?").Cast(Of Match)().Select(Function(m) m.Value).ToList()
            Dim i As Integer = 0
            Dim cmd As Char = "M"c
            Dim cur, start, ctrl As PointF
            Dim prevCmd As Char = " "c
            Dim nextNum = Function() As Single
                              i += 1
                              Return Single.Parse(tokens(i - 1), Inv)
                          End Function
            While i < tokens.Count
                If Char.IsLetter(tokens(i)(0)) AndAlso tokens(i) <> "e" AndAlso tokens(i) <> "E" Then
                    cmd = tokens(i)(0) : i += 1
                    If cmd = "Z"c OrElse cmd = "z"c Then
                        gp.CloseFigure()
                        cur = start
                        prevCmd = cmd
                        Continue While
                    End If
                End If
                If i >= tokens.Count Then Exit While
                Dim rel As Boolean = Char.IsLower(cmd)
                Dim ox As Single = If(rel, cur.X, 0), oy As Single = If(rel, cur.Y, 0)
                Select Case Char.ToUpperInvariant(cmd)
                    Case "M"c
                        cur = New PointF(ox + nextNum(), oy + nextNum())
                        gp.StartFigure()
                        start = cur
                        cmd = If(rel, "l"c, "L"c)
                    Case "L"c
                        Dim p As New PointF(ox + nextNum(), oy + nextNum())
                        gp.AddLine(cur, p) : cur = p
                    Case "H"c
                        Dim p As New PointF(ox + nextNum(), cur.Y)
                        gp.AddLine(cur, p) : cur = p
                    Case "V"c
                        Dim p As New PointF(cur.X, oy + nextNum())
                        gp.AddLine(cur, p) : cur = p
                    Case "C"c
                        Dim c1 As New PointF(ox + nextNum(), oy + nextNum())
                        Dim c2 As New PointF(ox + nextNum(), oy + nextNum())
                        Dim p As New PointF(ox + nextNum(), oy + nextNum())
                        gp.AddBezier(cur, c1, c2, p) : ctrl = c2 : cur = p
                    Case "S"c
                        Dim c1 As PointF = If("CcSs".Contains(prevCmd), New PointF(2 * cur.X - ctrl.X, 2 * cur.Y - ctrl.Y), cur)
                        Dim c2 As New PointF(ox + nextNum(), oy + nextNum())
                        Dim p As New PointF(ox + nextNum(), oy + nextNum())
                        gp.AddBezier(cur, c1, c2, p) : ctrl = c2 : cur = p
                    Case "Q"c, "T"c
                        Dim q As PointF
                        If Char.ToUpperInvariant(cmd) = "Q"c Then
                            q = New PointF(ox + nextNum(), oy + nextNum())
                        Else
                            q = If("QqTt".Contains(prevCmd), New PointF(2 * cur.X - ctrl.X, 2 * cur.Y - ctrl.Y), cur)
                        End If
                        Dim p As New PointF(ox + nextNum(), oy + nextNum())
                        gp.AddBezier(cur, New PointF(cur.X + 2 / 3.0F * (q.X - cur.X), cur.Y + 2 / 3.0F * (q.Y - cur.Y)),
                                     New PointF(p.X + 2 / 3.0F * (q.X - p.X), p.Y + 2 / 3.0F * (q.Y - p.Y)), p)
                        ctrl = q : cur = p
                    Case "A"c
                        Dim rx As Single = nextNum(), ry As Single = nextNum(), rot As Single = nextNum()
                        Dim large As Boolean = nextNum() <> 0, sweep As Boolean = nextNum() <> 0
                        Dim p As New PointF(ox + nextNum(), oy + nextNum())
                        AddArc(gp, cur, p, rx, ry, rot, large, sweep) : cur = p
                    Case Else
                        i += 1
                End Select
                prevCmd = cmd
            End While
        End Sub

        ' An elliptical arc (SVG endpoint form) as line segments.
        Private Shared Sub AddArc(gp As GraphicsPath, p0 As PointF, p1 As PointF, rx As Single, ry As Single, rotDeg As Single, large As Boolean, sweep As Boolean)
            rx = Math.Abs(rx) : ry = Math.Abs(ry)
            If rx = 0 OrElse ry = 0 OrElse p0 = p1 Then
                gp.AddLine(p0, p1) : Return
            End If
            Dim phi As Double = rotDeg * Math.PI / 180, cp As Double = Math.Cos(phi), sp As Double = Math.Sin(phi)
            Dim dx As Double = (p0.X - p1.X) / 2, dy As Double = (p0.Y - p1.Y) / 2
            Dim x1 As Double = cp * dx + sp * dy, y1 As Double = -sp * dx + cp * dy
            Dim lam As Double = x1 * x1 / (rx * rx) + y1 * y1 / (ry * ry)
            If lam > 1 Then rx *= CSng(Math.Sqrt(lam)) : ry *= CSng(Math.Sqrt(lam))
            Dim num As Double = rx * rx * ry * ry - rx * rx * y1 * y1 - ry * ry * x1 * x1
            Dim den As Double = rx * rx * y1 * y1 + ry * ry * x1 * x1
            Dim co As Double = Math.Sqrt(Math.Max(0, num / den)) * If(large = sweep, -1, 1)
            Dim cx1 As Double = co * rx * y1 / ry, cy1 As Double = -co * ry * x1 / rx
            Dim cx As Double = cp * cx1 - sp * cy1 + (p0.X + p1.X) / 2, cy As Double = sp * cx1 + cp * cy1 + (p0.Y + p1.Y) / 2
            Dim t1 As Double = Math.Atan2((y1 - cy1) / ry, (x1 - cx1) / rx)
            Dim t2 As Double = Math.Atan2((-y1 - cy1) / ry, (-x1 - cx1) / rx)
            Dim dt As Double = t2 - t1
            If sweep AndAlso dt < 0 Then dt += 2 * Math.PI
            If Not sweep AndAlso dt > 0 Then dt -= 2 * Math.PI
            Dim n As Integer = Math.Max(4, CInt(Math.Abs(dt) / (Math.PI / 16)))
            Dim prev As PointF = p0
            For k As Integer = 1 To n
                Dim t As Double = t1 + dt * k / n
                Dim p As New PointF(CSng(cx + rx * Math.Cos(t) * cp - ry * Math.Sin(t) * sp), CSng(cy + rx * Math.Cos(t) * sp + ry * Math.Sin(t) * cp))
                gp.AddLine(prev, p) : prev = p
            Next
        End Sub

        Private Shared Sub ApplyTransform(g As Graphics, t As String)
            If String.IsNullOrEmpty(t) Then Return
            For Each m As Match In Regex.Matches(t, "(\w+)\s*\(([^)]*)\)")
                Dim n As Single() = Numbers(m.Groups(2).Value)
                If n.Length = 0 Then Continue For
                Select Case m.Groups(1).Value
                    Case "translate" : g.TranslateTransform(n(0), If(n.Length > 1, n(1), 0))
                    Case "scale" : g.ScaleTransform(n(0), If(n.Length > 1, n(1), n(0)))
                    Case "rotate"
                        If n.Length >= 3 Then g.TranslateTransform(n(1), n(2))
                        g.RotateTransform(n(0))
                        If n.Length >= 3 Then g.TranslateTransform(-n(1), -n(2))
                    Case "matrix"
                        If n.Length >= 6 Then g.MultiplyTransform(New Matrix(n(0), n(1), n(2), n(3), n(4), n(5)))
                End Select
            Next
        End Sub

        Private Shared Function ParseColor(s As String) As Color
            ' A paint server reference such as a gradient or pattern gives no color, so that fill
            ' or stroke is left unpainted here, where SVG paints it.
            If String.IsNullOrWhiteSpace(s) OrElse s = "none" OrElse s.StartsWith("url(") Then Return Color.Empty
            Try
                s = s.Trim()
                If s.StartsWith("#") AndAlso s.Length = 4 Then s = "#" & s(1) & s(1) & s(2) & s(2) & s(3) & s(3)
                If s.StartsWith("#") Then Return Color.FromArgb(255, Color.FromArgb(Integer.Parse(s.Substring(1, 6), NumberStyles.HexNumber)))
                Dim n As Single() = Numbers(If(s.StartsWith("rgb"), s.Substring(s.IndexOf("("c)), ""))
                If n.Length >= 3 Then Return Color.FromArgb(CInt(n(0)), CInt(n(1)), CInt(n(2)))
                Dim c As Color = Color.FromName(s)
                Return If(c.IsKnownColor, c, Color.Empty)
            Catch ex As Exception
                Return Color.Empty
            End Try
        End Function

        Private Shared Function Numbers(s As String) As Single()
            Return Regex.Matches(If(s, ""), "[-+]?(?:\d+\.?\d*|\.\d+)(?:[eE][-+]?\d+)?").Cast(Of Match)().Select(Function(m) Single.Parse(m.Value, Inv)).ToArray()
        End Function

        Private Shared Function Num(s As String, fallback As Single) As Single
            Dim n As Single() = Numbers(s)
            Return If(n.Length > 0, n(0), fallback)
        End Function
    End Class
End Namespace
