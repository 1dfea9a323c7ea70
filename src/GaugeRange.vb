''' <summary>
''' Holds the settings of one gauge range as plain properties: a start and end value, a color stored
''' as an integer, a shape offset and a thickness, with no checks or logic of its own.
''' </summary>
Public Class GaugeRange


    ''' <summary>
    ''' A new range starts with a zero offset and a thickness of 10, while the start, end and color
    ''' values stay at zero until set.
    ''' </summary>
    Public Sub New()
        ShapeOffset = 0.0F
        Thickness = 10
    End Sub
    ''' <summary> Start Value </summary>
    Public Property StartValue() As Single
        Get
            Return _StartValue
        End Get
        Set(ByVal value As Single)
            _StartValue = value
        End Set
    End Property
    Private _StartValue As Single

    ''' <summary> End Value </summary>
    Public Property EndValue() As Single
        Get
            Return _EndValue
        End Get
        Set(ByVal value As Single)
            ' Nothing ties EndValue to StartValue, so an end below the start is stored just as
            ' given.
            _EndValue = value
        End Set
    End Property
    Private _EndValue As Single

    ''' <summary> Range Color </summary>
    Public Property RangeColor() As Integer
        Get
            Return _RangeColor
        End Get
        Set(ByVal value As Integer)
            _RangeColor = value
        End Set
    End Property
    Private _RangeColor As Integer

    ''' <summary> ShapeOffset </summary>
    Public Property ShapeOffset() As Single
        Get
            Return _ShapeOffset
        End Get
        Set(ByVal value As Single)
            _ShapeOffset = value
        End Set
    End Property
    Private _ShapeOffset As Single

    ''' <summary> Thickness </summary>
    Public Property Thickness() As Single
        Get
            Return _Thickness
        End Get
        Set(ByVal value As Single)
            _Thickness = value
        End Set
    End Property
    Private _Thickness As Single

End Class
