' Stand-in for DevExpress XtraGrid GridControl (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1

        Private _mainView As BaseView
        Private _dataSource As Object
        Private _shown As Control
        Private _initCount As Integer

        Public Event ProcessGridKey As KeyEventHandler

        Public Sub New()
            ViewCollection = New ViewRepositoryCollection(Me)
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator()
        Public Property MenuManager As Object

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                End If
                ShowMainView()
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>
        ''' FocusedView always returns the main view in this stub. In DevExpress it is the view that
        ''' holds focus, which can be a detail view.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If TypeOf _dataSource Is IBindingList Then RemoveHandler CType(_dataSource, IBindingList).ListChanged, AddressOf SourceListChanged
                _dataSource = value
                If TypeOf value Is IBindingList Then AddHandler CType(value, IBindingList).ListChanged, AddressOf SourceListChanged
                If _initCount = 0 AndAlso _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            End Set
        End Property

        ' Rows added to or removed from a binding list by code show at once, as on the real grid.
        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            ' Only additions, deletions and resets reach the view. An ItemChanged notice, which
            ' the DevExpress grid also shows, is ignored in this stub.
            If _initCount = 0 AndAlso (e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemDeleted OrElse e.ListChangedType = ListChangedType.Reset) Then
                TryCast(_mainView, ColumnView)?.OnSourceListChanged(e)
            End If
        End Sub

        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then
                ShowMainView()
                If _dataSource IsNot Nothing AndAlso _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            End If
        End Sub

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Private Sub ShowMainView()
            If _initCount > 0 Then Return
            Dim ctl = If(_mainView Is Nothing, Nothing, _mainView.ViewControl)
            If ctl Is _shown Then Return
            If _shown IsNot Nothing Then Controls.Remove(_shown)
            _shown = ctl
            If ctl IsNot Nothing Then
                ctl.Dock = DockStyle.Fill
                Controls.Add(ctl)
            End If
        End Sub

        ' Keys, clicks and double-clicks inside the view reach the control's own events, as on the real grid.
        Friend Sub ForwardKeyDown(e As KeyEventArgs)
            RaiseEvent ProcessGridKey(Me, e)
            If Not e.Handled Then OnKeyDown(e)
        End Sub

        Friend Sub ForwardClick(e As EventArgs)
            OnClick(e)
        End Sub

        Friend Sub ForwardDoubleClick(e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Friend Sub ForwardMouse(e As MouseEventArgs, down As Boolean)
            If down Then OnMouseDown(e) Else OnMouseUp(e)
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits CollectionBase
        Private ReadOnly _grid As GridControl
        Friend Sub New(grid As GridControl)
            _grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As BaseView
            Get
                Return CType(List(index), BaseView)
            End Get
        End Property
        Public Function Add(view As BaseView) As Integer
            Return List.Add(view)
        End Function
        Public Sub AddRange(views As BaseView())
            For Each v In views
                If Not List.Contains(v) Then Add(v)
            Next
        End Sub
        Public Function Contains(view As BaseView) As Boolean
            Return List.Contains(view)
        End Function
    End Class

    Public Class RepositoryItemCollection
        Inherits CollectionBase
        Default Public ReadOnly Property Item(index As Integer) As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return CType(List(index), DevExpress.XtraEditors.Repository.RepositoryItem)
            End Get
        End Property
        Public Function Add(item As DevExpress.XtraEditors.Repository.RepositoryItem) As Integer
            Return List.Add(item)
        End Function
        Public Sub AddRange(items As DevExpress.XtraEditors.Repository.RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    ' A level of the grid's master-detail tree: the relation (a list property of the master row) its view shows.
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    Public Class GridLevelNodeCollection
        Inherits CollectionBase
        Default Public ReadOnly Property Item(index As Integer) As GridLevelNode
            Get
                Return CType(List(index), GridLevelNode)
            End Get
        End Property
        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                List.Add(n)
            Next
        End Sub
    End Class
End Namespace
