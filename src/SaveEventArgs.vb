' Carries three independent Boolean flags through plain field-backed properties; each starts False
' and keeps whatever value was last assigned, with no checks.
Imports DevExpress

Public Class SaveEventArgs
    Private _Succeded As Boolean
    Public Property Succeded() As Boolean
        Get
            Return _Succeded
        End Get
        Set(value As Boolean)
            _Succeded = value
        End Set
    End Property

    Private _SaveAndNew As Boolean
    ''' <summary>
    ''' Setting this flag never changes Succeded or WithPost, because each property has its own
    ''' field.
    ''' </summary>
    Public Property SaveAndNew() As Boolean
        Get
            Return _SaveAndNew
        End Get
        Set(value As Boolean)
            _SaveAndNew = value
        End Set
    End Property

    Private _WithPost As Boolean
    Public Property WithPost() As Boolean
        Get
            Return _WithPost
        End Get
        Set(value As Boolean)
            _WithPost = value
        End Set
    End Property
End Class
