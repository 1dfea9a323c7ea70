' Stand-in for DevExpress XtraBars.Docking2010 (document manager and widget view) (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton = 0
        CheckButton = 1
    End Enum

    Public Class ButtonProperties
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property Style As ButtonStyle
        Public Property Tag As Object
    End Class

    Public Interface IButton
        ReadOnly Property Properties As ButtonProperties
    End Interface

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As IButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IButton
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    ''' Shows its View's documents inside ContainerControl.
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Private _container As ContainerControl
        Private _view As BaseView

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ViewCollection As New ViewCollectionType()
        Public Property MenuManager As Object
        ''' <summary>
        ''' Only stored here and never read, while DevExpress uses this setting to decide whether
        ''' documents get thumbnails in the Windows taskbar.
        ''' </summary>
        Public Property ShowThumbnailsInTaskBar As DefaultBoolean = DefaultBoolean.Default

        Public Property ContainerControl As ContainerControl
            Get
                Return _container
            End Get
            Set(value As ContainerControl)
                _container = value
                If _view IsNot Nothing AndAlso value IsNot Nothing Then _view.Attach(value)
            End Set
        End Property

        Public Property View As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If value IsNot Nothing AndAlso _container IsNot Nothing Then value.Attach(_container)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Class ViewCollectionType
            Inherits Collection(Of BaseView)
            Public Sub AddRange(views As BaseView())
                For Each v In views
                    Add(v)
                Next
            End Sub
        End Class
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    ''' A button in a document's header.
    Public Class CustomHeaderButton
        Implements Docking2010.IButton

        Public ReadOnly Property Properties As New Docking2010.ButtonProperties() Implements Docking2010.IButton.Properties

        Public Property Caption As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Properties.Image
            End Get
            Set(value As Image)
                Properties.Image = value
            End Set
        End Property

        Public Property Style As Docking2010.ButtonStyle
            Get
                Return Properties.Style
            End Get
            Set(value As Docking2010.ButtonStyle)
                Properties.Style = value
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return Properties.Tag
            End Get
            Set(value As Object)
                Properties.Tag = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Class BaseDocument
        Private _caption As String = ""
        Friend View As BaseView

        Public Sub New(control As Control)
            Me.Control = control
        End Sub

        Public ReadOnly Property Control As Control

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If View IsNot Nothing Then View.RefreshDocument(Me)
            End Set
        End Property
    End Class

    Public Class DocumentEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Delegate Sub DocumentEventHandler(sender As Object, e As DocumentEventArgs)

    Public Class DocumentCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Delegate Sub DocumentCancelEventHandler(sender As Object, e As DocumentCancelEventArgs)

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    Public Class DocumentCollection
        Inherits Collection(Of BaseDocument)
        Private ReadOnly _view As BaseView
        Friend Sub New(view As BaseView)
            _view = view
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseDocument)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.OnDocumentAdded(item)
        End Sub
        Friend Sub Reorder(order As List(Of BaseDocument))
            Items.Clear()
            For Each d In order
                Items.Add(d)
            Next
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim d = Me(index)
            MyBase.RemoveItem(index)
            _view.OnDocumentRemoved(d)
        End Sub
        Protected Overrides Sub ClearItems()
            Dim all = Me.ToList()
            MyBase.ClearItems()
            For Each d In all
                _view.OnDocumentRemoved(d)
            Next
        End Sub
    End Class

    ''' A way of showing documents in a DocumentManager's container.
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _active As BaseDocument

        Public Event DocumentActivated As DocumentEventHandler
        Public Event DocumentClosing As DocumentCancelEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        Protected Sub New()
            Documents = New DocumentCollection(Me)
        End Sub

        Public ReadOnly Property Documents As DocumentCollection

        Public Property ActiveDocument As BaseDocument
            Get
                Return _active
            End Get
            Set(value As BaseDocument)
                If _active Is value Then Return
                _active = value
                If value IsNot Nothing Then RaiseEvent DocumentActivated(Me, New DocumentEventArgs(value))
            End Set
        End Property

        ''' Closes a document as its close button does: DocumentClosing may cancel.
        Friend Sub CloseDocument(d As BaseDocument)
            Dim e As New DocumentCancelEventArgs(d)
            RaiseEvent DocumentClosing(Me, e)
            If Not e.Cancel Then Documents.Remove(d)
        End Sub

        Friend Sub RaisePopupMenuShowing()
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs())
        End Sub

        Friend Overridable Sub OnDocumentRemoved(d As BaseDocument)
            If _active Is d Then _active = Nothing
        End Sub

        Friend MustOverride Sub Attach(container As ContainerControl)
        Friend MustOverride Sub OnDocumentAdded(d As BaseDocument)
        Friend MustOverride Sub RefreshDocument(d As BaseDocument)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    Public Class DockingContainer
        Public Property Orientation As Orientation = Orientation.Horizontal
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Widget

    Public Enum LayoutMode
        StackLayout = 0
        TableLayout = 1
        FlowLayout = 2
    End Enum

    Public Enum LengthUnitType
        Pixel = 0
        Star = 1
    End Enum

    Public Class RowDefinition
        Public Sub New(length As Double, unitType As LengthUnitType)
            Me.Length = length
            Me.UnitType = unitType
        End Sub
        Public Property Length As Double
        Public Property UnitType As LengthUnitType
    End Class

    Public Class ColumnDefinition
        Inherits RowDefinition
        Public Sub New(length As Double, unitType As LengthUnitType)
            MyBase.New(length, unitType)
        End Sub
    End Class

    Public Class RowDefinitionCollection
        Inherits Collection(Of RowDefinition)
        Private ReadOnly _view As WidgetView
        Friend Sub New(view As WidgetView)
            _view = view
        End Sub
        Public Function AddRow(length As Double, unitType As LengthUnitType) As RowDefinition
            Dim r As New RowDefinition(length, unitType)
            Add(r)
            Return r
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As RowDefinition)
            MyBase.InsertItem(index, item)
            _view.Relayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _view.Relayout()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.Relayout()
        End Sub
    End Class

    Public Class ColumnDefinitionCollection
        Inherits Collection(Of ColumnDefinition)
        Private ReadOnly _view As WidgetView
        Friend Sub New(view As WidgetView)
            _view = view
        End Sub
        Public Function AddColumn(length As Double, unitType As LengthUnitType) As ColumnDefinition
            Dim c As New ColumnDefinition(length, unitType)
            Add(c)
            Return c
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As ColumnDefinition)
            MyBase.InsertItem(index, item)
            _view.Relayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _view.Relayout()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.Relayout()
        End Sub
    End Class

    Public Class DocumentProperties
        ''' <summary>
        ''' Never read in this stub, so floating is not limited by it, while in DevExpress turning
        ''' AllowFloat off keeps users from making a widget float.
        ''' </summary>
        Public Property AllowFloat As Boolean = True
    End Class

    ''' A widget: a control with a caption header (custom buttons and a close button) in a cell range of the view.
    Public Class Document
        Inherits BaseDocument

        Private _row, _col As Integer
        Private _rowSpan, _colSpan As Integer

        Public Event CustomButtonClick As Docking2010.ButtonEventHandler

        Public Sub New(control As Control)
            MyBase.New(control)
            _rowSpan = 1
            _colSpan = 1
            AddHandler CustomHeaderButtons.Changed, Sub(s, e) If View IsNot Nothing Then View.RefreshDocument(Me)
        End Sub

        Public ReadOnly Property CustomHeaderButtons As New ButtonCollection()
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        ''' <summary>
        ''' Never applied here: the caption keeps the AppearanceCaption font whether or not the
        ''' widget is active, while DevExpress switches to this appearance for the active widget's
        ''' caption.
        ''' </summary>
        Public ReadOnly Property AppearanceActiveCaption As New AppearanceObject()
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property IsFloating As Boolean
        Friend Frame As Panel
        Friend Placed As Rectangle

        Public Property RowIndex As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                _row = Math.Max(0, value) : Moved()
            End Set
        End Property

        Public Property ColumnIndex As Integer
            Get
                Return _col
            End Get
            Set(value As Integer)
                _col = Math.Max(0, value) : Moved()
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Return _rowSpan
            End Get
            Set(value As Integer)
                _rowSpan = Math.Max(1, value) : Moved()
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Return _colSpan
            End Get
            Set(value As Integer)
                _colSpan = Math.Max(1, value) : Moved()
            End Set
        End Property

        Private Sub Moved()
            Dim v = TryCast(View, WidgetView)
            If v IsNot Nothing Then v.Relayout()
        End Sub

        Friend Sub RaiseCustomButtonClick(b As Docking2010.IButton)
            RaiseEvent CustomButtonClick(Me, New Docking2010.ButtonEventArgs(b))
        End Sub

        Public Class ButtonCollection
            Inherits Collection(Of Docking2010.IButton)
            Friend Event Changed As EventHandler
            Public Sub AddRange(buttons As Docking2010.IButton())
                For Each b In buttons
                    Items.Add(b)
                Next
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As Docking2010.IButton)
                MyBase.InsertItem(index, item)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Sub
        End Class
    End Class

    ''' Widgets in a grid of rows and columns (star lengths share the space, pixel lengths are fixed).
    ''' A widget whose cells are taken moves to the first free place where it fits. The layout stream keeps
    ''' the rows, the columns and, by control name, each widget's place.
    Public Class WidgetView
        Inherits BaseView

        Private _host As Panel
        Private _spacing As Integer = 8

        Public Sub New()
            Rows = New RowDefinitionCollection(Me)
            Columns = New ColumnDefinitionCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Rows As RowDefinitionCollection
        Public ReadOnly Property Columns As ColumnDefinitionCollection
        Public ReadOnly Property DocumentProperties As New DocumentProperties()
        Public ReadOnly Property RootContainer As New Tabbed.DockingContainer()
        ''' <summary>
        ''' Stored but ignored: Relayout here always lays widgets out in the table grid, while
        ''' DevExpress also has stack and flow layouts, where RootContainer's orientation sets the
        ''' stacking direction.
        ''' </summary>
        Public Property LayoutMode As LayoutMode = LayoutMode.TableLayout

        Public Property DocumentSpacing As Integer
            Get
                Return _spacing
            End Get
            Set(value As Integer)
                _spacing = Math.Max(0, value) : Relayout()
            End Set
        End Property

        Public Shadows Property ActiveDocument As Document
            Get
                Return CType(MyBase.ActiveDocument, Document)
            End Get
            Set(value As Document)
                MyBase.ActiveDocument = value
            End Set
        End Property

        Public Function AddDocument(control As Control) As Document
            Dim d As New Document(control)
            Documents.Add(d)
            Return d
        End Function

        Public Function AddFloatDocument(control As Control) As Document
            Dim d As New Document(control) With {.IsFloating = True, .FloatLocation = New Point(100, 100), .FloatSize = New Size(300, 200)}
            Documents.Add(d)
            Return d
        End Function

        Friend Overrides Sub Attach(container As ContainerControl)
            If _host IsNot Nothing AndAlso _host.Parent Is container Then Return
            If _host Is Nothing Then
                _host = New Panel() With {.Dock = DockStyle.Fill}
                AddHandler _host.Resize, Sub(s, e) Relayout()
                AddHandler _host.MouseUp, Sub(s, e) If e.Button = MouseButtons.Right Then RaisePopupMenuShowing()
            End If
            container.Controls.Add(_host)
            _host.BringToFront()
            For Each d In Documents.OfType(Of Document)
                ShowDocument(d)
            Next
            Relayout()
        End Sub

        Friend Overrides Sub OnDocumentAdded(d As BaseDocument)
            ShowDocument(CType(d, Document))
            Relayout()
        End Sub

        Friend Overrides Sub OnDocumentRemoved(d As BaseDocument)
            MyBase.OnDocumentRemoved(d)
            Dim doc = CType(d, Document)
            If doc.Frame IsNot Nothing Then
                Dim floatForm = TryCast(doc.Frame.Parent, Form)
                doc.Frame.Parent = Nothing
                If floatForm IsNot Nothing Then floatForm.Close()
                doc.Frame = Nothing
            End If
            Relayout()
        End Sub

        Private Sub ShowDocument(d As Document)
            If _host Is Nothing Then Return
            If d.Frame Is Nothing Then d.Frame = BuildFrame(d)
            If d.IsFloating Then
                If TypeOf d.Frame.Parent Is Form Then Return
                Dim f As New Form() With {.FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False,
                    .StartPosition = FormStartPosition.Manual, .Location = d.FloatLocation, .Size = d.FloatSize, .Text = d.Caption}
                f.Controls.Add(d.Frame)
                d.Frame.Dock = DockStyle.Fill
                f.Show(_host.FindForm())
            ElseIf d.Frame.Parent IsNot _host Then
                _host.Controls.Add(d.Frame)
            End If
        End Sub

        Private Function BuildFrame(d As Document) As Panel
            Dim frame As New Panel() With {.BorderStyle = BorderStyle.FixedSingle}
            Dim header As New Panel() With {.Dock = DockStyle.Top, .Height = 26, .BackColor = SystemColors.ControlLight, .Name = "header"}
            Dim caption As New Label() With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .Name = "caption", .AutoEllipsis = True}
            Dim buttons As New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Name = "buttons"}
            header.Controls.Add(caption)
            header.Controls.Add(buttons)
            d.Control.Dock = DockStyle.Fill
            frame.Controls.Add(d.Control)
            frame.Controls.Add(header)
            Dim activate As EventHandler = Sub(s, e) ActiveDocument = d
            AddHandler caption.Click, activate
            AddHandler d.Control.Enter, activate
            AddHandler caption.MouseUp, Sub(s, e) If e.Button = MouseButtons.Right Then RaisePopupMenuShowing()
            FillHeader(d, caption, buttons)
            Return frame
        End Function

        Private Sub FillHeader(d As Document, caption As Label, buttons As FlowLayoutPanel)
            caption.Text = d.Caption
            caption.Font = d.AppearanceCaption.Font
            buttons.Controls.Clear()
            For Each b In d.CustomHeaderButtons
                ' The button's Style is ignored, so each custom button here is a plain push
                ' button, while DevExpress keeps a checked state for a CheckButton and toggles it
                ' on click.
                Dim btn As New Button() With {.Text = b.Properties.Caption, .Image = b.Properties.Image, .FlatStyle = FlatStyle.Flat, .Size = New Size(24, 22), .Margin = New Padding(1)}
                btn.FlatAppearance.BorderSize = 0
                Dim hb = b
                AddHandler btn.Click, Sub(s, e)
                                          ActiveDocument = d
                                          d.RaiseCustomButtonClick(hb)
                                      End Sub
                buttons.Controls.Add(btn)
            Next
            Dim close As New Button() With {.Text = "×", .FlatStyle = FlatStyle.Flat, .Size = New Size(24, 22), .Margin = New Padding(1)}
            close.FlatAppearance.BorderSize = 0
            AddHandler close.Click, Sub(s, e) CloseDocument(d)
            buttons.Controls.Add(close)
        End Sub

        Friend Overrides Sub RefreshDocument(d As BaseDocument)
            Dim doc = CType(d, Document)
            If doc.Frame Is Nothing Then Return
            Dim header = doc.Frame.Controls("header")
            FillHeader(doc, CType(header.Controls("caption"), Label), CType(header.Controls("buttons"), FlowLayoutPanel))
            Dim floatForm = TryCast(doc.Frame.Parent, Form)
            If floatForm IsNot Nothing Then floatForm.Text = doc.Caption
        End Sub

        ''' Sizes of the tracks: fixed pixels first, the rest shared by star weight.
        Private Shared Function Tracks(defs As IEnumerable(Of RowDefinition), total As Integer) As Integer()
            Dim list = defs.ToList()
            If list.Count = 0 Then list.Add(New RowDefinition(1, LengthUnitType.Star))
            Dim fixedSum = list.Where(Function(r) r.UnitType = LengthUnitType.Pixel).Sum(Function(r) r.Length)
            Dim stars = list.Where(Function(r) r.UnitType = LengthUnitType.Star).Sum(Function(r) r.Length)
            Dim free = Math.Max(0, total - fixedSum)
            Return list.Select(Function(r) CInt(If(r.UnitType = LengthUnitType.Pixel, r.Length, If(stars > 0, free * r.Length / stars, 0)))).ToArray()
        End Function

        Friend Sub Relayout()
            If _host Is Nothing Then Return
            Dim nRows = Math.Max(1, Rows.Count), nCols = Math.Max(1, Columns.Count)
            Dim hs = Tracks(Rows, _host.ClientSize.Height), ws = Tracks(Columns.Cast(Of RowDefinition), _host.ClientSize.Width)
            Dim taken(nRows - 1, nCols - 1) As Boolean
            For Each d In Documents.OfType(Of Document).Where(Function(x) Not x.IsFloating)
                Dim place = FindPlace(taken, d.RowIndex, d.ColumnIndex, Math.Min(d.RowSpan, nRows), Math.Min(d.ColumnSpan, nCols))
                d.Placed = place
                For r = place.Top To place.Bottom - 1
                    For c = place.Left To place.Right - 1
                        taken(r, c) = True
                    Next
                Next
                If d.Frame Is Nothing Then Continue For
                Dim x = ws.Take(place.Left).Sum(), y = hs.Take(place.Top).Sum()
                Dim w = ws.Skip(place.Left).Take(place.Width).Sum(), h = hs.Skip(place.Top).Take(place.Height).Sum()
                d.Frame.Bounds = New Rectangle(x + _spacing \ 2, y + _spacing \ 2, Math.Max(10, w - _spacing), Math.Max(10, h - _spacing))
            Next
        End Sub

        ''' The asked cells when they are free and inside the grid, else the first free place (row by row) of that size, else of one cell.
        Private Shared Function FindPlace(taken As Boolean(,), row As Integer, col As Integer, rowSpan As Integer, colSpan As Integer) As Rectangle
            Dim fits = Function(r As Integer, c As Integer, rs As Integer, cs As Integer) As Boolean
                           If r + rs > taken.GetLength(0) OrElse c + cs > taken.GetLength(1) Then Return False
                           For i = r To r + rs - 1
                               For j = c To c + cs - 1
                                   If taken(i, j) Then Return False
                               Next
                           Next
                           Return True
                       End Function
            If fits(row, col, rowSpan, colSpan) Then Return New Rectangle(col, row, colSpan, rowSpan)
            For Each size In {New Size(colSpan, rowSpan), New Size(1, 1)}
                For r = 0 To taken.GetLength(0) - 1
                    For c = 0 To taken.GetLength(1) - 1
                        If fits(r, c, size.Height, size.Width) Then Return New Rectangle(c, r, size.Width, size.Height)
                    Next
                Next
            Next
            Return New Rectangle(Math.Min(col, taken.GetLength(1) - 1), Math.Min(row, taken.GetLength(0) - 1), 1, 1)
        End Function

        ''' <summary>
        ''' Writes this stub's own small XML of rows, columns and widget cells rather than the
        ''' DevExpress layout format, so streams saved by the real control and by this stub do not
        ''' match.
        ''' </summary>
        Public Sub SaveLayoutToStream(stream As Stream)
            Using w = XmlWriter.Create(stream, New XmlWriterSettings() With {.Indent = True, .CloseOutput = False})
                w.WriteStartElement("WidgetLayout")
                w.WriteAttributeString("Spacing", _spacing.ToString())
                For Each r In Rows
                    WriteTrack(w, "Row", r)
                Next
                For Each c In Columns
                    WriteTrack(w, "Column", c)
                Next
                For Each d In Documents.OfType(Of Document)
                    w.WriteStartElement("Document")
                    w.WriteAttributeString("Name", d.Control.Name)
                    w.WriteAttributeString("Caption", d.Caption)
                    Dim p = If(d.Placed.IsEmpty, New Rectangle(d.ColumnIndex, d.RowIndex, d.ColumnSpan, d.RowSpan), d.Placed)
                    w.WriteAttributeString("Row", p.Top.ToString())
                    w.WriteAttributeString("Column", p.Left.ToString())
                    w.WriteAttributeString("RowSpan", p.Height.ToString())
                    w.WriteAttributeString("ColumnSpan", p.Width.ToString())
                    w.WriteAttributeString("Floating", d.IsFloating.ToString())
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        Private Shared Sub WriteTrack(w As XmlWriter, name As String, t As RowDefinition)
            w.WriteStartElement(name)
            w.WriteAttributeString("Length", t.Length.ToString(Globalization.CultureInfo.InvariantCulture))
            w.WriteAttributeString("Unit", t.UnitType.ToString())
            w.WriteEndElement()
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream)
            Dim doc As New XmlDocument()
            doc.Load(stream)
            Dim root = doc.DocumentElement
            Dim track = Function(e As XmlElement) CDbl(Double.Parse(e.GetAttribute("Length"), Globalization.CultureInfo.InvariantCulture))
            Dim unit = Function(e As XmlElement) CType([Enum].Parse(GetType(LengthUnitType), e.GetAttribute("Unit")), LengthUnitType)
            Rows.Clear()
            For Each e As XmlElement In root.SelectNodes("Row")
                Rows.AddRow(track(e), unit(e))
            Next
            Columns.Clear()
            For Each e As XmlElement In root.SelectNodes("Column")
                Columns.AddColumn(track(e), unit(e))
            Next
            If root.HasAttribute("Spacing") Then _spacing = CInt(root.GetAttribute("Spacing"))
            For Each e As XmlElement In root.SelectNodes("Document")
                Dim d = Documents.OfType(Of Document).FirstOrDefault(Function(x) x.Control.Name = e.GetAttribute("Name"))
                If d Is Nothing Then Continue For
                d.RowIndex = CInt(e.GetAttribute("Row"))
                d.ColumnIndex = CInt(e.GetAttribute("Column"))
                d.RowSpan = CInt(e.GetAttribute("RowSpan"))
                d.ColumnSpan = CInt(e.GetAttribute("ColumnSpan"))
            Next
            ' Widgets are placed in the saved order, so that the first ones get their cells.
            Dim order = root.SelectNodes("Document").Cast(Of XmlElement).Select(Function(e) e.GetAttribute("Name")).ToList()
            Dim sorted = Documents.OfType(Of Document).OrderBy(Function(x) If(order.Contains(x.Control.Name), order.IndexOf(x.Control.Name), Integer.MaxValue)).ToList()
            Documents.Reorder(sorted.Cast(Of BaseDocument).Concat(Documents.Except(sorted)).ToList())
            Relayout()
        End Sub
    End Class

End Namespace
