' Stand-in for DevExpress Utils (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Class AppearanceOptions
        Private ReadOnly _owner As AppearanceObject
        Private _useFont, _useForeColor, _useBackColor, _useTextOptions, _useBorderColor, _useImage, _useImageAlign As Boolean

        Friend Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub

        Public Property UseFont As Boolean
            Get
                Return _useFont
            End Get
            Set(value As Boolean)
                _useFont = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseForeColor As Boolean
            Get
                Return _useForeColor
            End Get
            Set(value As Boolean)
                _useForeColor = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(value As Boolean)
                _useBackColor = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseTextOptions As Boolean
            Get
                Return _useTextOptions
            End Get
            Set(value As Boolean)
                _useTextOptions = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseBorderColor As Boolean
            Get
                Return _useBorderColor
            End Get
            Set(value As Boolean)
                _useBorderColor = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseImage As Boolean
            Get
                Return _useImage
            End Get
            Set(value As Boolean)
                _useImage = value : _owner.OnChanged()
            End Set
        End Property

        Public Property UseImageAlign As Boolean
            Get
                Return _useImageAlign
            End Get
            Set(value As Boolean)
                _useImageAlign = value : _owner.OnChanged()
            End Set
        End Property
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _h As HorzAlignment, _v As VertAlignment, _wrap As WordWrap

        Friend Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : _owner.OnChanged()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value : _owner.OnChanged()
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return _wrap
            End Get
            Set(value As WordWrap)
                _wrap = value : _owner.OnChanged()
            End Set
        End Property

        ' The WinForms alignment for these options; fallback where an option is Default.
        Public Function ToContentAlignment(fallback As ContentAlignment) As ContentAlignment
            Dim col As Integer = If(_h = HorzAlignment.Near, 0, If(_h = HorzAlignment.Center, 1, If(_h = HorzAlignment.Far, 2, AlignColumn(fallback))))
            Dim row As Integer = If(_v = VertAlignment.Top, 0, If(_v = VertAlignment.Center, 1, If(_v = VertAlignment.Bottom, 2, AlignRow(fallback))))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function

        Private Shared Function AlignColumn(a As ContentAlignment) As Integer
            Dim bit As Integer = CInt(Math.Log(CInt(a), 2))
            Return bit Mod 4
        End Function

        Private Shared Function AlignRow(a As ContentAlignment) As Integer
            Dim bit As Integer = CInt(Math.Log(CInt(a), 2))
            Return bit \ 4
        End Function
    End Class

    Public Class AppearanceObject
        Private _font As Font
        Private _foreColor, _backColor, _backColor2, _borderColor As Color
        Private _image As Image
        Private _imageAlign As ContentAlignment = ContentAlignment.MiddleCenter

        Public Event Changed As EventHandler

        Public Sub New()
            Options = New AppearanceOptions(Me)
            TextOptions = New TextOptions(Me)
        End Sub

        Public ReadOnly Property Options As AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property FontStyleDelta As FontStyle

        ''' <summary>
        ''' Setting Font, ForeColor, BackColor or another appearance property here only stores it
        ''' and raises Changed. The matching Options.Use flag stays as it was, unlike DevExpress,
        ''' which turns that flag on when the property is set.
        ''' </summary>
        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value : OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : OnChanged()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : OnChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value : OnChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : OnChanged()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : OnChanged()
            End Set
        End Property

        Public Property ImageAlign As ContentAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As ContentAlignment)
                _imageAlign = value : OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ' Puts the font and colours this appearance sets onto a WinForms control.
        Public Sub ApplyTo(c As Control)
            If _font IsNot Nothing Then c.Font = _font
            If Not _foreColor.IsEmpty Then c.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then
                Try
                    c.BackColor = _backColor
                Catch ex As ArgumentException
                    c.BackColor = Color.FromArgb(255, _backColor)
                End Try
            End If
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Public Function GetDisplayText(val As Object) As String
            If val Is Nothing OrElse TypeOf val Is DBNull Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return val.ToString()
            Try
                If FormatString.Contains("{") Then Return String.Format(FormatString, val)
                Dim f As IFormattable = TryCast(val, IFormattable)
                If f IsNot Nothing Then Return f.ToString(FormatString, Nothing)
            Catch ex As FormatException
            End Try
            Return val.ToString()
        End Function
    End Class
End Namespace
