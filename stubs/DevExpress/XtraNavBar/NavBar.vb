' Stand-in for DevExpress XtraNavBar (navigation bar of groups and item links) (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default] = 0
        SmallIconsText = 1
        LargeIconsText = 2
        SmallIconsList = 3
        LargeIconsList = 4
        ControlContainer = 5
    End Enum

    Public Enum NavBarViewKind
        [Default] = 0
        ExplorerBar = 1
        SideBar = 2
        NavigationPane = 3
    End Enum

    Public Class NavBarImageOptions
        Public Property SvgImage As Svg.SvgImage
        Public Property SmallImageSize As Size
        Public Property SmallImage As Image
        Public Property LargeImage As Image
    End Class

    Public Class NavBarItem
        Inherits Component

        Private _caption As String = ""

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public ReadOnly Property ImageOptions As New NavBarImageOptions()
        Friend Property NavBar As NavBarControl

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If NavBar IsNot Nothing Then NavBar.Relayout()
            End Set
        End Property

        Friend Sub RaiseLinkClicked(e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub

        Private _svgDrawn As Image
        Private _svgFrom As Svg.SvgImage

        Friend Function GetImage() As Image
            Dim o = ImageOptions
            ' SmallImage is taken first whatever the group's style, and an SvgImage is rendered at
            ' SmallImageSize (16x16 when that is empty); DevExpress draws LargeImage in the
            ' large-icon styles.
            If o.SmallImage IsNot Nothing Then Return o.SmallImage
            If o.LargeImage IsNot Nothing Then Return o.LargeImage
            If o.SvgImage Is Nothing Then Return Nothing
            Dim sz = If(o.SmallImageSize.IsEmpty, New Size(16, 16), o.SmallImageSize)
            If _svgDrawn Is Nothing OrElse _svgFrom IsNot o.SvgImage OrElse _svgDrawn.Size <> sz Then
                _svgFrom = o.SvgImage
                _svgDrawn = o.SvgImage.Render(sz)
            End If
            Return _svgDrawn
        End Function
    End Class

    ''' A line between the links of a group.
    Public Class NavBarSeparatorItem
        Inherits NavBarItem
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As NavBarItem
        Public Property Group As NavBarGroup
        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
        Friend Bounds As Rectangle
    End Class

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarGroupEventArgs
        Inherits EventArgs
        Public Sub New(group As NavBarGroup)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As NavBarGroup
    End Class

    Public Delegate Sub NavBarGroupEventHandler(sender As Object, e As NavBarGroupEventArgs)

    Public Class NavBarItemLinkCollection
        Inherits Collection(Of NavBarItemLink)
        Private ReadOnly _group As NavBarGroup
        Friend Sub New(group As NavBarGroup)
            _group = group
        End Sub
        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim l As New NavBarItemLink(item)
            Add(l)
            Return l
        End Function
        Public Sub AddRange(links As NavBarItemLink())
            For Each l In links
                Add(l)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            item.Group = _group
            MyBase.InsertItem(index, item)
            If _group.NavBar IsNot Nothing Then
                If Not _group.NavBar.Items.Contains(item.Item) Then _group.NavBar.Items.Add(item.Item)
                _group.NavBar.Relayout()
            End If
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If _group.NavBar IsNot Nothing Then _group.NavBar.Relayout()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If _group.NavBar IsNot Nothing Then _group.NavBar.Relayout()
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component

        Private _caption As String = ""
        Private _expanded As Boolean
        Private _container As NavBarGroupControlContainer

        Public Sub New()
            ItemLinks = New NavBarItemLinkCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property GroupStyle As NavBarGroupStyle
        ''' <summary>
        ''' This stub never reads this flag, so a group set to False still shows in NavigationPane
        ''' view; DevExpress leaves such a group out of the navigation pane.
        ''' </summary>
        Public Property NavigationPaneVisible As Boolean = True
        Public Property GroupClientHeight As Integer = 150
        Public ReadOnly Property ItemLinks As NavBarItemLinkCollection
        Friend Property NavBar As NavBarControl
        Friend HeaderBounds As Rectangle

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If NavBar IsNot Nothing Then NavBar.Relayout()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If _expanded = value Then Return
                _expanded = value
                If NavBar IsNot Nothing Then NavBar.OnGroupExpandedChanged(Me)
            End Set
        End Property

        ''' The panel shown as this group's content when GroupStyle is ControlContainer.
        Public Property ControlContainer As NavBarGroupControlContainer
            Get
                Return _container
            End Get
            Set(value As NavBarGroupControlContainer)
                _container = value
                If NavBar IsNot Nothing Then NavBar.Relayout()
            End Set
        End Property
    End Class

    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class

    Public Class NavBarHitInfo
        Friend Sub New(point As Point, group As NavBarGroup, link As NavBarItemLink, inHeader As Boolean)
            Me.HitPoint = point
            Me.Group = group
            Me.Link = link
            InGroupCaption = inHeader
        End Sub
        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property Group As NavBarGroup
        Public ReadOnly Property Link As NavBarItemLink
        Public ReadOnly Property InGroupCaption As Boolean
        Public ReadOnly Property InLink As Boolean
            Get
                Return Link IsNot Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' NavBarControl in this stub reads none of these options, so setting them changes nothing on
    ''' screen; in DevExpress they govern the navigation pane's width, expand button, overflow
    ''' button and panel, splitter and header image.
    ''' </summary>
    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowGroupImageInHeader As Boolean
        Public Property ShowOverflowButton As Boolean = True
        Public Property ShowOverflowPanel As Boolean = True
        Public Property ShowSplitter As Boolean = True
    End Class

    ''' Groups with their headers one under the other; an expanded group (in NavigationPane view, the
    ''' active group) shows its item links, or its control container, under its header. A click on a
    ''' header expands or collapses the group (NavigationPane view: makes it active); a click on a link
    ''' raises LinkClicked.
    Public Class NavBarControl
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private _active As NavBarGroup
        Private _initCount As Integer

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Event GroupExpanded As NavBarGroupEventHandler
        Public Event GroupCollapsed As NavBarGroupEventHandler
        Public Event ActiveGroupChanged As NavBarGroupEventHandler

        Public Sub New()
            Groups = New NavBarGroupCollection(Me)
            Items = New NavBarItemCollection(Me)
            DoubleBuffered = True
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property Items As NavBarItemCollection
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane()
        ''' <summary>
        ''' Only NavigationPane changes anything in this stub: just the active group is open there,
        ''' and a header click makes it active. Every other view is drawn as the same plain list of
        ''' headers, whereas DevExpress paints each view kind in its own style.
        ''' </summary>
        Public Property PaintStyleKind As NavBarViewKind = NavBarViewKind.Default

        Public Property ActiveGroup As NavBarGroup
            Get
                Return _active
            End Get
            Set(value As NavBarGroup)
                If _active Is value Then Return
                _active = value
                Relayout()
                RaiseEvent ActiveGroupChanged(Me, New NavBarGroupEventArgs(value))
            End Set
        End Property

        Public Function CalcHitInfo(pt As Point) As NavBarHitInfo
            Dim p = New Point(pt.X - AutoScrollPosition.X, pt.Y - AutoScrollPosition.Y)
            For Each g In Groups
                If g.HeaderBounds.Contains(p) Then Return New NavBarHitInfo(pt, g, Nothing, True)
                If Not IsOpen(g) Then Continue For
                For Each l In g.ItemLinks
                    If l.Bounds.Contains(p) Then Return New NavBarHitInfo(pt, g, l, False)
                Next
            Next
            ' Below the links of a group still belongs to that group.
            Dim under = Groups.LastOrDefault(Function(g) g.HeaderBounds.Top <= p.Y)
            Return New NavBarHitInfo(pt, under, Nothing, False)
        End Function

        Private Function IsOpen(g As NavBarGroup) As Boolean
            Return If(PaintStyleKind = NavBarViewKind.NavigationPane, g Is _active, g.Expanded)
        End Function

        Friend Sub OnGroupExpandedChanged(g As NavBarGroup)
            Relayout()
            If g.Expanded Then
                RaiseEvent GroupExpanded(Me, New NavBarGroupEventArgs(g))
            Else
                RaiseEvent GroupCollapsed(Me, New NavBarGroupEventArgs(g))
            End If
        End Sub

        Private Function LinkHeight(g As NavBarGroup, l As NavBarItemLink) As Integer
            If TypeOf l.Item Is NavBarSeparatorItem Then Return 9
            Dim img = l.Item.GetImage()
            Return Math.Max(If(g.GroupStyle = NavBarGroupStyle.LargeIconsText, 40, 24), If(img IsNot Nothing, img.Height + 6, 0))
        End Function

        ''' Places headers, links and control containers and sizes the scroll area.
        Friend Sub Relayout()
            If _initCount > 0 Then Return
            Dim w = ClientSize.Width
            Dim y = 0
            Dim pane = PaintStyleKind = NavBarViewKind.NavigationPane
            Dim fixedHeight = Groups.Count * HeaderHeight
            For Each g In Groups
                g.HeaderBounds = New Rectangle(0, y, w, HeaderHeight)
                y += HeaderHeight
                Dim open = IsOpen(g)
                Dim c = g.ControlContainer
                If c IsNot Nothing Then
                    If c.Parent IsNot Me Then Controls.Add(c)
                    c.Visible = open
                End If
                If Not open Then Continue For
                If g.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso c IsNot Nothing Then
                    Dim h = If(pane, Math.Max(40, ClientSize.Height - fixedHeight), g.GroupClientHeight)
                    c.Bounds = New Rectangle(0, y + AutoScrollPosition.Y, w, h)
                    y += h
                Else
                    For Each l In g.ItemLinks
                        Dim lh = LinkHeight(g, l)
                        l.Bounds = New Rectangle(0, y, w, lh)
                        y += lh
                    Next
                End If
            Next
            AutoScrollMinSize = New Size(0, y)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim gr = e.Graphics
            gr.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each g In Groups
                Dim r = g.HeaderBounds
                gr.FillRectangle(SystemBrushes.Control, r)
                gr.DrawLine(SystemPens.ControlDark, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1)
                Using f As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(gr, If(IsOpen(g), "▾ ", "▸ ") & g.Caption, f, New Rectangle(r.X + 6, r.Y, r.Width - 6, r.Height), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                End Using
                If Not IsOpen(g) OrElse (g.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso g.ControlContainer IsNot Nothing) Then Continue For
                For Each l In g.ItemLinks
                    Dim lr = l.Bounds
                    If TypeOf l.Item Is NavBarSeparatorItem Then
                        gr.DrawLine(SystemPens.ControlDark, lr.Left + 8, lr.Top + lr.Height \ 2, lr.Right - 8, lr.Top + lr.Height \ 2)
                        Continue For
                    End If
                    Dim img = l.Item.GetImage()
                    Dim x = lr.X + 8
                    If img IsNot Nothing Then
                        gr.DrawImage(img, x, lr.Y + (lr.Height - img.Height) \ 2, img.Width, img.Height)
                        x += img.Width + 6
                    End If
                    TextRenderer.DrawText(gr, l.Caption, Font, New Rectangle(x, lr.Y, lr.Right - x, lr.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Dim hit = CalcHitInfo(e.Location)
                If hit.InGroupCaption Then
                    If PaintStyleKind = NavBarViewKind.NavigationPane Then ActiveGroup = hit.Group Else hit.Group.Expanded = Not hit.Group.Expanded
                ElseIf hit.InLink Then
                    Dim args As New NavBarLinkEventArgs(hit.Link)
                    hit.Link.Item.RaiseLinkClicked(args)
                    RaiseEvent LinkClicked(Me, args)
                End If
            End If
            MyBase.OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Relayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            Relayout()
        End Sub

        Public Class NavBarGroupCollection
            Inherits Collection(Of NavBarGroup)
            Private ReadOnly _owner As NavBarControl
            Friend Sub New(owner As NavBarControl)
                _owner = owner
            End Sub
            Public Sub AddRange(groups As NavBarGroup())
                For Each g In groups
                    Add(g)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
                item.NavBar = _owner
                MyBase.InsertItem(index, item)
                For Each l In item.ItemLinks
                    If Not _owner.Items.Contains(l.Item) Then _owner.Items.Add(l.Item)
                Next
                If _owner._active Is Nothing Then _owner._active = item
                _owner.Relayout()
            End Sub
            Protected Overrides Sub RemoveItem(index As Integer)
                MyBase.RemoveItem(index)
                _owner.Relayout()
            End Sub
        End Class

        Public Class NavBarItemCollection
            Inherits Collection(Of NavBarItem)
            Private ReadOnly _owner As NavBarControl
            Friend Sub New(owner As NavBarControl)
                _owner = owner
            End Sub
            Public Sub AddRange(items As NavBarItem())
                For Each i In items
                    Add(i)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As NavBarItem)
                item.NavBar = _owner
                MyBase.InsertItem(index, item)
            End Sub
        End Class
    End Class

End Namespace
