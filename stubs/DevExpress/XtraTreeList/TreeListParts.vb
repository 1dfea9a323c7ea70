' Stand-in for DevExpress TreeList columns, bands, nodes, events and options (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList
    Public Enum FilterMode
        [Default]
        Smart
        ParentBranch
        ExtendedSearch
    End Enum

    ''' <summary>
    ''' Only Default and Check exist here; DevExpress also offers Radio, so radio-button nodes
    ''' cannot be requested through this enum.
    ''' </summary>
    Public Enum DefaultNodeCheckBoxStyle
        [Default]
        Check
    End Enum

    ''' <summary>
    ''' Only None and Sum exist here, whereas DevExpress also has Min, Max, Count, Average and
    ''' Custom footer summaries.
    ''' </summary>
    Public Enum SummaryItemType
        None
        Sum
    End Enum

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode
            Me.Node = node
        End Sub
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
    End Class
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)

    Public Class TreeListCustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As TreeListColumn, node As TreeListNode, row As Object, isGetData As Boolean, value As Object)
            Me.Column = column
            Me.Node = node
            Me.Row = row
            Me.IsGetData = isGetData
            Me.Value = value
        End Sub
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property Row As Object
        Public ReadOnly Property IsGetData As Boolean
        Public Property Value As Object
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As TreeListCustomColumnDataEventArgs)

    Public Class GetSelectImageEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, nodeImageIndex As Integer)
            Me.Node = node
            Me.NodeImageIndex = nodeImageIndex
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public Property NodeImageIndex As Integer
    End Class
    Public Delegate Sub GetSelectImageEventHandler(sender As Object, e As GetSelectImageEventArgs)

    Public Class GetCustomNodeCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, column As TreeListColumn, appearance As AppearanceObject)
            Me.Node = node
            Me.Column = column
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub GetCustomNodeCellStyleEventHandler(sender As Object, e As GetCustomNodeCellStyleEventArgs)

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property EvenRow As New AppearanceObject()
        Public ReadOnly Property OddRow As New AppearanceObject()
        Public ReadOnly Property FocusedRow As New AppearanceObject()
        Public ReadOnly Property FocusedCell As New AppearanceObject()
        Public ReadOnly Property SelectedRow As New AppearanceObject()
    End Class

    Public Class TreeListOptionsBehavior
        Public Property AllowRecursiveNodeChecking As Boolean
        Public Property AutoChangeParent As Boolean = True
        Public Property Editable As Boolean = True
        Public Property EnableFiltering As Boolean
    End Class

    Public Class TreeListOptionsClipboard
        Public Property AllowCopy As DefaultBoolean = DefaultBoolean.Default
        Public Property CopyNodeHierarchy As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class TreeListOptionsFilter
        Public Property FilterMode As FilterMode = FilterMode.Default
        Public Property ShowAllValuesInFilterPopup As Boolean
    End Class

    Public Class TreeListOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class TreeListOptionsView
        Friend Event Changed As EventHandler
        Private _showCheckBoxes As Boolean
        Private _showColumns As Boolean = True
        Private _showIndicator As Boolean = True
        Public Property CheckBoxStyle As DefaultNodeCheckBoxStyle
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
        Public Property ShowIndentAsRowStyle As Boolean
        Public Property ShowCheckBoxes As Boolean
            Get
                Return _showCheckBoxes
            End Get
            Set(value As Boolean)
                _showCheckBoxes = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ShowColumns As Boolean
            Get
                Return _showColumns
            End Get
            Set(value As Boolean)
                _showColumns = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return _showIndicator
            End Get
            Set(value As Boolean)
                _showIndicator = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class TreeListNodesIterator
        Private ReadOnly _tree As TreeList
        Friend Sub New(tree As TreeList)
            _tree = tree
        End Sub
        Public Sub DoOperation(operation As Nodes.Operations.TreeListOperation)
            For Each n In _tree.GetNodeList()
                operation.Execute(n)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Data
    ''' <summary>
    ''' DateTime and Boolean are missing here, unlike DevExpress, whose unbound column types include
    ''' both.
    ''' </summary>
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [String]
        [Object]
    End Enum
End Namespace

