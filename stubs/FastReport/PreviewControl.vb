' Stand-in for FastReport's preview (PreviewControl and the preview window), on System.Windows.Forms.
Namespace FastReport
    <Flags>
    Public Enum PreviewButtons
        None = 0
        Print = 1
        Open = 2
        Save = 4
        Email = 8
        Find = 16
        Zoom = 32
        Outline = 64
        PageSetup = 128
        Edit = 256
        Watermark = 512
        Navigator = 1024
        Close = 2048
        Design = 4096
        All = 8191
    End Enum

    <Flags>
    Public Enum PreviewExports
        None = 0
        Pdf = 1
    End Enum
End Namespace

Namespace FastReport.Preview
    Public Class PreviewControl
        Inherits UserControl
        Private ReadOnly _bar As New ToolStrip()
        Private ReadOnly _view As New PagesView(Me)
        Private ReadOnly _btnPrint, _btnOpen, _btnSave, _btnZoomIn, _btnZoomOut, _btnFirst, _btnPrev, _btnNext, _btnLast, _btnClose As ToolStripButton
        Private ReadOnly _lblPage As New ToolStripLabel()
        Private _buttons As PreviewButtons = PreviewButtons.All
        Private _report As Report
        Private _zoom As Single = 1

        Public Property Exports As PreviewExports = PreviewExports.Pdf
        Public Property PageOffset As Point = New Point(10, 10)
        ''' <summary>
        ''' Stored but never read in this stub, so setting it changes nothing on screen, unlike
        ''' FastReport, where it sets the preview's visual style.
        ''' </summary>
        Public Property UIStyle As Utils.UIStyle

        Public Sub New()
            _btnPrint = AddButton("Print", Sub() PrintPages())
            _btnOpen = AddButton("Open", Sub() OpenPrepared())
            _btnSave = AddButton("Save", Sub() SavePages())
            _btnZoomIn = AddButton("Zoom +", Sub() SetZoom(_zoom * 1.25F))
            _btnZoomOut = AddButton("Zoom -", Sub() SetZoom(_zoom / 1.25F))
            _btnFirst = AddButton("|<", Sub() GoToPage(0))
            _btnPrev = AddButton("<", Sub() GoToPage(CurrentPage - 1))
            _bar.Items.Add(_lblPage)
            _btnNext = AddButton(">", Sub() GoToPage(CurrentPage + 1))
            _btnLast = AddButton(">|", Sub() GoToPage(PageCount - 1))
            _btnClose = AddButton("Close", Sub() If FindForm() IsNot Nothing Then FindForm().Close())
            _view.Dock = DockStyle.Fill
            Controls.Add(_view)
            Controls.Add(_bar)
            AddHandler _view.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _view.Scroll, Sub() UpdatePageLabel()
            AddHandler _view.MouseWheel, Sub() UpdatePageLabel()
            Buttons = PreviewButtons.All
        End Sub

        Private Function AddButton(text As String, act As Action) As ToolStripButton
            Dim b As New ToolStripButton(text)
            AddHandler b.Click,
                Sub()
                    Try
                        act()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Preview", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End Sub
            _bar.Items.Add(b)
            Return b
        End Function

        ''' <summary>
        ''' Only Print, Open, Save, Zoom, Navigator and Close have buttons in this stub; the Email,
        ''' Find, Outline, PageSetup, Edit, Watermark and Design flags are kept in the value but
        ''' show nothing, unlike FastReport's preview toolbar, which has buttons for them.
        ''' </summary>
        Public Property Buttons As PreviewButtons
            Get
                Return _buttons
            End Get
            Set(value As PreviewButtons)
                _buttons = value
                _btnPrint.Visible = (value And PreviewButtons.Print) <> 0
                _btnOpen.Visible = (value And PreviewButtons.Open) <> 0
                _btnSave.Visible = (value And PreviewButtons.Save) <> 0
                _btnZoomIn.Visible = (value And PreviewButtons.Zoom) <> 0
                _btnZoomOut.Visible = (value And PreviewButtons.Zoom) <> 0
                For Each b As ToolStripItem In {_btnFirst, _btnPrev, _lblPage, _btnNext, _btnLast}
                    b.Visible = (value And PreviewButtons.Navigator) <> 0
                Next
                _btnClose.Visible = (value And PreviewButtons.Close) <> 0
            End Set
        End Property

        Friend ReadOnly Property Pages As List(Of PreparedPage)
            Get
                Return If(_report Is Nothing, New List(Of PreparedPage), _report.Prepared)
            End Get
        End Property

        Friend ReadOnly Property Zoom As Single
            Get
                Return _zoom
            End Get
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                Return Pages.Count
            End Get
        End Property

        Friend Sub SetReport(r As Report)
            _report = r
            _view.Relayout()
            GoToPage(0)
        End Sub

        Private Sub SetZoom(z As Single)
            Dim page = CurrentPage
            _zoom = Math.Max(0.25F, Math.Min(4, z))
            _view.Relayout()
            GoToPage(page)
        End Sub

        Private ReadOnly Property CurrentPage As Integer
            Get
                Return _view.PageAt(-_view.AutoScrollPosition.Y + _view.ClientSize.Height \ 3)
            End Get
        End Property

        Private Sub GoToPage(i As Integer)
            If PageCount = 0 Then
                UpdatePageLabel()
                Return
            End If
            i = Math.Max(0, Math.Min(PageCount - 1, i))
            _view.AutoScrollPosition = New Point(-_view.AutoScrollPosition.X, CInt(_view.PageRect(i).Top - PageOffset.Y))
            UpdatePageLabel()
        End Sub

        Private Sub UpdatePageLabel()
            _lblPage.Text = String.Format("{0} / {1}", If(PageCount = 0, 0, CurrentPage + 1), PageCount)
        End Sub

        Private Sub PrintPages()
            PreparedPage.Print(Pages, _report.FileName, True)
        End Sub

        Private Sub OpenPrepared()
            Using dlg As New OpenFileDialog With {.Filter = "Prepared report (*.fpx)|*.fpx"}
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                If _report Is Nothing Then _report = New Report()
                _report.LoadPrepared(dlg.FileName)
                SetReport(_report)
            End Using
        End Sub

        Private Sub SavePages()
            If _report Is Nothing Then Return
            Dim filter = "Prepared report (*.fpx)|*.fpx"
            ' PDF is the only export offered here, picked by the saved file's extension, unlike
            ' FastReport's preview, whose save menu lists many export formats.
            If (Exports And PreviewExports.Pdf) <> 0 Then filter = "PDF file (*.pdf)|*.pdf|" & filter
            Using dlg As New SaveFileDialog With {.Filter = filter, .FileName = IO.Path.GetFileNameWithoutExtension(_report.FileName)}
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                If dlg.FileName.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) Then
                    _report.Export(New Export.Pdf.PDFExport(), dlg.FileName)
                Else
                    _report.SavePrepared(dlg.FileName)
                End If
            End Using
        End Sub

        ' The pages one under the other, drawn when seen.
        Private Class PagesView
            Inherits Panel
            Private ReadOnly _owner As PreviewControl
            Private ReadOnly _cache As New Dictionary(Of Integer, Bitmap)
            Private _rects As New List(Of RectangleF)

            Public Sub New(owner As PreviewControl)
                _owner = owner
                DoubleBuffered = True
                AutoScroll = True
                BackColor = SystemColors.AppWorkspace
                SetStyle(ControlStyles.Selectable, True)
                TabStop = True
            End Sub

            Public Sub Relayout()
                For Each b In _cache.Values
                    b.Dispose()
                Next
                _cache.Clear()
                _rects = New List(Of RectangleF)
                Dim y As Single = _owner.PageOffset.Y
                Dim w As Single = 0
                For Each p In _owner.Pages
                    Dim r As New RectangleF(_owner.PageOffset.X, y, p.PaperWidth * Utils.Units.Millimeters * _owner.Zoom, p.PaperHeight * Utils.Units.Millimeters * _owner.Zoom)
                    _rects.Add(r)
                    y = r.Bottom + _owner.PageOffset.Y
                    w = Math.Max(w, r.Right + _owner.PageOffset.X)
                Next
                AutoScrollMinSize = New Size(CInt(w), CInt(y))
                Invalidate()
            End Sub

            Public Function PageRect(i As Integer) As RectangleF
                Return _rects(i)
            End Function

            Public Function PageAt(y As Integer) As Integer
                Dim i = _rects.FindLastIndex(Function(r) r.Top <= y)
                Return Math.Max(0, i)
            End Function

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                Focus()
                MyBase.OnMouseDown(e)
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim off = AutoScrollPosition
                For i = 0 To _rects.Count - 1
                    Dim r = _rects(i)
                    r.Offset(off.X, off.Y)
                    If Not r.IntersectsWith(e.ClipRectangle) Then Continue For
                    Dim bmp As Bitmap = Nothing
                    If Not _cache.TryGetValue(i, bmp) Then
                        bmp = _owner.Pages(i).Render(_owner.Zoom)
                        _cache(i) = bmp
                    End If
                    e.Graphics.FillRectangle(Brushes.Gray, r.X + 3, r.Y + 3, r.Width, r.Height)
                    e.Graphics.DrawImage(bmp, r.X, r.Y, bmp.Width, bmp.Height)
                Next
            End Sub
        End Class
    End Class

    ' The window that Report.Show and ShowPrepared open when no PreviewControl is set.
    Friend Class PreviewForm
        Inherits Form

        Public Sub New(r As Report)
            Dim s = EnvironmentSettings.CurrentPreview
            Dim pc As New PreviewControl With {.Dock = DockStyle.Fill, .Buttons = s.Buttons}
            Controls.Add(pc)
            Text = If(s.Text <> "", s.Text, If(r.FileName <> "", IO.Path.GetFileNameWithoutExtension(r.FileName), "Preview"))
            If s.Icon IsNot Nothing Then Icon = s.Icon
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            AddHandler KeyDown, Sub(o, e) If e.KeyCode = Keys.Escape Then Close()
            pc.SetReport(r)
        End Sub
    End Class
End Namespace
