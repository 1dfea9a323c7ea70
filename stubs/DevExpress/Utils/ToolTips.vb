' Stand-in for DevExpress tool tips and small Utils helpers (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.Utils
    Public Enum ToolTipAnchor
        [Default] = 0
        [Object] = 1
        Cursor = 2
    End Enum

    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
    End Enum

    Public Enum EditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
    End Enum

    Public Enum GroupStyle
        [Default] = 0
        Title = 1
        Light = 2
        Card = 3
    End Enum

    Public Enum Locations
        [Default] = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
    End Enum

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class

    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Structure

    Public Class BaseToolTipItem
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipItemImageOptions
        Public Property ImageToTextDistance As Integer
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem

        Public Property Text As String = ""
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property ImageOptions As New ToolTipItemImageOptions
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public Property DistanceBetweenItems As Integer
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        ' The text of the tip, one line per item, as a plain WinForms tool tip shows it.
        Friend Function ToText() As String
            ' Separator items drop out and the title is plain text without images, whereas a
            ' DevExpress super tip draws the title, separators and images.
            Return String.Join(Environment.NewLine, Items.OfType(Of ToolTipItem)().Select(Function(i) i.Text))
        End Function
    End Class

    Public Class ToolTipController
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class
End Namespace
