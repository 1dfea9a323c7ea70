' Stand-in for DevExpress XtraReports (not served by any registry here), on System.Drawing: a report of bands with labels,
' page info and pictures, whose detail band prints a grid's rows (PrintableComponentContainer); pages go to the preview,
' the printer and PDF. Units are hundredths of an inch.
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Public Enum RightToLeftLayout
        No
        Yes
    End Enum

    Public Enum PrintOnPages
        AllPages
        LastPage
        NotWithReportFooter
    End Enum

    Public Class XRControl
        Public Property LocationF As PointF
        Public Property SizeF As SizeF
        Public Property Font As Font = New Font("Arial", 9.75F)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Transparent
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft

        Public Property LeftF As Single
            Get
                Return LocationF.X
            End Get
            Set(value As Single)
                LocationF = New PointF(value, LocationF.Y)
            End Set
        End Property

        Public Property TopF As Single
            Get
                Return LocationF.Y
            End Get
            Set(value As Single)
                LocationF = New PointF(LocationF.X, value)
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        ' What the control prints at a place of its band (x and y already on the page).
        Friend Overridable Function Items(x As Single, y As Single) As IEnumerable(Of PrintItem)
            Return {New PrintItem With {.Rect = New RectangleF(x, y, SizeF.Width, SizeF.Height), .Font = Font, .ForeColor = ForeColor, .BackColor = BackColor, .Align = TextAlignment}}
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Text As String = ""
        Public Property AutoWidth As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean = True

        Friend Overrides Function Items(x As Single, y As Single) As IEnumerable(Of PrintItem)
            Dim it = MyBase.Items(x, y).First()
            it.Text = If(Multiline, Text, Text.Replace(vbCrLf, " ").Replace(vbLf, " "))
            it.WordWrap = WordWrap
            If AutoWidth Then it.Rect.Width = PrintPage.MeasureText(it.Text, Font, 0).Width
            Return {it}
        End Function
    End Class

    Public Class XRPageInfo
        Inherits XRControl
        Public Property TextFormatString As String = "{0}"

        Friend Overrides Function Items(x As Single, y As Single) As IEnumerable(Of PrintItem)
            Dim it = MyBase.Items(x, y).First()
            it.PageInfoFormat = TextFormatString
            Return {it}
        End Function
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property ImageSource As DevExpress.XtraPrinting.Drawing.ImageSource
        Public Property Sizing As ImageSizeMode

        Friend Overrides Function Items(x As Single, y As Single) As IEnumerable(Of PrintItem)
            If ImageSource Is Nothing OrElse ImageSource.Image Is Nothing Then Return {}
            Return {New PrintItem With {.Rect = New RectangleF(x, y, SizeF.Width, SizeF.Height), .Image = ImageSource.Image, .Sizing = Sizing}}
        End Function
    End Class

    ' Prints a grid as shown: its visible columns (widths fitted to the page) over its rows, the headers on every page.
    Public Class PrintableComponentContainer
        Inherits XRControl
        Public Property PrintableComponent As Object

        Friend Function Table(ByRef widths As Single()) As List(Of String())
            ' In this stub, only a GridControl whose main view is a GridView yields rows, and any
            ' other component prints nothing, whereas DevExpress prints any printable component
            ' placed here.
            Dim grid = TryCast(PrintableComponent, DevExpress.XtraGrid.GridControl)
            Dim view = If(grid Is Nothing, Nothing, TryCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView))
            If view Is Nothing Then Return New List(Of String())
            widths = view.ShownColumns().Select(Function(c) CSng(Math.Max(20, c.Width))).ToArray()
            Return view.TableText(False)
        End Function
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)
    End Class

    Public Class Band
        Public ReadOnly Property Controls As New XRControlCollection()
        Public Property HeightF As Single
        Public Property Report As XtraReport

        ' The band's height: its own, or down to its lowest control.
        Friend Function ContentHeight() As Single
            Return Math.Max(HeightF, If(Controls.Count = 0, 0, Controls.Max(Function(c) c.TopF + c.HeightF)))
        End Function
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
        Public Property PrintOn As PrintOnPages
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class BandCollection
        Inherits Collection(Of Band)
        Private ReadOnly _owner As XtraReport
        Friend Sub New(owner As XtraReport)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Band)
            item.Report = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public NotInheritable Class BestSizeEstimator
        ''' <summary>
        ''' The dpi argument is ignored in this stub, and the size always comes back in hundredths
        ''' of an inch, whereas DevExpress measures in the units of the dpi it is given.
        ''' </summary>
        Public Shared Function GetBoundsToFitText(text As String, style As BrickStyle, maxWidth As Single, dpi As Single) As RectangleF
            Return New RectangleF(PointF.Empty, PrintPage.MeasureText(text, style.Font, maxWidth))
        End Function
    End Class

    Public Class XtraReport
        Inherits System.ComponentModel.Component
        Private Shared ReadOnly _paper As New Dictionary(Of PaperKind, Size) From {
            {PaperKind.A3, New Size(1169, 1654)}, {PaperKind.A4, New Size(827, 1169)}, {PaperKind.A5, New Size(583, 827)},
            {PaperKind.Letter, New Size(850, 1100)}, {PaperKind.Legal, New Size(850, 1400)}}

        Public Sub New()
            Bands = New BandCollection(Me)
        End Sub

        Public ReadOnly Property Bands As BandCollection
        Public Property DisplayName As String = ""
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property RightToLeft As RightToLeft = RightToLeft.No
        Public Property RightToLeftLayout As RightToLeftLayout = RightToLeftLayout.No
        Public Property ShowPreviewMarginLines As Boolean = True

        Private ReadOnly Property PageSize As Size
            Get
                Dim s As Size
                ' Paper kinds other than A3, A4, A5, Letter and Legal fall back to A4 size in this
                ' stub, whereas DevExpress sizes the page for the chosen kind.
                If Not _paper.TryGetValue(PaperKind, s) Then s = _paper(PaperKind.A4)
                Return If(Landscape, New Size(s.Height, s.Width), s)
            End Get
        End Property

        Public ReadOnly Property PageWidth As Integer
            Get
                Return PageSize.Width
            End Get
        End Property

        Public Sub ExportToPdf(stream As System.IO.Stream)
            PrintPage.WritePdf(CreatePages(), stream)
        End Sub

        Public Sub ExportToPdf(path As String)
            Using fs = System.IO.File.Create(path)
                ExportToPdf(fs)
            End Using
        End Sub

        ' Lays the bands out on pages: page header on top of each page, the detail (with the grid's rows flowing over
        ' pages), the report footer after it, the page footer at the bottom of every page or of the last one.
        Friend Function CreatePages() As List(Of PrintPage)
            Dim pages As New List(Of PrintPage)
            Dim size = PageSize
            Dim left = Margins.Left, width = size.Width - Margins.Left - Margins.Right
            Dim header = Bands.OfType(Of PageHeaderBand)().FirstOrDefault()
            Dim footer = Bands.OfType(Of PageFooterBand)().FirstOrDefault()
            Dim everyPageFooter = If(footer IsNot Nothing AndAlso footer.PrintOn <> PrintOnPages.LastPage, footer.ContentHeight(), 0)
            Dim bottom = size.Height - Margins.Bottom - everyPageFooter
            Dim page As PrintPage = Nothing
            Dim y As Single
            Dim rtl = RightToLeftLayout = RightToLeftLayout.Yes
            Dim place = Sub(b As Band)
                            For Each c In b.Controls
                                If TypeOf c Is PrintableComponentContainer Then Continue For
                                Dim x = If(rtl, left + width - c.LeftF - c.SizeF.Width, left + c.LeftF)
                                page.Items.AddRange(c.Items(x, y + c.TopF))
                            Next
                            y += b.ContentHeight()
                        End Sub
            Dim newPage = Sub()
                              page = New PrintPage With {.Size = size}
                              pages.Add(page)
                              y = Margins.Top
                              If header IsNot Nothing Then place(header)
                          End Sub
            newPage()
            For Each d In Bands.OfType(Of DetailBand)()
                place(d)
                For Each pc In d.Controls.OfType(Of PrintableComponentContainer)()
                    Dim widths As Single() = Nothing
                    Dim rows = pc.Table(widths)
                    If rows.Count = 0 Then Continue For
                    Dim k = width / widths.Sum()
                    widths = widths.Select(Function(w) w * k).ToArray()
                    If rtl OrElse RightToLeft = RightToLeft.Yes Then
                        widths = widths.Reverse().ToArray()
                        rows = rows.Select(Function(r) r.Reverse().ToArray()).ToList()
                    End If
                    Dim f As New Font("Tahoma", 8.25F)
                    Dim hf As New Font(f, FontStyle.Bold)
                    Dim rowH = f.GetHeight(100) + 6
                    Dim addRow = Sub(cells As String(), isHeader As Boolean)
                                     Dim x As Single = left
                                     For i = 0 To cells.Length - 1
                                         Dim numeric = Not isHeader AndAlso Decimal.TryParse(cells(i), Nothing)
                                         page.Items.Add(New PrintItem With {.Rect = New RectangleF(x, y, widths(i), rowH), .Text = cells(i), .Font = If(isHeader, hf, f),
                                             .BackColor = If(isHeader, Color.Gainsboro, Color.Transparent), .Border = True,
                                             .Align = If(numeric, TextAlignment.MiddleRight, If(RightToLeft = RightToLeft.Yes, TextAlignment.MiddleRight, TextAlignment.MiddleLeft))})
                                         x += widths(i)
                                     Next
                                     y += rowH
                                 End Sub
                    addRow(rows(0), True)
                    For Each r In rows.Skip(1)
                        If y + rowH > bottom Then
                            newPage()
                            addRow(rows(0), True)
                        End If
                        addRow(r, False)
                    Next
                Next
            Next
            Dim reportFooterPage As PrintPage = Nothing
            For Each rf In Bands.OfType(Of ReportFooterBand)()
                If y + rf.ContentHeight() > bottom Then newPage()
                place(rf)
                reportFooterPage = page
            Next
            If footer IsNot Nothing Then
                Dim fh = footer.ContentHeight()
                If footer.PrintOn = PrintOnPages.LastPage AndAlso y + fh > size.Height - Margins.Bottom Then newPage()
                For Each p In pages
                    If footer.PrintOn = PrintOnPages.LastPage AndAlso p IsNot pages.Last() Then Continue For
                    If footer.PrintOn = PrintOnPages.NotWithReportFooter AndAlso p Is reportFooterPage Then Continue For
                    page = p
                    y = size.Height - Margins.Bottom - fh
                    place(footer)
                Next
            End If
            For i = 0 To pages.Count - 1
                For Each it In pages(i).Items.Where(Function(x) x.PageInfoFormat IsNot Nothing)
                    it.Text = String.Format(it.PageInfoFormat, i + 1, pages.Count)
                Next
            Next
            Return pages
        End Function
    End Class

    ' Shows a report's pages in a preview window (with print and PDF export).
    Public Class ReportPrintTool
        Private ReadOnly _report As XtraReport

        ''' <summary>
        ''' createDocument is ignored in this stub, and the pages are laid out only when the preview
        ''' form is built, whereas DevExpress creates the document here when the flag is true.
        ''' </summary>
        Public Sub New(report As XtraReport, Optional createDocument As Boolean = True)
            _report = report
        End Sub

        Public Sub ShowPreview()
            Dim f As New ReportPreviewForm(_report)
            f.Show()
        End Sub

        ''' <summary>
        ''' This stub opens the same toolbar preview as ShowPreview, whereas DevExpress shows a
        ''' ribbon-based preview form.
        ''' </summary>
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub
    End Class

    Friend Class ReportPreviewForm
        Inherits Form
        Private ReadOnly _report As XtraReport
        Private ReadOnly _pages As List(Of PrintPage)
        Private ReadOnly _view As New PagesPanel()

        Public Sub New(report As XtraReport)
            _report = report
            _pages = report.CreatePages()
            _view.Pages = _pages
            Text = If(report.DisplayName <> "", report.DisplayName, "Print Preview")
            Size = New Size(1000, 750)
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip()
            AddButton(bar, "Print", Sub() PrintPage.Print(_pages, Text, _report.Landscape))
            AddButton(bar, "Export to PDF", AddressOf SavePdf)
            AddButton(bar, "Zoom +", Sub() _view.SetZoom(_view.Zoom * 1.25F))
            AddButton(bar, "Zoom -", Sub() _view.SetZoom(_view.Zoom / 1.25F))
            bar.Items.Add(New ToolStripLabel(String.Format("{0} page(s)", _pages.Count)))
            AddButton(bar, "Close", AddressOf Close)
            Controls.Add(_view)
            Controls.Add(bar)
            _view.SetZoom(1)
        End Sub

        Private Sub AddButton(bar As ToolStrip, text As String, act As Action)
            AddHandler bar.Items.Add(text).Click,
                Sub()
                    Try
                        act()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End Sub
        End Sub

        Private Sub SavePdf()
            Using dlg As New SaveFileDialog With {.Filter = "PDF file (*.pdf)|*.pdf", .FileName = Text}
                If dlg.ShowDialog() = DialogResult.OK Then _report.ExportToPdf(dlg.FileName)
            End Using
        End Sub

        ' The pages one under the other, each drawn when it comes into view.
        Private Class PagesPanel
            Inherits Panel
            Private ReadOnly _cache As New Dictionary(Of Integer, Bitmap)
            Public Pages As List(Of PrintPage)
            Public Zoom As Single = 1

            Public Sub New()
                Dock = DockStyle.Fill
                AutoScroll = True
                DoubleBuffered = True
                BackColor = SystemColors.AppWorkspace
            End Sub

            Private Function PageRect(i As Integer) As Rectangle
                Dim k = 0.96F * Zoom
                Dim y = 10
                For j = 0 To i - 1
                    y += CInt(Pages(j).Size.Height * k) + 10
                Next
                Return New Rectangle(10, y, CInt(Pages(i).Size.Width * k), CInt(Pages(i).Size.Height * k))
            End Function

            Public Sub SetZoom(z As Single)
                Zoom = Math.Max(0.25F, Math.Min(4, z))
                For Each b In _cache.Values
                    b.Dispose()
                Next
                _cache.Clear()
                Dim last = If(Pages.Count = 0, New Rectangle(), PageRect(Pages.Count - 1))
                AutoScrollMinSize = New Size(last.Right + 10, last.Bottom + 10)
                Invalidate()
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                For i = 0 To Pages.Count - 1
                    Dim r = PageRect(i)
                    r.Offset(AutoScrollPosition)
                    If Not r.IntersectsWith(e.ClipRectangle) Then Continue For
                    Dim bmp As Bitmap = Nothing
                    If Not _cache.TryGetValue(i, bmp) Then
                        bmp = Pages(i).Render(Zoom)
                        _cache(i) = bmp
                    End If
                    e.Graphics.DrawImage(bmp, r.X, r.Y, bmp.Width, bmp.Height)
                Next
            End Sub
        End Class
    End Class
End Namespace
