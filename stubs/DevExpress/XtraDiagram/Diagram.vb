' Stand-in for DevExpress XtraDiagram and Diagram.Core (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Diagram.Core
Imports DevExpress.Diagram.Core.Layout
Imports DevExpress.StandIn
Imports DevExpress.Utils

Namespace DevExpress.Diagram.Core
    Public Enum Alignment
        Near
        Center
        Far
    End Enum

    Public Enum CanvasSizeMode
        [Default]
        ShapeBounds
    End Enum

    Public Enum ConnectorType
        Straight
        Curved
    End Enum

    Public Enum ContainerDragMode
        ByHeader
        WholeContainer
    End Enum

    Public Enum DiagramLayoutKind
        OrgChart
    End Enum

    Public Enum DiagramShapeStyleId
        [Default]
        Variant1
    End Enum

    Public Enum DiagramThemeColorId
        None
        Background1
        Foreground1
        Foreground2
    End Enum

    Public Enum ExpandSubordinatesButtonMode
        Never
        Always
    End Enum

    <Flags>
    Public Enum Sides
        None = 0
        Left = 1
        Top = 2
    End Enum

    Public Enum StandardContainers
        [Default]
        Alternating
    End Enum

    Public Enum StretchMode
        [Default]
        Uniform
    End Enum

    Public Class StencilCollection
        Inherits List(Of String)
        Public Sub New(stencils As String())
            MyBase.New(stencils)
        End Sub
    End Class

    ' Sets an item property (Content, Image) from a field of the item's data record.
    Public Class DiagramBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property Expression As String
        Public Sub New(propertyName As String, expression As String)
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub
    End Class
End Namespace

Namespace DevExpress.Diagram.Core.Layout
    Public Enum LayoutDirection
        TopToBottom
        BottomToTop
        LeftToRight
        RightToLeft
    End Enum

    Public Enum TipOverDirection
        LeftToRight
        RightToLeft
    End Enum

    Public Enum TipOverOffsetMode
        Center
        Edge
    End Enum
End Namespace

