' Stand-in for DevExpress LookUpEdit, GridLookUpEdit, SearchLookUpEdit, TreeListLookUpEdit (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ' Rows of DataSource; EditValue is the ValueMember of a row, the text its DisplayMember.
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        ''' <summary>
        ''' ShowFooter is only stored here, and the drop-down built below shows no footer whatever
        ''' it holds; in DevExpress it sets whether the popup window shows its footer.
        ''' </summary>
        Public Property ShowFooter As Boolean = True
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick

        Public Overridable Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Friend Function Rows() As List(Of Object)
            Return ListData.Rows(DataSource)
        End Function

        Friend Function KeyOf(row As Object) As Object
            Return If(ValueMember = "", row, ListData.GetValue(row, ValueMember))
        End Function

        Friend Function TextOf(row As Object) As String
            Return If(DisplayMember = "", ListData.Text(row), ListData.Text(ListData.GetValue(row, DisplayMember)))
        End Function

        Friend Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim lst = Rows()
            Dim i = ListData.FindRow(lst, ValueMember, keyValue)
            Return If(i < 0, Nothing, lst(i))
        End Function

        Friend Function FindRowByText(text As String) As Object
            Return Rows().FirstOrDefault(Function(r) String.Equals(TextOf(r), text, StringComparison.CurrentCultureIgnoreCase))
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim row = GetDataSourceRowByKeyValue(value)
            Return If(row Is Nothing, NullText, TextOf(row))
        End Function

        ' Columns of the drop-down list: (field, caption).
        Friend Overridable Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Return New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(DisplayMember, "")}
        End Function

        Friend Overridable ReadOnly Property PopupHeader As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable ReadOnly Property PopupSearch As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property ShowHeader As Boolean = True
        ''' <summary>
        ''' ShowLines is only stored here, and the drop-down ListView draws no lines for it; in
        ''' DevExpress it sets whether lines are drawn between the popup's columns.
        ''' </summary>
        Public Property ShowLines As Boolean = True

        ''' <summary>
        ''' With an empty Columns collection this stub lists the DisplayMember field alone, unlike
        ''' DevExpress, whose LookUpEdit then creates a column for every field of the data source.
        ''' </summary>
        Friend Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim cols = Columns.Where(Function(c) c.FieldName <> "").Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, If(c.Caption <> "", c.Caption, c.FieldName))).ToList()
            Return If(cols.Count > 0, cols, MyBase.PopupColumns())
        End Function

        Friend Overrides ReadOnly Property PopupHeader As Boolean
            Get
                Return ShowHeader
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New LookUpEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property PopupView As XtraGrid.Views.Grid.GridView

        ''' <summary>
        ''' With no PopupView, or no visible columns in it, this stub lists only the DisplayMember
        ''' field, unlike a DevExpress GridView with no columns, which creates them from the data
        ''' source's fields.
        ''' </summary>
        Friend Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim cols As New List(Of KeyValuePair(Of String, String))
            If PopupView IsNot Nothing Then
                For Each c In PopupView.Columns
                    If c.Visible AndAlso c.FieldName <> "" Then cols.Add(New KeyValuePair(Of String, String)(c.FieldName, If(c.Caption <> "", c.Caption, c.FieldName)))
                Next
            End If
            Return If(cols.Count > 0, cols, MyBase.PopupColumns())
        End Function

        Friend Overrides ReadOnly Property PopupHeader As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' In this stub a GridLookUpEdit gets the search box as well. In DevExpress a plain
        ''' GridLookUpEdit shows no search panel by default; that is what SearchLookUpEdit adds.
        ''' </summary>
        Friend Overrides ReadOnly Property PopupSearch As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New GridLookUpEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New SearchLookUpEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    ' The drop-down is TreeList, built from DataSource by its KeyFieldName/ParentFieldName.
    Public Class RepositoryItemTreeListLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Private _tree As New XtraTreeList.TreeList()

        Public Property TreeList As XtraTreeList.TreeList
            Get
                Return _tree
            End Get
            Set(value As XtraTreeList.TreeList)
                _tree = If(value, New XtraTreeList.TreeList())
                _tree.DataSource = DataSource
            End Set
        End Property

        Public Overrides Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                _tree.DataSource = value
                MyBase.DataSource = value
            End Set
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New TreeListLookUpEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ' Text box showing the chosen row's DisplayMember, with a drop-down of the rows to choose from.
    Public Class LookUpEditBase
        Inherits ButtonEdit

        Private _drop As ToolStripDropDown
        Private _dropContent As Control

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            Dim row = Properties.GetDataSourceRowByKeyValue(value)
            If row Is Nothing Then Return If(editing OrElse RepositoryItem.IsNullValue(value), "", Properties.NullText)
            Return Properties.TextOf(row)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text = FormatText(EditValue, True) OrElse text = FormatText(EditValue, False) Then value = EditValue : Return True
            Dim row = Properties.FindRowByText(text)
            If row IsNot Nothing Then value = Properties.KeyOf(row) : Return True
            If text.Trim() = "" AndAlso Properties.AllowNullInput <> DefaultBoolean.False Then value = Nothing : Return True
            Return False
        End Function

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If IsDropDownButton(button) Then ShowDropDown()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowDropDown()
                e.Handled = True
            ElseIf Not e.Alt AndAlso (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) Then
                Dim lst = Properties.Rows()
                If lst.Count = 0 Then Return
                Dim i = ListData.FindRow(lst, Properties.ValueMember, EditValue) + If(e.KeyCode = Keys.Down, 1, -1)
                EditValue = Properties.KeyOf(lst(Math.Max(0, Math.Min(lst.Count - 1, i))))
                e.Handled = True
            End If
        End Sub

        Private Sub ShowDropDown()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            CloseDropDown()
            _dropContent = CreateDropDownContent()
            _dropContent.Size = New Size(Math.Max(Width, 200), Math.Max(_dropContent.Height, 180))
            Dim host As New ToolStripControlHost(_dropContent) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = _dropContent.Size}
            _drop = New ToolStripDropDown() With {.Padding = Padding.Empty}
            _drop.Items.Add(host)
            _drop.Show(Me, New Point(0, Height))
            _dropContent.Focus()
        End Sub

        Private Sub CloseDropDown()
            If _drop Is Nothing Then Return
            Dim d = _drop
            _drop = Nothing
            d.Close()
            ' The TreeList of a TreeListLookUpEdit belongs to Properties and outlives the drop-down.
            If TypeOf _dropContent Is XtraTreeList.TreeList Then _dropContent.Parent = Nothing Else _dropContent.Dispose()
        End Sub

        ' Takes a row of the drop-down as the value.
        Friend Sub PickRow(row As Object)
            CloseDropDown()
            If row IsNot Nothing Then EditValue = Properties.KeyOf(row)
            Box.Focus()
        End Sub

        Protected Overridable Function CreateDropDownContent() As Control
            Return New LookUpDropDownList(Me)
        End Function

        ' The rows as a list (one column per popup column), with a search box for the grid lookups.
        Private Class LookUpDropDownList
            Inherits Panel

            Private ReadOnly _owner As LookUpEditBase
            Private ReadOnly _list As New ListView() With {.View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False, .Dock = DockStyle.Fill}
            Private ReadOnly _search As New TextBox() With {.Dock = DockStyle.Top}
            Private ReadOnly _columns As List(Of KeyValuePair(Of String, String))

            Public Sub New(owner As LookUpEditBase)
                _owner = owner
                _columns = owner.Properties.PopupColumns()
                Controls.Add(_list)
                If owner.Properties.PopupSearch Then Controls.Add(_search)
                _list.HeaderStyle = If(owner.Properties.PopupHeader, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
                For Each c In _columns
                    _list.Columns.Add(c.Value, Math.Max(60, (Math.Max(owner.Width, 200) - 24) \ _columns.Count))
                Next
                Fill()
                AddHandler _search.TextChanged, Sub(s, e) Fill()
                AddHandler _search.KeyDown, Sub(s, e) If e.KeyCode = Keys.Down AndAlso _list.Items.Count > 0 Then _list.Focus() : _list.Items(0).Selected = True
                AddHandler _list.ItemActivate, Sub(s, e) Pick()
                AddHandler _list.MouseClick, Sub(s, e) Pick()
                AddHandler _list.KeyDown, Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then Pick()
                                              If e.KeyCode = Keys.Escape Then _owner.CloseDropDown()
                                          End Sub
            End Sub

            Private Sub Fill()
                _list.BeginUpdate()
                _list.Items.Clear()
                Dim find = _search.Text.Trim()
                Dim current = _owner.EditValue
                For Each r In _owner.Properties.Rows()
                    Dim texts = _columns.Select(Function(c) If(c.Key = "", ListData.Text(r), ListData.Text(ListData.GetValue(r, c.Key)))).ToArray()
                    If find <> "" AndAlso Not texts.Any(Function(t) t.IndexOf(find, StringComparison.CurrentCultureIgnoreCase) >= 0) Then Continue For
                    Dim it As New ListViewItem(texts) With {.Tag = r}
                    _list.Items.Add(it)
                    If ListData.SameValue(_owner.Properties.KeyOf(r), current) Then it.Selected = True : it.Focused = True
                Next
                _list.EndUpdate()
                If _list.SelectedItems.Count > 0 Then _list.SelectedItems(0).EnsureVisible()
            End Sub

            Private Sub Pick()
                If _list.SelectedItems.Count > 0 Then _owner.PickRow(_list.SelectedItems(0).Tag)
            End Sub

            Protected Overrides Sub OnGotFocus(e As EventArgs)
                MyBase.OnGotFocus(e)
                If _search.Parent Is Me Then _search.Focus() Else _list.Focus()
            End Sub
        End Class

        ' TreeListLookUpEdit shows Properties.TreeList; a double-click or Enter takes the focused node.
        Friend Function TreeDropDown(tree As XtraTreeList.TreeList) As Control
            Dim pick As EventHandler = Nothing
            Dim keys As KeyEventHandler = Nothing
            pick = Sub(s, e)
                       RemoveHandler tree.DoubleClick, pick
                       RemoveHandler tree.KeyDown, keys
                       Dim n = tree.FocusedNode
                       PickRow(If(n Is Nothing, Nothing, tree.GetDataRecordByNode(n)))
                   End Sub
            keys = Sub(s, e) If e.KeyCode = Windows.Forms.Keys.Enter Then pick(s, e)
            AddHandler tree.DoubleClick, pick
            AddHandler tree.KeyDown, keys
            Dim n0 = tree.GetNodeList().FirstOrDefault(Function(n) ListData.SameValue(Properties.KeyOf(tree.GetDataRecordByNode(n)), EditValue))
            If n0 IsNot Nothing Then tree.FocusedNode = n0
            tree.Dock = DockStyle.None
            tree.Height = 240
            Return tree
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

    Public Class SearchLookUpEdit
        Inherits GridLookUpEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
    End Class

    Public Class TreeListLookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTreeListLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTreeListLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTreeListLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateDropDownContent() As Control
            Return TreeDropDown(Properties.TreeList)
        End Function
    End Class
End Namespace
