' Stand-in for DevExpress XtraBars.Navigation (navigation pane and pages) (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation

    Public Enum NavigationPaneState
        [Default] = 0
        Regular = 1
        Expanded = 2
        Collapsed = 3
    End Enum

    Public Class NavigationPageImageOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    Public Class NavigationPageBase
        Inherits Panel
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Dim pane = TryCast(Parent, NavigationPane)
                If pane IsNot Nothing Then pane.RefreshButtons()
            End Set
        End Property
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
        Public ReadOnly Property ImageOptions As New NavigationPageImageOptions()
    End Class

    Public Class NavigationPageProperties
        ''' <summary>
        ''' Both flags are stored but never read in this stub, which draws no page header. In
        ''' DevExpress they show or hide the expand and collapse buttons in the page header.
        ''' </summary>
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowCollapseButton As Boolean = True
    End Class

    ''' A strip of page buttons beside the selected page. Collapsed, only the strip shows; a click on a page
    ''' button selects that page and opens the pane to RegularSize, a click on the selected page's button
    ''' collapses it again.
    Public Class NavigationPane
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _buttons As New FlowLayoutPanel() With {.FlowDirection = FlowDirection.TopDown, .Width = 32, .WrapContents = False}
        Private _selected As NavigationPageBase
        Private _state As NavigationPaneState = NavigationPaneState.Default

        Public Sub New()
            Pages = New PageCollection(Me)
            Controls.Add(_buttons)
        End Sub

        Public ReadOnly Property Pages As PageCollection
        Public ReadOnly Property PageProperties As New NavigationPageProperties()
        Public Property RegularSize As Size = New Size(200, 300)

        Public Property SelectedPage As NavigationPageBase
            Get
                Return _selected
            End Get
            Set(value As NavigationPageBase)
                If _selected Is value Then Return
                _selected = value
                ShowSelected()
            End Set
        End Property

        Public Property State As NavigationPaneState
            Get
                Return _state
            End Get
            Set(value As NavigationPaneState)
                If _state = value Then Return
                _state = value
                Width = If(value = NavigationPaneState.Collapsed, _buttons.Width, Math.Max(RegularSize.Width, _buttons.Width + 50))
                ShowSelected()
            End Set
        End Property

        Private Sub ShowSelected()
            For Each p In Pages
                p.Visible = p Is _selected AndAlso _state <> NavigationPaneState.Collapsed
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, NavigationPageBase)
            If p IsNot Nothing AndAlso Not Pages.Contains(p) Then Pages.Add(p)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim onRight = Dock = DockStyle.Right
            _buttons.Bounds = New Rectangle(If(onRight, ClientSize.Width - _buttons.Width, 0), 0, _buttons.Width, ClientSize.Height)
            Dim area As New Rectangle(If(onRight, 0, _buttons.Width), 0, Math.Max(0, ClientSize.Width - _buttons.Width), ClientSize.Height)
            For Each p In Pages
                p.Bounds = area
            Next
        End Sub

        Friend Sub RefreshButtons()
            _buttons.Controls.Clear()
            For Each p In Pages
                Dim page = p
                Dim b As New Button() With {.Size = New Size(28, 28), .Margin = New Padding(2), .FlatStyle = FlatStyle.Flat}
                Dim np = TryCast(p, NavigationPage)
                Dim img As Image = Nothing
                If np IsNot Nothing Then img = If(np.ImageOptions.Image, If(np.ImageOptions.SvgImage IsNot Nothing, np.ImageOptions.SvgImage.Render(If(np.ImageOptions.SvgImageSize.IsEmpty, New Size(16, 16), np.ImageOptions.SvgImageSize)), Nothing))
                If img IsNot Nothing Then b.Image = img Else b.Text = If(page.Caption <> "", page.Caption.Substring(0, 1), "?")
                AddHandler b.Click, Sub(s, e) ButtonClicked(page)
                _buttons.Controls.Add(b)
            Next
        End Sub

        Private Sub ButtonClicked(page As NavigationPageBase)
            If page Is _selected AndAlso _state <> NavigationPaneState.Collapsed Then
                State = NavigationPaneState.Collapsed
            Else
                SelectedPage = page
                State = NavigationPaneState.Expanded
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshButtons()
            ShowSelected()
        End Sub

        Public Class PageCollection
            Inherits Collection(Of NavigationPageBase)
            Private ReadOnly _pane As NavigationPane
            Friend Sub New(pane As NavigationPane)
                _pane = pane
            End Sub
            Public Sub AddRange(pages As NavigationPageBase())
                For Each p In pages
                    If Not Contains(p) Then Add(p)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As NavigationPageBase)
                MyBase.InsertItem(index, item)
                If item.Parent IsNot _pane Then _pane.Controls.Add(item)
                If _pane._selected Is Nothing Then _pane._selected = item
                _pane.RefreshButtons()
                _pane.ShowSelected()
            End Sub
        End Class
    End Class

End Namespace
