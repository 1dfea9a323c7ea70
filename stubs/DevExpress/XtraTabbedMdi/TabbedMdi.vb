' Stand-in for DevExpress XtraTabbedMdi (MDI children shown as tabs) (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraTabbedMdi

    Public Class XtraMdiTabPage
        Friend Sub New(child As Form)
            MdiChild = child
        End Sub
        Public ReadOnly Property MdiChild As Form
        Public ReadOnly Property Text As String
            Get
                Return MdiChild.Text
            End Get
        End Property
    End Class

    Public Class MdiTabPageEventArgs
        Inherits EventArgs
        Public Sub New(page As XtraMdiTabPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As XtraMdiTabPage
    End Class

    Public Delegate Sub MdiTabPageEventHandler(sender As Object, e As MdiTabPageEventArgs)

    ''' Shows the MDI children of MdiParent as tabs over the MDI area: a tab per shown child, selecting a tab
    ''' activates its child, the cross on a tab (or a middle click) closes it.
    Public Class XtraTabbedMdiManager
        Inherits Component

        Private _parent As Form
        Private _client As MdiClient
        Private ReadOnly _pageList As New List(Of XtraMdiTabPage)
        Private _selected As XtraMdiTabPage
        Private ReadOnly _strip As TabStrip

        Public Event PageAdded As MdiTabPageEventHandler
        Public Event PageRemoved As MdiTabPageEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            _strip = New TabStrip(Me)
            Pages = New ReadOnlyCollection(Of XtraMdiTabPage)(_pageList)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Pages is a read-only wrapper over the internal list, not DevExpress's
        ''' XtraMdiTabPageCollection, so callers can only enumerate it or index it by position.
        ''' </summary>
        Public ReadOnly Property Pages As ReadOnlyCollection(Of XtraMdiTabPage)

        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(value As Form)
                If _parent Is value Then Return
                If _parent IsNot Nothing Then
                    RemoveHandler _parent.MdiChildActivate, AddressOf ChildActivated
                    RemoveHandler _parent.ControlAdded, AddressOf ParentControlAdded
                    _parent.Controls.Remove(_strip)
                End If
                _parent = value
                _client = Nothing
                If value Is Nothing Then Return
                AddHandler value.MdiChildActivate, AddressOf ChildActivated
                AddHandler value.ControlAdded, AddressOf ParentControlAdded
                For Each c As Control In value.Controls
                    If TypeOf c Is MdiClient Then AttachClient(CType(c, MdiClient))
                Next
            End Set
        End Property

        Public Property SelectedPage As XtraMdiTabPage
            Get
                Return _selected
            End Get
            Set(value As XtraMdiTabPage)
                If value Is Nothing OrElse Not _pageList.Contains(value) Then Return
                value.MdiChild.BringToFront()
                value.MdiChild.Activate()
                Select_(value)
            End Set
        End Property

        Private Sub Select_(page As XtraMdiTabPage)
            If _selected Is page Then Return
            _selected = page
            _strip.Invalidate()
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ParentControlAdded(sender As Object, e As ControlEventArgs)
            If TypeOf e.Control Is MdiClient Then AttachClient(CType(e.Control, MdiClient))
        End Sub

        Private Sub AttachClient(client As MdiClient)
            If _client Is client Then Return
            _client = client
            AddHandler client.ControlAdded, AddressOf ChildAdded
            For Each f In client.Controls.OfType(Of Form)
                ChildAdded(client, New ControlEventArgs(f))
            Next
            ' The tab strip sits just outside the MDI area, inside whatever else is docked on the form.
            _strip.Dock = DockStyle.Top
            _parent.Controls.Add(_strip)
            _parent.Controls.SetChildIndex(_strip, _parent.Controls.GetChildIndex(client) + 1)
        End Sub

        Private Sub ChildAdded(sender As Object, e As ControlEventArgs)
            Dim f = TryCast(e.Control, Form)
            If f Is Nothing Then Return
            f.FormBorderStyle = FormBorderStyle.None
            ' A tab already fills the MDI area; Mono's MDI layout and the fill would resize a maximized child back and forth for ever.
            If f.WindowState = FormWindowState.Maximized Then f.WindowState = FormWindowState.Normal
            f.Dock = DockStyle.Fill
            AddHandler f.VisibleChanged, AddressOf ChildVisibleChanged
            AddHandler f.FormClosed, AddressOf ChildClosed
            AddHandler f.TextChanged, Sub(s, a) _strip.Invalidate()
            If f.Visible Then AddPage(f)
        End Sub

        Private Sub ChildVisibleChanged(sender As Object, e As EventArgs)
            Dim f = CType(sender, Form)
            If f.Visible Then AddPage(f)
        End Sub

        Private Sub ChildActivated(sender As Object, e As EventArgs)
            Dim f = _parent.ActiveMdiChild
            If f Is Nothing Then Return
            Select_(AddPage(f))
        End Sub

        Private Function AddPage(f As Form) As XtraMdiTabPage
            Dim page = _pageList.FirstOrDefault(Function(p) p.MdiChild Is f)
            If page IsNot Nothing Then Return page
            page = New XtraMdiTabPage(f)
            _pageList.Add(page)
            _strip.Invalidate()
            RaiseEvent PageAdded(Me, New MdiTabPageEventArgs(page))
            Select_(page)
            Return page
        End Function

        Private Sub ChildClosed(sender As Object, e As FormClosedEventArgs)
            Dim page = _pageList.FirstOrDefault(Function(p) p.MdiChild Is sender)
            If page Is Nothing Then Return
            Dim i = _pageList.IndexOf(page)
            _pageList.Remove(page)
            _strip.Invalidate()
            RaiseEvent PageRemoved(Me, New MdiTabPageEventArgs(page))
            If _selected Is page Then
                _selected = Nothing
                If _pageList.Count > 0 Then SelectedPage = _pageList(Math.Min(i, _pageList.Count - 1)) Else RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ''' The row of tabs: one per page, the selected one highlighted, a cross to close.
        Private Class TabStrip
            Inherits Control

            Private ReadOnly _owner As XtraTabbedMdiManager
            Private Const CloseWidth As Integer = 18

            Public Sub New(owner As XtraTabbedMdiManager)
                _owner = owner
                DoubleBuffered = True
                Height = 26
            End Sub

            Private Iterator Function Tabs() As IEnumerable(Of KeyValuePair(Of XtraMdiTabPage, Rectangle))
                ' Tabs are laid out in a single row that never scrolls or wraps, so tabs past the
                ' strip's right edge can be neither seen nor clicked; DevExpress shows header
                ' buttons for scrolling through tabs that do not fit.
                Dim x = 2
                Using g = CreateGraphics()
                    For Each p In _owner._pageList
                        Dim w = CInt(g.MeasureString(p.Text, Font).Width) + 12 + CloseWidth
                        Yield New KeyValuePair(Of XtraMdiTabPage, Rectangle)(p, New Rectangle(x, 2, w, Height - 3))
                        x += w + 2
                    Next
                End Using
            End Function

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim g = e.Graphics
                g.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
                For Each t In Tabs()
                    Dim r = t.Value
                    Dim sel = t.Key Is _owner._selected
                    g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.Control), r)
                    g.DrawRectangle(SystemPens.ControlDark, r)
                    Using f As New Font(Font, If(sel, FontStyle.Bold, FontStyle.Regular))
                        TextRenderer.DrawText(g, t.Key.Text, f, New Rectangle(r.X + 4, r.Y, r.Width - CloseWidth - 4, r.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                    End Using
                    TextRenderer.DrawText(g, "×", Font, New Rectangle(r.Right - CloseWidth, r.Y, CloseWidth, r.Height), SystemColors.ControlDarkDark, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                Next
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                For Each t In Tabs().ToList()
                    If Not t.Value.Contains(e.Location) Then Continue For
                    If e.Button = MouseButtons.Middle OrElse (e.Button = MouseButtons.Left AndAlso e.X >= t.Value.Right - CloseWidth) Then
                        t.Key.MdiChild.Close()
                    ElseIf e.Button = MouseButtons.Left Then
                        _owner.SelectedPage = t.Key
                    End If
                    Return
                Next
            End Sub
        End Class
    End Class

End Namespace
