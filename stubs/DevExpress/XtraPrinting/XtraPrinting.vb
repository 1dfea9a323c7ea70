' Stand-in for DevExpress XtraPrinting (not served by any registry here), on System.Drawing: brick styles, alignments,
' image sources, and the printed pages of a report (drawn for the preview, the printer, and PDF through PDFsharp).
' Page units are hundredths of an inch, as in XtraReports.
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace DevExpress.XtraPrinting
    ''' <summary>
    ''' DevExpress's TextAlignment also has justified members (TopJustify, MiddleJustify,
    ''' BottomJustify), but this stub has only these nine placements.
    ''' </summary>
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

    ''' <summary>
    ''' DevExpress's ImageSizeMode has more modes, such as AutoSize, CenterImage and Squeeze, but
    ''' this stub has only these three.
    ''' </summary>
    Public Enum ImageSizeMode
        Normal
        StretchImage
        ZoomImage
    End Enum

    ''' <summary>
    ''' This stub's style carries only a font, whereas DevExpress's BrickStyle also holds colors,
    ''' borders, padding and text alignment.
    ''' </summary>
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
                Dim cv As New GdiPageCanvas(g, 100)
                Dim lines = PageCanvas.WrapLines(s, If(maxWidth > 0, maxWidth, Single.MaxValue), Function(x) cv.Measure(x, f))
                Return New SizeF(lines.Max(Function(x) cv.Measure(x, f)) + 4, lines.Count * LineHeight(f))
            End Using
        End Function

        Private Shared Function LineHeight(f As Font) As Single
            Return f.GetHeight(100)
        End Function

        Friend Sub Paint(cv As PageCanvas)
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
                Dim lines = If(it.WordWrap, PageCanvas.WrapLines(it.Text, r.Width - 4, Function(x) cv.Measure(x, f)), it.Text.Replace(vbCrLf, vbLf).Split(CChar(vbLf)).ToList())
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
                Paint(New GdiPageCanvas(g, 100))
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
                        pages(i).Paint(New GdiPageCanvas(e.Graphics, 100))
                        i += 1
                        e.HasMorePages = i < pages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        Public Shared Sub WritePdf(pages As List(Of PrintPage), stream As System.IO.Stream)
            Using doc As New PdfDocument()
                For Each p In pages
                    Dim pg = doc.AddPage()
                    pg.Width = XUnit.FromInch(p.Size.Width / 100)
                    pg.Height = XUnit.FromInch(p.Size.Height / 100)
                    Using g = XGraphics.FromPdfPage(pg)
                        p.Paint(New PdfPageCanvas(g, 100))
                    End Using
                Next
                If doc.PageCount = 0 Then doc.AddPage()
                doc.Save(stream, False)
            End Using
        End Sub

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
