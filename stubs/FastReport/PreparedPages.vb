' Stand-in for FastReport's prepared pages and their output (preview bitmaps, printing, PDF export through PDFsharp).
' A prepared report is this XML (page sizes in mm, objects in pixels at 96 dpi from the page's top-left corner,
' with the attributes of a definition's objects, see Report.vb; texts are final):
'   <PreparedReport>
'     <Page PaperWidth="210" PaperHeight="297">
'       <TextObject Left Top Width Height Text Font HorzAlign VertAlign TextColor FillColor Border.Lines Border.Color Border.Width LineHeight/>
'       <PictureObject Left Top Width Height Image="base64 PNG"/>
'     </Page>
'   </PreparedReport>
Imports System.Drawing.Printing
Imports System.Xml.Linq
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace FastReport
    Friend Class PreparedPage
        Public Property PaperWidth As Single
        Public Property PaperHeight As Single
        Public ReadOnly Property Objects As New List(Of ReportComponentBase)

        Public Shared Sub Write(pages As List(Of PreparedPage), stream As System.IO.Stream)
            Dim root As New XElement("PreparedReport")
            For Each p In pages
                Dim px As New XElement("Page", New XAttribute("PaperWidth", p.PaperWidth), New XAttribute("PaperHeight", p.PaperHeight))
                For Each o In p.Objects
                    Dim x As New XElement(o.GetType().Name)
                    o.WriteTo(x)
                    px.Add(x)
                Next
                root.Add(px)
            Next
            Call New XDocument(root).Save(stream)
        End Sub

        Public Shared Function Read(stream As System.IO.Stream) As List(Of PreparedPage)
            Dim pages As New List(Of PreparedPage)
            For Each px In XDocument.Load(stream).Root.Elements("Page")
                Dim p As New PreparedPage With {.PaperWidth = ReportComponentBase.Num(px, "PaperWidth", 210), .PaperHeight = ReportComponentBase.Num(px, "PaperHeight", 297)}
                For Each x In px.Elements()
                    Dim o = ReportComponentBase.ReadObject(x)
                    If o IsNot Nothing Then p.Objects.Add(o)
                Next
                pages.Add(p)
            Next
            Return pages
        End Function

