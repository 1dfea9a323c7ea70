' Describes one grid: its title, the data bound to it, its column definitions, whether child
' records show and whether the control is visible when the form opens. Three integer identifiers
' tie it to a grid view, a parent control and a record. Each property passes straight through to
' its private field without checks. Only the column list is created at construction; the
' identifiers start at 0, the flags at False, and the title and data source at Nothing.
Imports System
Imports System.Collections

Public Class GridItem
#Region "Fields"
    Private MyTitle As String
    Private MyDataSource As Object
    ''' <summary>
    ''' An untyped ArrayList, so any object can be added and callers must cast entries when they
    ''' read them.
    ''' </summary>
    Private MyGridColumnList As ArrayList
    Private MyShowChildRecords As Boolean
    Private MyOnFormShowWithControlVisible As Boolean
    Private MyGridViewID As Integer
    Private MyParentControlID As Integer
    Private MyRecID As Integer
#End Region

#Region "Properties"

    ''' <summary>
    ''' Defaults to 0 until set, so 0 cannot tell "no parent" apart from an unset value.
    ''' </summary>
    Public Property ParentControlID() As Integer
        Get
            Return MyParentControlID
        End Get
        Set(ByVal Value As Integer)
            MyParentControlID = Value
        End Set
    End Property


    Public Property RecID() As Integer
        Get
            Return MyRecID
        End Get
        Set(ByVal Value As Integer)
            MyRecID = Value
        End Set
    End Property


    Public Property GridViewID() As Integer
        Get
            Return MyGridViewID
        End Get
        Set(ByVal Value As Integer)
            MyGridViewID = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return MyTitle
        End Get
        Set(ByVal Value As String)
            MyTitle = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Object, so any value is accepted, and a caller reading it must cast to the expected
    ''' type.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return MyDataSource
        End Get
        Set(ByVal Value As Object)
            MyDataSource = Value
        End Set
    End Property
    Public Property GridColumnList() As ArrayList
        Get
            Return MyGridColumnList
        End Get
        Set(ByVal Value As ArrayList)
            MyGridColumnList = Value
        End Set
    End Property
    Public Property ShowChildRecords() As Boolean
        Get
            Return MyShowChildRecords
        End Get
        Set(ByVal Value As Boolean)
            MyShowChildRecords = Value
        End Set
    End Property
    Public Property OnFormShowWithControlVisible() As Boolean
        Get
            Return MyOnFormShowWithControlVisible
        End Get
        Set(ByVal Value As Boolean)
            MyOnFormShowWithControlVisible = Value
        End Set
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Creating the list here keeps GridColumnList non-null until a caller replaces it.
    ''' </summary>
    Public Sub New()
        MyGridColumnList = New ArrayList
    End Sub
#End Region


End Class
