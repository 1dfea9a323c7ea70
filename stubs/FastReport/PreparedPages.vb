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
        Friend Sub Paint(cv As PageCanvas)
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
                Dim lines = PageCanvas.WrapLines(t.Text, r.Width - 4, Function(s) cv.Measure(s, t.Font))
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
        Friend Function Render(zoom As Single) As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, CInt(PaperWidth * Utils.Units.Millimeters * zoom)), Math.Max(1, CInt(PaperHeight * Utils.Units.Millimeters * zoom)))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(zoom, zoom)
                Paint(New GdiPageCanvas(g, 96))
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
                        pages(i).Paint(New GdiPageCanvas(e.Graphics, 96))
                        i += 1
                        e.HasMorePages = i < pages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        Public Shared Sub WritePdf(pages As List(Of PreparedPage), stream As System.IO.Stream)
            Using doc As New PdfDocument()
                For Each p In pages
                    Dim pg = doc.AddPage()
                    pg.Width = XUnit.FromMillimeter(p.PaperWidth)
                    pg.Height = XUnit.FromMillimeter(p.PaperHeight)
                    Using g = XGraphics.FromPdfPage(pg)
                        p.Paint(New PdfPageCanvas(g, 96))
                    End Using
                Next
                If doc.PageCount = 0 Then doc.AddPage()
                doc.Save(stream, False)
            End Using
        End Sub

#End Region
    End Class
End Namespace