#Region " Drawing "
        ' Where the page is drawn: world units are pixels at 96 dpi.
        Friend MustInherit Class Canvas
            Public MustOverride Sub Fill(c As Color, r As RectangleF)
            Public MustOverride Sub Line(c As Color, width As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            Public MustOverride Function Measure(s As String, f As Font) As Single
            Public MustOverride Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
            Public MustOverride Sub Picture(img As Image, r As RectangleF)
        End Class

        Private Class GdiCanvas
            Inherits Canvas
            Private ReadOnly _g As Graphics
            Private ReadOnly _fmt As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            Public Sub New(g As Graphics)
                _g = g
                _fmt.FormatFlags = _fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                _g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            End Sub
            Private Shared Function Px(f As Font) As Font
                Return New Font(f.FontFamily, f.SizeInPoints * 96 / 72, f.Style, GraphicsUnit.World)
            End Function
            Public Overrides Sub Fill(c As Color, r As RectangleF)
                Using b As New SolidBrush(c)
                    _g.FillRectangle(b, r)
                End Using
            End Sub
            Public Overrides Sub Line(c As Color, width As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
                Using p As New Pen(c, width)
                    _g.DrawLine(p, x1, y1, x2, y2)
                End Using
            End Sub
            Public Overrides Function Measure(s As String, f As Font) As Single
                Using pf = Px(f)
                    Return _g.MeasureString(s, pf, PointF.Empty, _fmt).Width
                End Using
            End Function
            Public Overrides Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
                Using pf = Px(f), b As New SolidBrush(c)
                    _g.DrawString(s, pf, b, x, y, _fmt)
                End Using
            End Sub
            Public Overrides Sub Picture(img As Image, r As RectangleF)
                _g.DrawImage(img, r)
            End Sub
        End Class

        Private Class PdfCanvas
            Inherits Canvas
            Private ReadOnly _g As XGraphics
            Public Sub New(g As XGraphics)
                _g = g
                _g.ScaleTransform(72 / 96)
            End Sub
            Private Shared Function Px(f As Font) As XFont
                Return New XFont(f.FontFamily.Name, f.SizeInPoints * 96 / 72, CType(CInt(f.Style) And 3, XFontStyleEx))
            End Function
            Public Overrides Sub Fill(c As Color, r As RectangleF)
                _g.DrawRectangle(New XSolidBrush(XColor.FromArgb(c.ToArgb())), r.X, r.Y, r.Width, r.Height)
            End Sub
            Public Overrides Sub Line(c As Color, width As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
                _g.DrawLine(New XPen(XColor.FromArgb(c.ToArgb()), width), x1, y1, x2, y2)
            End Sub
            Public Overrides Function Measure(s As String, f As Font) As Single
                Return CSng(_g.MeasureString(s, Px(f)).Width)
            End Function
            Public Overrides Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
                _g.DrawString(s, Px(f), New XSolidBrush(XColor.FromArgb(c.ToArgb())), x, y, XStringFormats.TopLeft)
            End Sub
            Public Overrides Sub Picture(img As Image, r As RectangleF)
                Dim ms As New System.IO.MemoryStream()
                img.Save(ms, Imaging.ImageFormat.Png)
                ms.Position = 0
                _g.DrawImage(XImage.FromStream(ms), r.X, r.Y, r.Width, r.Height)
            End Sub
        End Class

        Friend Sub Paint(cv As Canvas)
            For Each o In Objects
                Dim r As New RectangleF(o.Left, o.Top, o.Width, o.Height)
                If TypeOf o Is PictureObject Then
                    Dim img = CType(o, PictureObject).Image
                    If img IsNot Nothing Then
                        Dim k = Math.Min(r.Width / img.Width, r.Height / img.Height)
                        cv.Picture(img, New RectangleF(r.X, r.Y, img.Width * k, img.Height * k))
                    End If
                    Continue For
                End If
                Dim t = CType(o, TextObject)
                If t.FillColor.A > 0 Then cv.Fill(t.FillColor, r)
                Dim lines = WrapLines(t.Text, r.Width - 4, Function(s) cv.Measure(s, t.Font))
                Dim lh = If(t.LineHeight > 0, t.LineHeight, t.Font.GetHeight(96))
                Dim y = r.Y
                If t.VertAlign = VertAlign.Center Then y += (r.Height - lines.Count * lh) / 2
                If t.VertAlign = VertAlign.Bottom Then y += r.Height - lines.Count * lh
                For Each s In lines
                    Dim x = r.X + 2
                    If t.HorzAlign = HorzAlign.Center Then x = r.X + (r.Width - cv.Measure(s, t.Font)) / 2
                    If t.HorzAlign = HorzAlign.Right Then x = r.Right - 2 - cv.Measure(s, t.Font)
                    cv.Text(s, t.Font, t.TextColor, x, y)
                    y += lh
                Next
                Dim b = t.Border
                If (b.Lines And BorderLines.Left) <> 0 Then cv.Line(b.Color, b.Width, r.Left, r.Top, r.Left, r.Bottom)
                If (b.Lines And BorderLines.Right) <> 0 Then cv.Line(b.Color, b.Width, r.Right, r.Top, r.Right, r.Bottom)
                If (b.Lines And BorderLines.Top) <> 0 Then cv.Line(b.Color, b.Width, r.Left, r.Top, r.Right, r.Top)
                If (b.Lines And BorderLines.Bottom) <> 0 Then cv.Line(b.Color, b.Width, r.Left, r.Bottom, r.Right, r.Bottom)
            Next
        End Sub

        ' Splits a text into the lines that fit a width, breaking at spaces and at line breaks.
        Private Shared Function WrapLines(s As String, width As Single, measure As Func(Of String, Single)) As List(Of String)
            Dim lines As New List(Of String)
            For Each para In If(s, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                Dim line = ""
                For Each w In para.Split(" "c)
                    Dim candidate = If(line = "", w, line & " " & w)
                    If line <> "" AndAlso measure(candidate) > width Then
                        lines.Add(line)
                        line = w
                    Else
                        line = candidate
                    End If
                Next
                lines.Add(line)
            Next
            Return lines
        End Function

        Friend Function Render(zoom As Single) As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, CInt(PaperWidth * Utils.Units.Millimeters * zoom)), Math.Max(1, CInt(PaperHeight * Utils.Units.Millimeters * zoom)))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(zoom, zoom)
                Paint(New GdiCanvas(g))
            End Using
            Return bmp
        End Function
#End Region

#Region " Printing and PDF "
        Public Shared Sub Print(pages As List(Of PreparedPage), docName As String, showDialog As Boolean)
            If pages.Count = 0 Then Return
            Using doc As New PrintDocument()
                doc.DocumentName = If(docName = "", "Report", docName)
                ' No "printing page..." window: with ShowDialog off nothing but the printer is asked.
                doc.PrintController = New StandardPrintController()
                If showDialog Then
                    Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                Dim i = 0
                AddHandler doc.QueryPageSettings,
                    Sub(s, e)
                        e.PageSettings.PaperSize = New PaperSize("Custom", CInt(pages(i).PaperWidth / 0.254), CInt(pages(i).PaperHeight / 0.254))
                        e.PageSettings.Landscape = False
                    End Sub
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        ' Page units are hundredths of an inch, measured from the printable area: objects land where placed on the paper.
                        e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
                        e.Graphics.ScaleTransform(100 / 96.0F, 100 / 96.0F)
                        pages(i).Paint(New GdiCanvas(e.Graphics))
                        i += 1
                        e.HasMorePages = i < pages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        Public Shared Sub WritePdf(pages As List(Of PreparedPage), stream As System.IO.Stream)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontFiles()
            Using doc As New PdfDocument()
                For Each p In pages
                    Dim pg = doc.AddPage()
                    pg.Width = XUnit.FromMillimeter(p.PaperWidth)
                    pg.Height = XUnit.FromMillimeter(p.PaperHeight)
                    Using g = XGraphics.FromPdfPage(pg)
                        p.Paint(New PdfCanvas(g))
                    End Using
                Next
                If doc.PageCount = 0 Then doc.AddPage()
                doc.Save(stream, False)
            End Using
        End Sub

        ' Finds the TrueType file of a font family among the system's fonts (file name = family, plus "bd"/"bold" for bold).
        Private Class FontFiles
            Implements PdfSharp.Fonts.IFontResolver
            Private Shared ReadOnly _files As New Dictionary(Of String, String)

            Public Sub New()
                For Each folder In {Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts"}
                    If folder = "" OrElse Not System.IO.Directory.Exists(folder) Then Continue For
                    For Each f In System.IO.Directory.GetFiles(folder, "*.ttf", System.IO.SearchOption.AllDirectories)
                        _files(Key(System.IO.Path.GetFileNameWithoutExtension(f))) = f
                    Next
                Next
            End Sub

            Private Shared Function Key(s As String) As String
                Return s.ToLowerInvariant().Replace(" ", "").Replace("-", "").Replace("_", "")
            End Function

            Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
                Dim path As String = Nothing
                For Each fam In {Key(familyName), "dejavusans", "arial", "liberationsans"}
                    If isBold AndAlso (_files.TryGetValue(fam & "bd", path) OrElse _files.TryGetValue(fam & "bold", path)) Then Return New PdfSharp.Fonts.FontResolverInfo(path, False, isItalic)
                    If _files.TryGetValue(fam, path) OrElse _files.TryGetValue(fam & "regular", path) Then Return New PdfSharp.Fonts.FontResolverInfo(path, isBold, isItalic)
                Next
                If _files.Count = 0 Then Throw New InvalidOperationException("No TrueType font found for the PDF export.")
                Return New PdfSharp.Fonts.FontResolverInfo(_files.Values.First(), isBold, isItalic)
            End Function

            Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
                Return System.IO.File.ReadAllBytes(faceName)
            End Function
        End Class
#End Region
    End Class
End Namespace
