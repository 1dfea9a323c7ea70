' Holds the settings for one browse screen: a tab serial number, the grids shown on it, a
' date-filter caption, a filter clause and flags for the date-filter, advanced-filter and
' sort/group options. Each property reads and writes its own private field with no checks, so
' callers can store any value, including Nothing. Only the grid list gets a value at construction;
' other fields keep their defaults (0, False, Nothing) until set.
Imports System

Public Class BrowseItems
#Region " Properties "
    Public Property TabSrNo() As Int16
        Get
            Return MyTabSrNo
        End Get
        Set(ByVal Value As Int16)
            MyTabSrNo = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the list object itself, so callers add GridItem entries to it directly;
    ''' the setter can replace it with another list or Nothing.
    ''' </summary>
    Public Property GridCollection() As List(Of GridItem)
        Get
            Return MyGridCollection
        End Get
        Set(ByVal Value As List(Of GridItem))
            MyGridCollection = Value
        End Set
    End Property

    Public Property ShowDateFilter() As Boolean
        Get
            Return MyShowDateFilter
        End Get
        Set(ByVal Value As Boolean)
            MyShowDateFilter = Value
        End Set
    End Property

    Public Property DateFilterFieldCaption() As String
        Get
            Return MyDateFilterFieldCaption
        End Get
        Set(ByVal Value As String)
            MyDateFilterFieldCaption = Value
        End Set
    End Property

    Public Property ShowAdvanceFilterOption() As Boolean
        Get
            Return MyShowAdvanceFilterOption
        End Get
        Set(ByVal Value As Boolean)
            MyShowAdvanceFilterOption = Value
        End Set
    End Property

    Public Property ShowSortGroupOption() As Boolean
        Get
            Return MyShowSortGroupOption
        End Get
        Set(ByVal Value As Boolean)
            MyShowSortGroupOption = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; nothing here builds or checks the clause text.
    ''' </summary>
    Public Property FiterClause() As String
        Get
            Return MyFiterClause
        End Get
        Set(ByVal Value As String)
            MyFiterClause = Value
        End Set
    End Property
#End Region

#Region " Fields "
    Private MyTabSrNo As Int16
    Private MyGridCollection As List(Of GridItem)
    Private MyShowDateFilter As Boolean
    Private MyShowAdvanceFilterOption As Boolean
    Private MyShowSortGroupOption As Boolean
    Private MyFiterClause As String
    Private MyDateFilterFieldCaption As String
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Creating the empty list here lets callers add grids right away without a null check.
    ''' </summary>
    Public Sub New()
        MyGridCollection = New List(Of GridItem)
    End Sub
#End Region

End Class