Namespace DevExpress.XtraDiagram
    Public Class DiagramAppearance
        Inherits AppearanceObject
        Public Property BorderSize As Integer = 1
        Public Property ContentBackground As Color
    End Class

    Public Class PointCollection
        Inherits List(Of PointFloat)
        Public Sub New(points As PointFloat())
            MyBase.New(points)
        End Sub
    End Class

    Public Class DiagramItemCollection
        Inherits List(Of DiagramItem)
    End Class

    Public MustInherit Class DiagramItem
        Public Property Anchors As Sides
        Public Property Appearance As New DiagramAppearance()
        Public Property Position As PointFloat
        Public Property Size As SizeF
        Public Property ForegroundId As DiagramThemeColorId?
        Public Property ThemeStyleId As DiagramShapeStyleId
        Public Property Bindings As New List(Of DiagramBinding)
        ''' <summary>
        ''' The Can... flags are stored but nothing in this stub reads them, and the control offers
        ''' no selecting, dragging, resizing or rotating, unlike DevExpress, where the diagram lets
        ''' users edit items within these permissions.
        ''' </summary>
        Public Property CanCopy As Boolean = True
        Public Property CanCopyWithoutParent As Boolean = True
        Public Property CanMove As Boolean = True
        Public Property CanResize As Boolean = True
        Public Property CanRotate As Boolean = True
        Public Property CanSelect As Boolean = True
        Public Property CanSnapToOtherItems As Boolean = True
        Public Property CanSnapToThisItem As Boolean = True
        Public Property Content As String = ""
        Friend DataItem As Object

        ' A copy for one data record; containers copy their items too.
        Friend Overridable Function Copy() As DiagramItem
            Dim c = CType(MemberwiseClone(), DiagramItem)
            c.Appearance = Appearance
            Return c
        End Function

        Friend Overridable Sub Bind(values As Func(Of String, Object))
            For Each b In Bindings
                If b.PropertyName = "Content" Then Content = If(values(b.Expression), "").ToString()
            Next
        End Sub

        Friend Overridable Sub Paint(g As Graphics, origin As PointF)
            Dim r As New RectangleF(origin.X + Position.X, origin.Y + Position.Y, Size.Width, Size.Height)
            If Appearance.BackColor.A > 0 Then
                Using b As New SolidBrush(Appearance.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            If Appearance.BorderSize > 0 AndAlso Appearance.BorderColor.A > 0 Then
                Using p As New Pen(Appearance.BorderColor, Appearance.BorderSize)
                    g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
                End Using
            End If
            If Content = "" Then Return
            Dim fore = If(Appearance.ForeColor.IsEmpty, ThemeColor(ForegroundId, Color.Black), Appearance.ForeColor)
            Using b As New SolidBrush(fore), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisWord}
                If Appearance.TextOptions.VAlignment.ToString() = "Top" Then sf.LineAlignment = StringAlignment.Near
                g.DrawString(Content, If(Appearance.Font, Control.DefaultFont), b, r, sf)
            End Using
        End Sub

        ''' <summary>
        ''' Theme colours are fixed values in this stub rather than taken from the diagram's current
        ''' theme as in DevExpress; an id not listed here gives the fallback.
        ''' </summary>
        Friend Shared Function ThemeColor(id As DiagramThemeColorId?, fallback As Color) As Color
            If Not id.HasValue Then Return fallback
            Select Case id.Value
                Case DiagramThemeColorId.Background1 : Return Color.White
                Case DiagramThemeColorId.Foreground1 : Return Color.FromArgb(0, 112, 192)
                Case DiagramThemeColorId.Foreground2 : Return Color.FromArgb(64, 64, 64)
                Case Else : Return fallback
            End Select
        End Function
    End Class

    Public Class DiagramShape
        Inherits DiagramItem
        Public Property CanEdit As Boolean = True
    End Class

    Public Class DiagramImage
        Inherits DiagramItem
        Public Property StretchMode As StretchMode
        Public Property Image As Image

        Friend Overrides Sub Bind(values As Func(Of String, Object))
            MyBase.Bind(values)
            For Each b In Bindings.Where(Function(x) x.PropertyName = "Image")
                Dim v = values(b.Expression)
                Image = TryCast(v, Image)
                Dim bytes = TryCast(v, Byte())
                If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                    Try
                        Image = Image.FromStream(New IO.MemoryStream(bytes))
                    Catch ex As ArgumentException
                        Image = Nothing
                    End Try
                End If
            Next
        End Sub

        ''' <summary>
        ''' StretchMode is ignored in this stub: the image is always scaled uniformly to fit and
        ''' centred in the item, unlike DevExpress, where the stretch mode decides how the image
        ''' fills the item.
        ''' </summary>
        Friend Overrides Sub Paint(g As Graphics, origin As PointF)
            MyBase.Paint(g, origin)
            If Image Is Nothing Then Return
            Dim scale = Math.Min(Size.Width / Image.Width, Size.Height / Image.Height)
            Dim w = Image.Width * scale, h = Image.Height * scale
            g.DrawImage(Image, origin.X + Position.X + (Size.Width - w) / 2, origin.Y + Position.Y + (Size.Height - h) / 2, w, h)
        End Sub
    End Class

    Public Class DiagramContainer
        Inherits DiagramItem
        Public Property Items As New DiagramItemCollection()
        Public Property BackgroundId As DiagramThemeColorId?
        Public Property Shape As StandardContainers
        Public Property Padding As Padding
        Public Property ConnectionPoints As PointCollection
        Public Property DragMode As ContainerDragMode
        Public Property CanAddItems As Boolean = True
        Public Property ItemsCanAttachConnectorBeginPoint As Boolean = True
        Public Property ItemsCanAttachConnectorEndPoint As Boolean = True
        Public Property ItemsCanChangeParent As Boolean = True
        Public Property ItemsCanCopyWithoutParent As Boolean = True
        Public Property ItemsCanDeleteWithoutParent As Boolean = True
        Public Property ItemsCanEdit As Boolean = True
        Public Property ItemsCanMove As Boolean = True
        Public Property ItemsCanResize As Boolean = True
        Public Property ItemsCanRotate As Boolean = True
        Public Property ItemsCanSelect As Boolean = True
        Public Property ItemsCanSnapToOtherItems As Boolean = True
        Public Property ItemsCanSnapToThisItem As Boolean = True
        Public Property MoveWithSubordinates As Boolean

        Friend Overrides Function Copy() As DiagramItem
            Dim c = CType(MyBase.Copy(), DiagramContainer)
            c.Items = New DiagramItemCollection()
            c.Items.AddRange(Items.Select(Function(i) i.Copy()))
            Return c
        End Function

        Friend Overrides Sub Bind(values As Func(Of String, Object))
            MyBase.Bind(values)
            For Each i In Items
                i.Bind(values)
            Next
        End Sub

        Friend Overrides Sub Paint(g As Graphics, origin As PointF)
            If BackgroundId.HasValue Then
                Using b As New SolidBrush(ThemeColor(BackgroundId, Color.White))
                    g.FillRectangle(b, origin.X + Position.X, origin.Y + Position.Y, Size.Width, Size.Height)
                End Using
            End If
            MyBase.Paint(g, origin)
            Dim inner As New PointF(origin.X + Position.X + Padding.Left, origin.Y + Position.Y + Padding.Top)
            For Each i In Items
                i.Paint(g, inner)
            Next
        End Sub
    End Class

    Public Class DiagramConnector
        Inherits DiagramItem
        Public Property BeginPoint As PointFloat
        Public Property EndPoint As PointFloat
        Public Property Points As PointCollection
        Public Property Type As ConnectorType
        Public Property CanChangeRoute As Boolean = True
        Public Property CanDragBeginPoint As Boolean = True
        Public Property CanDragEndPoint As Boolean = True
        Public Property BeginItem As DiagramItem
        Public Property EndItem As DiagramItem

        ''' <summary>
        ''' Points is not used here: a straight connector is one line and a curved one a single
        ''' Bezier between BeginPoint and EndPoint, unlike DevExpress, which routes connectors
        ''' through their intermediate points.
        ''' </summary>
        Friend Overrides Sub Paint(g As Graphics, origin As PointF)
            Dim a As New PointF(origin.X + BeginPoint.X, origin.Y + BeginPoint.Y)
            Dim b As New PointF(origin.X + EndPoint.X, origin.Y + EndPoint.Y)
            Dim lineColor = If(Appearance.BorderColor.IsEmpty, ThemeColor(ForegroundId, Color.Gray), Appearance.BorderColor)
            Using p As New Pen(lineColor, Math.Max(1, Appearance.BorderSize))
                If Type = ConnectorType.Curved Then
                    Dim midY = (a.Y + b.Y) / 2
                    g.DrawBezier(p, a, New PointF(a.X, midY), New PointF(b.X, midY), b)
                Else
                    g.DrawLine(p, a, b)
                End If
            End Using
        End Sub
    End Class

    Public Delegate Sub DiagramItemInitializingEventHandler(sender As Object, e As DiagramItemInitializingEventArgs)

    Public Class DiagramItemInitializingEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As DiagramItem
        Friend Sub New(item As DiagramItem)
            Me.Item = item
        End Sub
    End Class

    Public Class DiagramOptionsBehavior
        Public Property SelectedStencils As StencilCollection
    End Class

    Public Class DiagramOptionsOrgChartLayout
        Public Property HierarchySpacing As Single = 40
        Public Property NodeSpacing As Single = 40
        Public Property TreeLevelCount As Integer = 3
        Public Property Direction As LayoutDirection
        Public Property TreeAlignment As Alignment = Alignment.Center
        Public Property TipOverOffsetMode As TipOverOffsetMode
        Public Property TipOverDirection As TipOverDirection
    End Class

    Public Class DiagramOptionsProtection
        Public Property AllowChangeConnectorsType As Boolean
        Public Property IsReadOnly As Boolean
    End Class

    Public Class DiagramOptionsView
        Public Property AllowShapeShadows As Boolean
        Public Property PaperKind As Printing.PaperKind = Printing.PaperKind.Letter
        Public Property ShowPageBreaks As Boolean = True
        Public Property ShowPanAndZoomPanel As Boolean
        Public Property ShowRulers As Boolean = True
        Public Property CanvasSizeMode As CanvasSizeMode
        Public Property Landscape As Boolean
        Public Property PageSize As SizeF
    End Class

    ' Draws its items (boxes and connectors), scaled down to fit; lays boxes out as an org chart tree.
    Public Class DiagramControl
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Items As New DiagramItemCollection()
        Public ReadOnly Property OptionsBehavior As New DiagramOptionsBehavior()
        Public ReadOnly Property OptionsOrgChartLayout As New DiagramOptionsOrgChartLayout()
        Public ReadOnly Property OptionsProtection As New DiagramOptionsProtection()
        Public ReadOnly Property OptionsView As New DiagramOptionsView()

        Public Event ItemInitializing As DiagramItemInitializingEventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub OnItemInitializing(item As DiagramItem)
            RaiseEvent ItemInitializing(Me, New DiagramItemInitializingEventArgs(item))
        End Sub

        ' Places every box under its parent (the connectors say who is whose), level by level.
        Public Sub ApplyOrgChartLayout()
            Dim connectors = Items.OfType(Of DiagramConnector)().ToList()
            Dim boxes = Items.Where(Function(i) Not TypeOf i Is DiagramConnector).ToList()
            Dim children = boxes.ToDictionary(Function(b) b, Function(b) New List(Of DiagramItem))
            Dim hasParent As New HashSet(Of DiagramItem)
            For Each c In connectors
                If c.BeginItem IsNot Nothing AndAlso c.EndItem IsNot Nothing AndAlso children.ContainsKey(c.BeginItem) Then
                    children(c.BeginItem).Add(c.EndItem)
                    hasParent.Add(c.EndItem)
                End If
            Next
            Dim o = OptionsOrgChartLayout
            Dim horizontal = o.Direction = LayoutDirection.LeftToRight OrElse o.Direction = LayoutDirection.RightToLeft
            ' Breadth along the siblings' row and depth down the hierarchy, before the direction turns them.
            Dim breadthOf = Function(b As DiagramItem) If(horizontal, b.Size.Height, b.Size.Width)
            Dim depthOf = Function(b As DiagramItem) If(horizontal, b.Size.Width, b.Size.Height)
            Dim place As New Dictionary(Of DiagramItem, PointF)
            Dim visiting As New HashSet(Of DiagramItem)
            Dim bottomOf As New Dictionary(Of DiagramItem, Single)
            Dim bottom = Function(b As DiagramItem) If(bottomOf.ContainsKey(b), bottomOf(b), 0F)
            Dim layout As Func(Of DiagramItem, Integer, Single, Single, Single) = Nothing
            ' Lays a subtree out from breadth offset x at depth y; returns the breadth it takes.
            layout = Function(b, level, x, y)
                         If Not visiting.Add(b) Then Return 0
                         Dim kids = children(b)
                         Dim own = breadthOf(b)
                         Dim nextY = y + depthOf(b) + o.HierarchySpacing
                         bottomOf(b) = y + depthOf(b)
                         If kids.Count = 0 Then
                             place(b) = New PointF(x, y)
                             Return own
                         End If
                         If level + 1 >= o.TreeLevelCount Then
                             ' Tip-over: the subordinates stand in one column beside the parent's edge.
                             Dim indent = If(o.TipOverOffsetMode = TipOverOffsetMode.Edge, o.NodeSpacing, own / 2)
                             Dim span = own
                             For Each k In kids
                                 span = Math.Max(span, indent + layout(k, level + 1, x + indent, nextY))
                                 bottomOf(b) = Math.Max(bottomOf(b), bottom(k))
                                 nextY = bottom(k) + o.HierarchySpacing / 2
                             Next
                             place(b) = New PointF(x, y)
                             If o.TipOverDirection = TipOverDirection.RightToLeft Then Mirror(b, children, place, x, span, breadthOf)
                             Return span
                         End If
                         Dim cx = x
                         For Each k In kids
                             cx += layout(k, level + 1, cx, nextY) + o.NodeSpacing
                             bottomOf(b) = Math.Max(bottomOf(b), bottom(k))
                         Next
                         Dim total = Math.Max(own, cx - x - o.NodeSpacing)
                         Dim px As Single
                         Select Case o.TreeAlignment
                             Case Alignment.Near : px = x
                             Case Alignment.Far : px = x + total - own
                             Case Else
                                 Dim placed = kids.Where(AddressOf place.ContainsKey).ToList()
                                 px = If(placed.Count = 0, x, (place(placed(0)).X + place(placed.Last()).X + breadthOf(placed.Last()) - own) / 2)
                         End Select
                         place(b) = New PointF(px, y)
                         Return total
                     End Function
            Dim offset = 0F
            For Each root In boxes.Where(Function(b) Not hasParent.Contains(b))
                offset += layout(root, 0, offset, 0) + o.NodeSpacing
            Next
            Dim maxDepthAll = If(place.Count = 0, 0, place.Max(Function(p) p.Value.Y + depthOf(p.Key)))
            For Each p In place
                Dim b = p.Key, at = p.Value
                Dim d = If(o.Direction = LayoutDirection.BottomToTop OrElse o.Direction = LayoutDirection.RightToLeft, maxDepthAll - at.Y - depthOf(b), at.Y)
                b.Position = If(horizontal, New PointFloat(d, at.X), New PointFloat(at.X, d))
            Next
            For Each c In connectors.Where(Function(x) x.BeginItem IsNot Nothing AndAlso x.EndItem IsNot Nothing)
                c.BeginPoint = Edge(c.BeginItem, o.Direction, True)
                c.EndPoint = Edge(c.EndItem, o.Direction, False)
            Next
            Invalidate()
        End Sub

        Private Shared Sub Mirror(b As DiagramItem, children As Dictionary(Of DiagramItem, List(Of DiagramItem)), place As Dictionary(Of DiagramItem, PointF), x As Single, span As Single, breadthOf As Func(Of DiagramItem, Single))
            Dim stack As New Stack(Of DiagramItem)(children(b))
            While stack.Count > 0
                Dim k = stack.Pop()
                If Not place.ContainsKey(k) Then Continue While
                place(k) = New PointF(x + span - (place(k).X - x) - breadthOf(k), place(k).Y)
                For Each kk In children(k)
                    stack.Push(kk)
                Next
            End While
            place(b) = New PointF(x + span - breadthOf(b), place(b).Y)
        End Sub

        ' The middle of the box side that faces the child (begin) or the parent (end).
        Private Shared Function Edge(b As DiagramItem, direction As LayoutDirection, towardChild As Boolean) As PointFloat
            Dim r As New RectangleF(b.Position.X, b.Position.Y, b.Size.Width, b.Size.Height)
            Dim down = (direction = LayoutDirection.TopToBottom OrElse direction = LayoutDirection.LeftToRight) = towardChild
            Select Case direction
                Case LayoutDirection.LeftToRight, LayoutDirection.RightToLeft
                    Return New PointFloat(If(down, r.Right, r.Left), r.Top + r.Height / 2)
                Case Else
                    Return New PointFloat(r.Left + r.Width / 2, If(down, r.Bottom, r.Top))
            End Select
        End Function

        ''' <summary>
        ''' This stub only shrinks the whole chart to fit the control with a 10-pixel margin and
        ''' never scrolls or zooms in; rulers, page breaks and the pan-and-zoom panel from
        ''' OptionsView are never drawn, unlike DevExpress, which shows them when those options are
        ''' on.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Items.Count = 0 Then Return
            Dim right = Items.Max(Function(i) If(TypeOf i Is DiagramConnector, 0, i.Position.X + i.Size.Width))
            Dim bottom = Items.Max(Function(i) If(TypeOf i Is DiagramConnector, 0, i.Position.Y + i.Size.Height))
            Dim scale = Math.Min(1.0F, Math.Min((ClientSize.Width - 20) / Math.Max(1, right), (ClientSize.Height - 20) / Math.Max(1, bottom)))
            scale = Math.Max(0.05F, scale)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.TranslateTransform(10, 10)
            g.ScaleTransform(scale, scale)
            For Each c In Items.OfType(Of DiagramConnector)()
                c.Paint(g, PointF.Empty)
            Next
            For Each i In Items.Where(Function(x) Not TypeOf x Is DiagramConnector)
                i.Paint(g, PointF.Empty)
            Next
        End Sub
    End Class

    ' Builds the chart from DataSource: a copy of the template box per record, a connector from each parent (ParentMember = parent's KeyMember).
    Public Class DiagramOrgChartController
        Inherits Component
        Implements ISupportInitialize

        Private _dataSource As Object
        Private initializing As Boolean

        Public Property Diagram As DiagramControl
        Public Property KeyMember As String = ""
        Public Property ParentMember As String = ""
        Public Property LayoutKind As DiagramLayoutKind
        ''' <summary>
        ''' ExpandSubordinatesButtonMode and LayoutKind are stored but never read in this stub, so
        ''' no expand buttons appear, unlike DevExpress, which can show them on items that have
        ''' subordinates.
        ''' </summary>
        Public Property ExpandSubordinatesButtonMode As ExpandSubordinatesButtonMode
        Public ReadOnly Property TemplateDiagram As New DiagramControl()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Not initializing Then Generate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            If _dataSource IsNot Nothing Then Generate()
        End Sub

        Private Sub Generate()
            If Diagram Is Nothing Then Return
            Diagram.Items.Clear()
            Dim template = TemplateDiagram.Items.FirstOrDefault(Function(i) Not TypeOf i Is DiagramConnector)
            Dim line = TemplateDiagram.Items.OfType(Of DiagramConnector)().FirstOrDefault()
            If template Is Nothing Then template = New DiagramShape With {.Size = New SizeF(160, 60), .Bindings = New List(Of DiagramBinding) From {New DiagramBinding("Content", KeyMember)}}
            If line Is Nothing Then line = New DiagramConnector()
            Dim rows As New BoundRows(_dataSource)
            Dim byKey As New Dictionary(Of Object, DiagramItem)
            For r = 0 To rows.Rows.Count - 1
                Dim row = r
                Dim box = template.Copy()
                box.DataItem = rows.Rows(r)
                box.Bind(Function(field) rows.Value(row, field))
                Diagram.Items.Add(box)
                Diagram.OnItemInitializing(box)
                Dim key = rows.Value(r, KeyMember)
                If key IsNot Nothing AndAlso Not byKey.ContainsKey(key) Then byKey.Add(key, box)
            Next
            For r = 0 To rows.Rows.Count - 1
                Dim parentKey = rows.Value(r, ParentMember)
                Dim parent As DiagramItem = Nothing
                If parentKey Is Nothing OrElse Not byKey.TryGetValue(parentKey, parent) Then Continue For
                Dim child = Diagram.Items.Where(Function(i) i.DataItem Is rows.Rows(r)).FirstOrDefault()
                If child Is Nothing OrElse child Is parent Then Continue For
                Dim c = CType(line.Copy(), DiagramConnector)
                c.BeginItem = parent
                c.EndItem = child
                Diagram.Items.Add(c)
                Diagram.OnItemInitializing(c)
            Next
            Diagram.ApplyOrgChartLayout()
        End Sub
    End Class
End Namespace
