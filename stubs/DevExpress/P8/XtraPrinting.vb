' Stand-in for DevExpress XtraPrinting (not served by any registry here), on System.Drawing: brick styles, alignments,
' image sources, and the printed pages of a report (drawn for the preview, the printer, and PDF through PDFsharp).
' Page units are hundredths of an inch, as in XtraReports.
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace DevExpress.XtraPrinting
    Public Enum TextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Enum ImageSizeMode
        Normal
        StretchImage
        ZoomImage
    End Enum

    Public Class BrickStyle
        Public Property Font As Font = New Font("Arial", 9.75F)

        Public Shared Function CreateDefault() As BrickStyle
            Return New BrickStyle()
        End Function
    End Class

    ' One thing printed on a page: a text in a box (with optional fill and border) or a picture.
    Friend Class PrintItem
        Public Rect As RectangleF
        Public Text As String = ""
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Transparent
        Public Align As TextAlignment = TextAlignment.TopLeft
        Public WordWrap As Boolean
        Public Border As Boolean
        Public Image As Image
        Public Sizing As ImageSizeMode
        Public PageInfoFormat As String
    End Class

    Friend Class PrintPage
        Public Size As SizeF
        Public ReadOnly Items As New List(Of PrintItem)

        ' Text width and height in hundredths of an inch, wrapped at maxWidth when it is above 0.
        Public Shared Function MeasureText(s As String, f As Font, maxWidth As Single) As SizeF
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                Dim cv As New GdiCanvas(g)
                Dim lines = WrapLines(s, If(maxWidth > 0, maxWidth, Single.MaxValue), Function(x) cv.Measure(x, f))
                Return New SizeF(lines.Max(Function(x) cv.Measure(x, f)) + 4, lines.Count * LineHeight(f))
            End Using
        End Function

        Private Shared Function LineHeight(f As Font) As Single
            Return f.GetHeight(100)
        End Function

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

        Friend MustInherit Class Canvas
            Public MustOverride Sub Fill(c As Color, r As RectangleF)
            Public MustOverride Sub Frame(c As Color, r As RectangleF)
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
                _g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            End Sub
            Private Shared Function Units(f As Font) As Font
                Return New Font(f.FontFamily, f.SizeInPoints * 100 / 72, f.Style, GraphicsUnit.World)
            End Function
            Public Overrides Sub Fill(c As Color, r As RectangleF)
                Using b As New SolidBrush(c)
                    _g.FillRectangle(b, r)
                End Using
            End Sub
            Public Overrides Sub Frame(c As Color, r As RectangleF)
                Using p As New Pen(c, 1)
                    _g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
                End Using
            End Sub
            Public Overrides Function Measure(s As String, f As Font) As Single
                Using uf = Units(f)
                    Return _g.MeasureString(s, uf, PointF.Empty, _fmt).Width
                End Using
            End Function
            Public Overrides Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
                Using uf = Units(f), b As New SolidBrush(c)
                    _g.DrawString(s, uf, b, x, y, _fmt)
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
                _g.ScaleTransform(0.72)
            End Sub
            Private Shared Function Units(f As Font) As XFont
                Return New XFont(f.FontFamily.Name, f.SizeInPoints * 100 / 72, CType(CInt(f.Style) And 3, XFontStyleEx))
            End Function
            Public Overrides Sub Fill(c As Color, r As RectangleF)
                _g.DrawRectangle(New XSolidBrush(XColor.FromArgb(c.ToArgb())), r.X, r.Y, r.Width, r.Height)
            End Sub
            Public Overrides Sub Frame(c As Color, r As RectangleF)
                _g.DrawRectangle(New XPen(XColor.FromArgb(c.ToArgb()), 1), r.X, r.Y, r.Width, r.Height)
            End Sub
            Public Overrides Function Measure(s As String, f As Font) As Single
                Return CSng(_g.MeasureString(s, Units(f)).Width)
            End Function
            Public Overrides Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
                _g.DrawString(s, Units(f), New XSolidBrush(XColor.FromArgb(c.ToArgb())), x, y, XStringFormats.TopLeft)
            End Sub
            Public Overrides Sub Picture(img As Image, r As RectangleF)
                Dim ms As New System.IO.MemoryStream()
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                ms.Position = 0
                _g.DrawImage(XImage.FromStream(ms), r.X, r.Y, r.Width, r.Height)
            End Sub
        End Class

        Friend Sub Paint(cv As Canvas)
            For Each it In Items
                Dim r = it.Rect
                If it.Image IsNot Nothing Then
                    If it.Sizing = ImageSizeMode.ZoomImage Then
                        Dim k = Math.Min(r.Width / it.Image.Width, r.Height / it.Image.Height)
                        r = New RectangleF(r.X + (r.Width - it.Image.Width * k) / 2, r.Y + (r.Height - it.Image.Height * k) / 2, it.Image.Width * k, it.Image.Height * k)
                    ElseIf it.Sizing = ImageSizeMode.Normal Then
                        r.Size = New SizeF(it.Image.Width * 100 / it.Image.HorizontalResolution, it.Image.Height * 100 / it.Image.VerticalResolution)
                    End If
                    cv.Picture(it.Image, r)
                    Continue For
                End If
                If it.BackColor.A > 0 Then cv.Fill(it.BackColor, r)
                If it.Border Then cv.Frame(Color.Gray, r)
                If it.Text = "" Then Continue For
                Dim f = it.Font
                Dim lines = If(it.WordWrap, WrapLines(it.Text, r.Width - 4, Function(x) cv.Measure(x, f)), it.Text.Replace(vbCrLf, vbLf).Split(CChar(vbLf)).ToList())
                Dim lh = LineHeight(f)
                Dim col = CInt(it.Align) Mod 3, row = CInt(it.Align) \ 3
                Dim y = r.Y + If(row = 0, 0, If(row = 1, (r.Height - lines.Count * lh) / 2, r.Height - lines.Count * lh))
                For Each s In lines
                    Dim w = cv.Measure(s, f)
                    Dim x = If(col = 0, r.X + 2, If(col = 1, r.X + (r.Width - w) / 2, r.Right - 2 - w))
                    cv.Text(s, f, it.ForeColor, x, y)
                    y += lh
                Next
            Next
        End Sub

        Friend Function Render(zoom As Single) As Bitmap
            Dim k = 0.96F * zoom
            Dim bmp As New Bitmap(Math.Max(1, CInt(Size.Width * k)), Math.Max(1, CInt(Size.Height * k)))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(k, k)
                g.SetClip(New RectangleF(0, 0, Size.Width, Size.Height))
                Paint(New GdiCanvas(g))
            End Using
            Return bmp
        End Function

        Public Shared Sub Print(pages As List(Of PrintPage), docName As String, landscape As Boolean)
            If pages.Count = 0 Then Return
            Using doc As New PrintDocument()
                doc.DocumentName = docName
                Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                End Using
                Dim i = 0
                AddHandler doc.QueryPageSettings,
                    Sub(s, e)
                        Dim sz = pages(i).Size
                        e.PageSettings.Landscape = landscape
                        e.PageSettings.PaperSize = New PaperSize("Custom", CInt(If(landscape, sz.Height, sz.Width)), CInt(If(landscape, sz.Width, sz.Height)))
                    End Sub
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
                        pages(i).Paint(New GdiCanvas(e.Graphics))
                        i += 1
                        e.HasMorePages = i < pages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        Public Shared Sub WritePdf(pages As List(Of PrintPage), stream As System.IO.Stream)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontFiles()
            Using doc As New PdfDocument()
                For Each p In pages
                    Dim pg = doc.AddPage()
                    pg.Width = XUnit.FromInch(p.Size.Width / 100)
                    pg.Height = XUnit.FromInch(p.Size.Height / 100)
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
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Drawing
    Public Class ImageSource
        Public Sub New(image As Image)
            Me.Image = image
        End Sub
        Public ReadOnly Property Image As Image
    End Class

    ' A file that imports DevExpress.XtraPrinting and writes Drawing.FontStyle.Bold or Drawing.Color.Black reaches this
    ' namespace; these hand on System.Drawing's values.
    Public NotInheritable Class FontStyle
        Public Const Bold As System.Drawing.FontStyle = System.Drawing.FontStyle.Bold
    End Class

    Public NotInheritable Class Color
        Public Shared ReadOnly Property Black As System.Drawing.Color = System.Drawing.Color.Black
    End Class
End Namespace
