' Stand-in for DevExpress editor buttons and editor event arguments (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph = -1
        Close = 0
        Right = 1
        Left = 2
        Up = 3
        Down = 4
        OK = 5
        Plus = 6
        Minus = 7
        Ellipsis = 8
        Search = 9
        Undo = 10
        Redo = 11
        Delete = 12
        Clear = 13
        SpinUp = 14
        SpinDown = 15
        SpinRight = 16
        SpinLeft = 17
        Separator = 18
        DropDown = -5
        Combo = -4
    End Enum

    Public Enum BorderStyles
        NoBorder = 0
        Simple = 1
        Flat = 2
        HotFlat = 3
        UltraFlat = 4
        Style3D = 5
        Office2003 = 6
        [Default] = 7
    End Enum

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class EditorButtonImageOptions
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property Location As DevExpress.XtraEditors.ImageLocation
    End Class

    Public Class EditorButton
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _caption As String = ""

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' SuperTip, the tooltip anchor and the hovered, pressed and disabled appearances are
        ''' accepted but dropped in this stub, whereas the DevExpress button keeps each of them.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As DevExpress.Utils.KeyShortcut,
                       appearance As DevExpress.Utils.SerializableAppearanceObject, appearanceHovered As DevExpress.Utils.SerializableAppearanceObject,
                       appearancePressed As DevExpress.Utils.SerializableAppearanceObject, appearanceDisabled As DevExpress.Utils.SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As DevExpress.Utils.SuperToolTip, toolTipAnchor As DevExpress.Utils.ToolTipAnchor)
            Me.New(kind, caption, width, enabled, visible, isLeft, shortcut, appearance, toolTip, tag)
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As DevExpress.XtraEditors.ImageLocation, image As Image, shortcut As DevExpress.Utils.KeyShortcut,
                       appearance As DevExpress.Utils.SerializableAppearanceObject, toolTip As String, tag As Object,
                       superTip As DevExpress.Utils.SuperToolTip, enableImageTransparency As Boolean)
            ' SuperTip and enableImageTransparency are accepted but ignored in this stub, whereas
            ' the DevExpress button applies them.
            Me.New(kind, caption, width, enabled, visible, isLeft, shortcut, appearance, toolTip, tag)
            ImageOptions.Image = image
            ImageOptions.Location = imageLocation
        End Sub

        Private Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                        shortcut As DevExpress.Utils.KeyShortcut, appearance As DevExpress.Utils.SerializableAppearanceObject, toolTip As String, tag As Object)
            Me.Kind = kind
            _caption = If(caption, "")
            Me.Width = width
            _enabled = enabled
            _visible = visible
            Me.IsLeft = isLeft
            Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance = appearance
            Me.ToolTip = toolTip
            Me.Tag = tag
        End Sub

        Friend Event Changed As EventHandler

        ''' <summary>
        ''' Kind, Width, IsLeft and the other auto-properties raise no Changed event in this stub,
        ''' unlike Caption, Visible and Enabled, so EditorButtonCollection hears of no change to
        ''' them; the DevExpress button reports changes to these as well.
        ''' </summary>
        Public Property Kind As ButtonPredefines
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property Shortcut As DevExpress.Utils.KeyShortcut
        Public Property Appearance As New DevExpress.Utils.SerializableAppearanceObject()
        Public Property ImageOptions As New EditorButtonImageOptions()
        Public Property ToolTip As String
        Public Property Tag As Object

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Function GlyphText() As String
            If _caption <> "" Then Return _caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : Return "▼"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▲"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "◄"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return "►"
                Case ButtonPredefines.Ellipsis : Return "…"
                Case ButtonPredefines.Delete, ButtonPredefines.Clear, ButtonPredefines.Close : Return "✕"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "⌕"
                Case ButtonPredefines.Undo : Return "↶"
                Case ButtonPredefines.Redo : Return "↷"
                Case Else : Return ""
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Friend Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Private Sub OnButtonChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnButtonChanged
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf OnButtonChanged
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each b In Me
                RemoveHandler b.Changed, AddressOf OnButtonChanged
            Next
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
