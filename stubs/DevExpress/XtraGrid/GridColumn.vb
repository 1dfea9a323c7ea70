' Stand-in for DevExpress XtraGrid columns (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    ''' <summary>
    ''' DevExpress OptionsColumn has many more switches, such as ReadOnly, AllowSort and AllowGroup;
    ''' only these three exist in this stub.
    ''' </summary>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    Public Class GridColumn
        Inherits Component

        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        ''' <summary>
        ''' View can be set from outside in this stub. In DevExpress it is read-only and follows
        ''' from the view whose Columns hold the column.
        ''' </summary>
        Public Property View As ColumnView
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property Fixed As FixedStyle
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property GroupFormat As New FormatInfo()
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed(False)
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If value AndAlso _visibleIndex < 0 AndAlso View IsNot Nothing Then _visibleIndex = View.Columns.Count
                If Not value Then _visibleIndex = -1
                Changed(False)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                Changed(False)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed(False)
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
                Changed(True)
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                Changed(True)
            End Set
        End Property

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                Changed(False)
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType
        Public Property UnboundDataType As Type

        Public ReadOnly Property ColumnType As Type
            Get
                If UnboundType <> UnboundColumnType.Bound OrElse UnboundDataType IsNot Nothing Then Return UnboundTypeOf()
                If View IsNot Nothing Then
                    Dim t = View.FieldType(FieldName)
                    If t IsNot Nothing Then Return t
                End If
                Return GetType(Object)
            End Get
        End Property

        Friend ReadOnly Property IsUnbound As Boolean
            Get
                Return UnboundType <> UnboundColumnType.Bound OrElse UnboundDataType IsNot Nothing
            End Get
        End Property

        Private Function UnboundTypeOf() As Type
            If UnboundDataType IsNot Nothing Then Return UnboundDataType
            Select Case UnboundType
                Case UnboundColumnType.Integer : Return GetType(Integer)
                Case UnboundColumnType.Decimal : Return GetType(Decimal)
                Case UnboundColumnType.DateTime : Return GetType(Date)
                Case UnboundColumnType.String : Return GetType(String)
                Case UnboundColumnType.Boolean : Return GetType(Boolean)
                Case Else : Return GetType(Object)
            End Select
        End Function

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem(SummaryItemType.None, FieldName, ""))
                Return CType(Summary(0), GridColumnSummaryItem)
            End Get
        End Property

        ' Text a cell of this column shows for a value: the in-place editor's text, else DisplayFormat.
        Friend Function GetDisplayText(value As Object) As String
            If _columnEdit IsNot Nothing Then Return _columnEdit.GetDisplayText(value)
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If Not String.IsNullOrEmpty(DisplayFormat.FormatString) AndAlso TypeOf value Is IFormattable Then
                Try
                    Return DisplayFormat.GetDisplayText(value)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value)
        End Function

        Private Sub Changed(dataChanged As Boolean)
            If View IsNot Nothing Then View.OnColumnChanged(dataChanged)
        End Sub

        Public Overrides Function ToString() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits CollectionBase
        Implements IEnumerable(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return CType(List(index), GridColumn)
            End Get
        End Property

        Default Public ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function Add(column As GridColumn) As Integer
            Return List.Add(column)
        End Function

        Public Function AddVisible(fieldName As String, caption As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Caption = caption}
            Add(c)
            c.Visible = True
            Return c
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Sub Remove(column As GridColumn)
            If List.Contains(column) Then List.Remove(column)
        End Sub

        Public Function IndexOf(column As GridColumn) As Integer
            Return List.IndexOf(column)
        End Function

        Public Function Contains(column As GridColumn) As Boolean
            Return List.Contains(column)
        End Function

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c As GridColumn In List
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim c = CType(value, GridColumn)
            c.View = _view
            If c.Visible AndAlso c.VisibleIndex < 0 Then c.VisibleIndex = index
            _view.OnColumnChanged(True)
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            CType(value, GridColumn).View = Nothing
            _view.OnColumnChanged(True)
        End Sub

        Protected Overrides Sub OnClearComplete()
            _view.OnColumnChanged(True)
        End Sub

        Private Function GetTypedEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return InnerList.Cast(Of GridColumn)().GetEnumerator()
        End Function
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits CollectionBase

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(items As GridColumnSortInfo())
            For Each s In items
                List.Add(s)
            Next
        End Sub

        ' Grouped columns come first, in group order, as the view sorts its groups by them.
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim s = CType(value, GridColumnSortInfo)
            If s.Column IsNot Nothing Then
                s.Column.SortOrder = s.SortOrder
                If index < _view.GroupCount AndAlso s.Column.GroupIndex < 0 Then s.Column.GroupIndex = index
            End If
        End Sub
    End Class
End Namespace