Namespace DevExpress.XtraTreeList.Nodes.Operations
    Public MustInherit Class TreeListOperation
        Public MustOverride Sub Execute(node As TreeListNode)
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Private _checked As Boolean
        Private _expanded As Boolean
        Private _visible As Boolean = True

        Private _parent As TreeListNode

        Friend Sub New(tree As TreeList, row As Object)
            Me.TreeList = tree
            Me.Row = row
            Nodes = New TreeListNodes()
        End Sub

        Friend ReadOnly Property Row As Object
        Public ReadOnly Property TreeList As TreeList
        Public Property ParentNode As TreeListNode
            Get
                Return _parent
            End Get
            Friend Set(value As TreeListNode)
                _parent = value
            End Set
        End Property
        Public ReadOnly Property Nodes As TreeListNodes
        ''' <summary>
        ''' Selection here is just the focused node: reading compares with FocusedNode and setting
        ''' False does nothing, unlike DevExpress, where each node keeps its own selected state,
        ''' MultiSelect allows several, and False deselects.
        ''' </summary>
        Public Property Selected As Boolean
            Get
                Return TreeList.FocusedNode Is Me
            End Get
            Set(value As Boolean)
                If value Then TreeList.FocusedNode = Me
            End Set
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If _expanded = value Then Return
                _expanded = value
                TreeList.ShowRows()
            End Set
        End Property

        Friend Sub SetExpanded(value As Boolean)
            _expanded = value
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                TreeList.ShowRows()
            End Set
        End Property

        Friend Sub SetVisible(value As Boolean)
            _visible = value
        End Sub

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                SetChecked(value)
                TreeList.ShowRows()
            End Set
        End Property

        ''' <summary>
        ''' Recursive checking here only pushes the value down to descendants; unlike DevExpress, a
        ''' parent's state is never updated from its children, so no indeterminate state arises.
        ''' </summary>
        Friend Sub SetChecked(value As Boolean)
            _checked = value
            If TreeList.OptionsBehavior.AllowRecursiveNodeChecking Then
                For Each n As TreeListNode In Nodes
                    n.SetChecked(value)
                Next
            End If
        End Sub

        Public Function GetValue(column As Object) As Object
            Dim col = TreeList.ResolveColumn(column)
            If col IsNot Nothing Then Return TreeList.CellValue(Me, col)
            Return XtraEditors.ListData.GetValue(Row, CStr(column))
        End Function

        Public Sub SetValue(column As Object, value As Object)
            Dim col = TreeList.ResolveColumn(column)
            If col IsNot Nothing Then
                TreeList.SetCellValue(Me, col, value)
            Else
                XtraEditors.ListData.SetValue(Row, CStr(column), value)
            End If
            TreeList.RefreshCells()
        End Sub

        Public ReadOnly Property PrevVisibleNode As TreeListNode
            Get
                Dim lst = TreeList.VisibleNodes()
                Dim i = lst.IndexOf(Me)
                Return If(i > 0, lst(i - 1), Nothing)
            End Get
        End Property

        Public ReadOnly Property NextVisibleNode As TreeListNode
            Get
                Dim lst = TreeList.VisibleNodes()
                Dim i = lst.IndexOf(Me)
                Return If(i >= 0 AndAlso i < lst.Count - 1, lst(i + 1), Nothing)
            End Get
        End Property
    End Class

    Public Class TreeListNodes
        Inherits System.Collections.ObjectModel.Collection(Of TreeListNode)
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _width As Integer = 75

        Friend Property Owner As TreeList
        Public Property Name As String = ""
        Public Property MinWidth As Integer
        Public Property Tag As Object
        Public Property UnboundType As Data.UnboundColumnType = Data.UnboundColumnType.Bound
        Public Property Format As New FormatInfo()
        Public Property AppearanceCell As New AppearanceObject()
        Public Property OptionsColumn As New TreeListOptionsColumn()
        Public Property SummaryFooter As SummaryItemType = SummaryItemType.None
        Public Property SummaryFooterStrFormat As String = ""
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(_visible, _visibleIndex, -1)
            End Get
            Set(value As Integer)
                ' A negative index does not hide the column here, because Visible keeps its value;
                ' in DevExpress, setting VisibleIndex to -1 hides the column.
                _visibleIndex = value
                If value >= 0 Then _visible = True
                Changed()
            End Set
        End Property

        Friend ReadOnly Property OrderIndex As Integer
            Get
                Return _visibleIndex
            End Get
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.LayoutChanged()
        End Sub
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Private ReadOnly _tree As TreeList
        Friend Sub New(tree As TreeList)
            _tree = tree
        End Sub
        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Public Function ColumnByName(name As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            MyBase.InsertItem(index, item)
            item.Owner = _tree
            _tree.LayoutChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _tree.LayoutChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.Owner = Nothing
            Next
            MyBase.ClearItems()
            _tree.LayoutChanged()
        End Sub
    End Class

    Public Class TreeListBand
        Inherits Component
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Width As Integer
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
    End Class

    Public Class TreeListBandCollection
        Inherits List(Of TreeListBand)
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.StyleFormatConditions
    Public Class TreeListFormatRule
        Public Property Name As String = ""
        Public Property Column As TreeListColumn
        Public Property ColumnApplyTo As TreeListColumn
        Public Property ApplyToRow As Boolean
        Public Property Rule As Object

        Public Function RuleCast(Of T)() As T
            Return DirectCast(Rule, T)
        End Function

        ' The callers' rules compare a cell with Value1 (FormatCondition.Equal).
        Friend Function Matches(value As Object) As Boolean
            ' Every other condition never matches here, unlike DevExpress, where value rules also
            ' apply Greater, Less, Between and similar conditions.
            If Rule Is Nothing Then Return False
            Dim r As Object = Rule
            If r.Condition.ToString() <> "Equal" Then Return False
            Dim v1 As Object = r.Value1
            If TypeOf v1 Is String AndAlso CStr(v1) = "" Then Return value Is Nothing OrElse value.ToString() = ""
            Return XtraEditors.ListData.SameValue(value, v1)
        End Function

        Friend ReadOnly Property Appearance As AppearanceObject
            Get
                If Rule Is Nothing Then Return Nothing
                Dim r As Object = Rule
                Return TryCast(r.Appearance, AppearanceObject)
            End Get
        End Property
    End Class

    Public Class TreeListFormatRuleCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListFormatRule)
        Default Public Overloads ReadOnly Property Item(name As String) As TreeListFormatRule
            Get
                Return Me.FirstOrDefault(Function(r) r.Name = name)
            End Get
        End Property
    End Class
End Namespace
