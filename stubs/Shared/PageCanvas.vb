' Part of the stand-ins for DevExpress XtraPrinting and FastReport (not served by any registry here), compiled into both:
' a report page drawn on the screen or a printer (GDI+) and into a PDF page (PDFsharp, with the system's TrueType fonts).
' A canvas works in page units of 1/UnitsPerInch inch.
Imports PdfSharp.Drawing

Friend MustInherit Class PageCanvas
    Protected ReadOnly UnitsPerInch As Single

    Protected Sub New(UnitsPerInch As Single)
        Me.UnitsPerInch = UnitsPerInch
    End Sub

    Public MustOverride Sub Fill(c As Color, r As RectangleF)
    Public MustOverride Sub Line(c As Color, width As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
    Public MustOverride Function Measure(s As String, f As Font) As Single
    Public MustOverride Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
    Public MustOverride Sub Picture(img As Image, r As RectangleF)

    Public Sub Frame(c As Color, r As RectangleF)
        Line(c, 1, r.Left, r.Top, r.Right, r.Top)
        Line(c, 1, r.Right, r.Top, r.Right, r.Bottom)
        Line(c, 1, r.Right, r.Bottom, r.Left, r.Bottom)
        Line(c, 1, r.Left, r.Bottom, r.Left, r.Top)
    End Sub

    ''' <summary>The text's lines, each broken at spaces to fit the width.</summary>
    Public Shared Function WrapLines(s As String, width As Single, measure As Func(Of String, Single)) As List(Of String)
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
End Class

Friend Class GdiPageCanvas
    Inherits PageCanvas
    Private ReadOnly _g As Graphics
    Private ReadOnly _fmt As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)

    Public Sub New(g As Graphics, UnitsPerInch As Single)
        MyBase.New(UnitsPerInch)
        _g = g
        _fmt.FormatFlags = _fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        _g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
    End Sub

    Private Function Units(f As Font) As Font
        Return New Font(f.FontFamily, f.SizeInPoints * UnitsPerInch / 72, f.Style, GraphicsUnit.World)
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

Friend Class PdfPageCanvas
    Inherits PageCanvas
    Private ReadOnly _g As XGraphics

    Public Sub New(g As XGraphics, UnitsPerInch As Single)
        MyBase.New(UnitsPerInch)
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontFiles()
        _g = g
        _g.ScaleTransform(72 / UnitsPerInch)
    End Sub

    Private Function Units(f As Font) As XFont
        ' Masking the style with 3 keeps only bold and italic, so underline and strikeout are lost
        ' in this PDF, unlike DevExpress and FastReport PDF exports, which keep them; the screen
        ' canvas passes the full style.
        Return New XFont(f.FontFamily.Name, f.SizeInPoints * UnitsPerInch / 72, CType(CInt(f.Style) And 3, XFontStyleEx))
    End Function

    Public Overrides Sub Fill(c As Color, r As RectangleF)
        _g.DrawRectangle(New XSolidBrush(XColor.FromArgb(c.ToArgb())), r.X, r.Y, r.Width, r.Height)
    End Sub

    Public Overrides Sub Line(c As Color, width As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
        _g.DrawLine(New XPen(XColor.FromArgb(c.ToArgb()), width), x1, y1, x2, y2)
    End Sub

    Public Overrides Function Measure(s As String, f As Font) As Single
        Return CSng(_g.MeasureString(s, Units(f)).Width)
    End Function

    Public Overrides Sub Text(s As String, f As Font, c As Color, x As Single, y As Single)
        _g.DrawString(s, Units(f), New XSolidBrush(XColor.FromArgb(c.ToArgb())), x, y, XStringFormats.TopLeft)
    End Sub

    Public Overrides Sub Picture(img As Image, r As RectangleF)
        Dim ms As New System.IO.MemoryStream()
        img.Save(ms, Drawing.Imaging.ImageFormat.Png)
        ms.Position = 0
        _g.DrawImage(XImage.FromStream(ms), r.X, r.Y, r.Width, r.Height)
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
