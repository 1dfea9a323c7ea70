' Stand-in for DevExpress XtraGrid base views (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Private _viewControl As Control
        Protected InitCount As Integer

        Public Property Name As String = ""
        Public Property ViewCaption As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
            End Set
        End Property

        Public MustOverride ReadOnly Property DataRowCount As Integer
        Public MustOverride Sub RefreshData()
        Friend MustOverride Sub OnDataSourceChanged()
        Protected MustOverride Function CreateViewControl() As Control

        ' The control the grid shows for this view, made once.
        Friend ReadOnly Property ViewControl As Control
            Get
                If _viewControl Is Nothing Then _viewControl = CreateViewControl()
                Return _viewControl
            End Get
        End Property

        Friend ReadOnly Property HasViewControl As Boolean
            Get
                Return _viewControl IsNot Nothing
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If InitCount > 0 Then InitCount -= 1
            If InitCount = 0 AndAlso _grid IsNot Nothing AndAlso Not _grid.IsLoading Then OnDataSourceChanged()
        End Sub
    End Class

    ' The data side of a view: rows of the grid's data source, filtered, sorted and grouped into row rowHandles.
    Public MustInherit Class ColumnView
        Inherits BaseView

        Friend Class GroupInfo
            Public Level As Integer
            Public Column As GridColumn
            Public Value As Object
            Public FirstRow As Integer
            Public LastRow As Integer
            Public Expanded As Boolean = True
            Public Parent As Integer
        End Class

        Private _rows As New List(Of Object)
        Private _visible As New List(Of Integer)
        Friend Groups As New List(Of GroupInfo)
        Friend Display As New List(Of Integer)
        Private ReadOnly _selected As New HashSet(Of Integer)
        Private ReadOnly _unbound As New Dictionary(Of String, Object)
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _filtering As Boolean
        Private _findText As String = ""
        Private _groupCount As Integer
        Private _suspend As Integer
        Private _focusedColumn As GridColumn

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event CustomRowFilter As RowFilterEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event ValidatingEditor As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property FormatRules As New GridFormatRuleCollection()
        Public ReadOnly Property OptionsBehavior As New ColumnViewOptionsBehavior()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind()

        Public Property GroupCount As Integer
            Get
                Return _groupCount
            End Get
            Set(value As Integer)
                _groupCount = value
            End Set
        End Property

#Region "Data"
        Friend ReadOnly Property Source As Object
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            End Get
        End Property

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return InitCount > 0 OrElse GridControl Is Nothing OrElse GridControl.IsLoading
            End Get
        End Property

        Friend Overrides Sub OnDataSourceChanged()
            If IsLoading Then Return
            If Columns.Count = 0 Then PopulateColumns()
            _selected.Clear()
            _unbound.Clear()
            _focused = GridControl.InvalidRowHandle
            RefreshData()
        End Sub

        Private Sub PopulateColumns()
            Dim props = FieldProperties()
            If props Is Nothing Then Return
            _suspend += 1
            Try
                For Each p As PropertyDescriptor In props
                    If Not p.IsBrowsable Then Continue For
                    If p.PropertyType IsNot GetType(String) AndAlso p.PropertyType IsNot GetType(Byte()) AndAlso GetType(IEnumerable).IsAssignableFrom(p.PropertyType) Then Continue For
                    Dim c As New GridColumn With {.FieldName = p.Name, .Caption = If(p.DisplayName, p.Name), .Name = "col" & p.Name}
                    Columns.Add(c)
                    c.VisibleIndex = Columns.Count - 1
                Next
            Finally
                _suspend -= 1
            End Try
        End Sub

        Private Function FieldProperties() As PropertyDescriptorCollection
            Dim src = Source
            If src Is Nothing Then Return Nothing
            If TypeOf src Is DataSet AndAlso CType(src, DataSet).Tables.Count > 0 Then src = CType(src, DataSet).Tables(0)
            Try
                Dim props = ListBindingHelper.GetListItemProperties(src)
                If props.Count = 0 AndAlso _rows.Count > 0 AndAlso _rows(0) IsNot Nothing Then props = TypeDescriptor.GetProperties(_rows(0))
                Return props
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend Function FieldType(field As String) As Type
            Dim props = FieldProperties()
            If props Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim p = props.Find(field, True)
            Return If(p Is Nothing, Nothing, p.PropertyType)
        End Function

        Public Overrides Sub RefreshData()
            If IsLoading Then Return
            Dim src = Source
            _rows = ListData.Rows(src)
            Rebuild()
        End Sub

        Friend Sub OnColumnChanged(dataChanged As Boolean)
            If _suspend > 0 OrElse IsLoading Then Return
            If dataChanged Then Rebuild() Else UpdateViewControl(False)
        End Sub

        ' Filters (CustomRowFilter, the find panel), sorts (group columns first) and groups the rows.
        Friend Sub Rebuild()
            Dim prevCount = Display.Count
            Dim focusedRow = If(_focused >= 0 AndAlso _focused < _visible.Count, _visible(_focused), -1)
            Dim vis As New List(Of Integer)
            _filtering = True
            Try
                For i = 0 To _rows.Count - 1
                    If _rows(i) Is Nothing Then Continue For
                    Dim e As New RowFilterEventArgs(i)
                    RaiseEvent CustomRowFilter(Me, e)
                    If e.Handled AndAlso Not e.Visible Then Continue For
                    If _findText <> "" AndAlso Not MatchesFind(i) Then Continue For
                    vis.Add(i)
                Next
            Finally
                _filtering = False
            End Try
            Dim keys = SortColumns()
            If keys.Count > 0 Then
                Dim cmp As Comparison(Of Integer) = Function(a, b)
                                                        For Each k In keys
                                                            Dim c = GridSummaryItem.CompareValues(GetListValue(a, k.Column), GetListValue(b, k.Column))
                                                            If c <> 0 Then Return If(k.SortOrder = ColumnSortOrder.Descending, -c, c)
                                                        Next
                                                        Return a.CompareTo(b)
                                                    End Function
                vis.Sort(cmp)
            End If
            _visible = vis
            BuildGroups()
            Dim newFocus = If(focusedRow >= 0, _visible.IndexOf(focusedRow), -1)
            If newFocus < 0 AndAlso _visible.Count > 0 Then newFocus = If(_focused >= 0, Math.Min(_focused, _visible.Count - 1), 0)
            If newFocus < 0 Then newFocus = GridControl.InvalidRowHandle
            UpdateViewControl(True)
            SetFocused(newFocus, True)
            If prevCount <> Display.Count Then RaiseEvent RowCountChanged(Me, EventArgs.Empty)
        End Sub

        Private Function SortColumns() As List(Of GridColumnSortInfo)
            Dim keys As New List(Of GridColumnSortInfo)
            For Each c In GroupedColumns()
                keys.Add(New GridColumnSortInfo(c, If(c.SortOrder = ColumnSortOrder.Descending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)))
            Next
            For Each c As GridColumn In Columns
                If c.GroupIndex < 0 AndAlso c.SortOrder <> ColumnSortOrder.None Then keys.Add(New GridColumnSortInfo(c, c.SortOrder))
            Next
            Return keys
        End Function

        Friend Overridable Function GroupedColumns() As List(Of GridColumn)
            Return New List(Of GridColumn)
        End Function

        Private Sub BuildGroups()
            Groups.Clear()
            Display.Clear()
            Dim gcols = GroupedColumns()
            If gcols.Count = 0 Then
                For i = 0 To _visible.Count - 1
                    Display.Add(i)
                Next
                Return
            End If
            AddGroups(gcols, 0, 0, _visible.Count - 1, 0)
        End Sub

        Private Sub AddGroups(gcols As List(Of GridColumn), level As Integer, first As Integer, last As Integer, parent As Integer)
            Dim i = first
            While i <= last
                Dim v = GetListValue(_visible(i), gcols(level))
                Dim j = i
                While j + 1 <= last AndAlso ListData.SameValue(GetListValue(_visible(j + 1), gcols(level)), v)
                    j += 1
                End While
                Dim g As New GroupInfo With {.Level = level, .Column = gcols(level), .Value = v, .FirstRow = i, .LastRow = j, .Parent = parent}
                Groups.Add(g)
                Dim handle = -Groups.Count
                Display.Add(handle)
                If level + 1 < gcols.Count Then
                    AddGroups(gcols, level + 1, i, j, handle)
                Else
                    For k = i To j
                        Display.Add(k)
                    Next
                End If
                i = j + 1
            End While
        End Sub

        ' Rows of collapsed groups leave the shown rows; the groups stay.
        Friend Function ShownHandles() As List(Of Integer)
            If Groups.Count = 0 Then Return Display
            Dim result As New List(Of Integer)
            For Each h In Display
                Dim parent = If(h < 0, Groups(-h - 1).Parent, OwnerGroup(h))
                Dim shown = True
                While parent < 0
                    If Not Groups(-parent - 1).Expanded Then shown = False : Exit While
                    parent = Groups(-parent - 1).Parent
                End While
                If shown Then result.Add(h)
            Next
            Return result
        End Function

        Private Function OwnerGroup(handle As Integer) As Integer
            Dim owner = 0
            For gi = 0 To Groups.Count - 1
                Dim g = Groups(gi)
                If handle >= g.FirstRow AndAlso handle <= g.LastRow AndAlso (owner = 0 OrElse g.Level > Groups(-owner - 1).Level) Then owner = -(gi + 1)
            Next
            Return owner
        End Function

        Private Function MatchesFind(listIndex As Integer) As Boolean
            For Each c In VisibleColumns
                Dim t = c.GetDisplayText(GetListValue(listIndex, c))
                If t IsNot Nothing AndAlso t.IndexOf(_findText, StringComparison.CurrentCultureIgnoreCase) >= 0 Then Return True
            Next
            Return False
        End Function

        Friend Function GetListValue(listIndex As Integer, column As GridColumn) As Object
            If listIndex < 0 OrElse listIndex >= _rows.Count Then Return Nothing
            If column.IsUnbound Then
                Dim key = listIndex & ":" & column.FieldName
                Dim stored As Object = Nothing
                _unbound.TryGetValue(key, stored)
                Dim e As New CustomColumnDataEventArgs(column, listIndex, _rows(listIndex), stored, True)
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Return ListData.GetValue(_rows(listIndex), column.FieldName)
        End Function

        Friend Function ListIndex(rowHandle As Integer) As Integer
            If _filtering Then Return If(rowHandle >= 0 AndAlso rowHandle < _rows.Count, rowHandle, -1)
            If rowHandle >= 0 AndAlso rowHandle < _visible.Count Then Return _visible(rowHandle)
            Return -1
        End Function
#End Region

#Region "Rows"
        Public Overrides ReadOnly Property DataRowCount As Integer
            Get
                Return _visible.Count
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return ShownHandles().Count
            End Get
        End Property

        ' The rows by their index in the data source, as CustomRowFilter's ListSourceRow counts them.
        Public ReadOnly Property DataController As New DataControllerRows(Me)

        ''' <summary>
        ''' This stub exposes only GetListSourceRow, while the DevExpress data controller has many
        ''' more members.
        ''' </summary>
        Public Class DataControllerRows
            Private ReadOnly _view As ColumnView
            Friend Sub New(view As ColumnView)
                _view = view
            End Sub
            Public Function GetListSourceRow(listSourceRow As Integer) As Object
                Return If(listSourceRow >= 0 AndAlso listSourceRow < _view._rows.Count, _view._rows(listSourceRow), Nothing)
            End Function
        End Class

        Public Function GetRow(rowHandle As Integer) As Object
            Dim i = ListIndex(rowHandle)
            Return If(i < 0, Nothing, _rows(i))
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim r = GetRow(rowHandle)
            If TypeOf r Is DataRowView Then Return CType(r, DataRowView).Row
            Return TryCast(r, DataRow)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            Dim i = ListIndex(rowHandle)
            Return If(i < 0, Nothing, ListData.GetValue(_rows(i), fieldName))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If IsGroupRow(rowHandle) Then
                Dim g = Groups(-rowHandle - 1)
                Return If(g.Column Is column, g.Value, Nothing)
            End If
            Dim i = ListIndex(rowHandle)
            Return If(i < 0, Nothing, GetListValue(i, column))
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            Else
                Dim i = ListIndex(rowHandle)
                If i >= 0 Then ListData.SetValue(_rows(i), fieldName, value)
                UpdateViewControl(False)
            End If
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim i = ListIndex(rowHandle)
            If i < 0 OrElse column Is Nothing Then Return
            If column.IsUnbound Then
                _unbound(i & ":" & column.FieldName) = value
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, i, _rows(i), value, False))
            Else
                ListData.SetValue(_rows(i), column.FieldName, value)
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, GetListValue(i, column)))
            UpdateViewControl(False)
        End Sub

        Friend Sub RaiseCellValueChanging(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Friend Sub RaiseRowUpdated(rowHandle As Integer)
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(rowHandle, GetRow(rowHandle)))
        End Sub

        Private _addingRow As Boolean

        Friend Sub OnSourceListChanged(e As ListChangedEventArgs)
            If _addingRow OrElse ListData.Rows(Source).Count = _rows.Count Then Return
            RefreshData()
            ' OptionsNavigation.AutoFocusNewRow: a row that code adds to the data source takes the focus.
            Dim gv = TryCast(Me, GridView)
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso gv IsNot Nothing AndAlso gv.OptionsNavigation.AutoFocusNewRow AndAlso _visible.Contains(e.NewIndex) Then
                FocusedRowHandle = _visible.IndexOf(e.NewIndex)
            End If
        End Sub

        ' A new row added at the end of the data source (the grid's new-item row); InitNewRow fills it.
        Friend Function AddNewRow() As Integer
            Dim src = Source
            If TypeOf src Is DataSet AndAlso CType(src, DataSet).Tables.Count > 0 Then src = CType(src, DataSet).Tables(0)
            If TypeOf src Is DataTable Then src = CType(src, DataTable).DefaultView
            If TypeOf src Is IListSource Then src = CType(src, IListSource).GetList()
            Dim item As Object = Nothing
            If TypeOf src Is IBindingList AndAlso CType(src, IBindingList).AllowNew Then
                _addingRow = True
                item = CType(src, IBindingList).AddNew()
                If TypeOf item Is DataRowView Then CType(item, DataRowView).EndEdit()
                If TypeOf item Is IEditableObject Then CType(item, IEditableObject).EndEdit()
            ElseIf TypeOf src Is IList AndAlso Not CType(src, IList).IsFixedSize Then
                Dim t = ListBindingHelper.GetListItemType(src)
                If t Is Nothing OrElse t.IsAbstract OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Return GridControl.InvalidRowHandle
                item = Activator.CreateInstance(t)
                _addingRow = True
                CType(src, IList).Add(item)
            Else
                Return GridControl.InvalidRowHandle
            End If
            _addingRow = False
            _rows = ListData.Rows(Source)
            Dim li = _rows.IndexOf(item)
            If li < 0 Then li = _rows.Count - 1
            _visible.Add(li)
            Display.Add(_visible.Count - 1)
            Dim handle = _visible.Count - 1
            SetFocused(handle, False)
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(handle))
            UpdateViewControl(True)
            RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            Return handle
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return rowHandle < 0 AndAlso rowHandle >= -Groups.Count
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < _visible.Count
        End Function

        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            Dim h = _visible.IndexOf(listSourceRowIndex)
            Return If(h < 0, GridControl.InvalidRowHandle, h)
        End Function

        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return ShownHandles().IndexOf(rowHandle)
        End Function

        Public Function GetVisibleRowHandle(visibleIndex As Integer) As Integer
            Dim shown = ShownHandles()
            Return If(visibleIndex >= 0 AndAlso visibleIndex < shown.Count, shown(visibleIndex), GridControl.InvalidRowHandle)
        End Function

        Public Function GetNextVisibleRow(rowVisibleIndex As Integer) As Integer
            Return If(rowVisibleIndex + 1 < RowCount, rowVisibleIndex + 1, -1)
        End Function

        Public Function GetPrevVisibleRow(rowVisibleIndex As Integer) As Integer
            Return If(rowVisibleIndex > 0, rowVisibleIndex - 1, -1)
        End Function

        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            Dim c = Columns.ColumnByFieldName(fieldName)
            For h = 0 To _visible.Count - 1
                Dim v = If(c IsNot Nothing, GetListValue(_visible(h), c), ListData.GetValue(_rows(_visible(h)), fieldName))
                If ListData.SameValue(v, value) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Public Function LocateByDisplayText(startRowHandle As Integer, column As GridColumn, text As String) As Integer
            For h = Math.Max(0, startRowHandle) To _visible.Count - 1
                If String.Equals(column.GetDisplayText(GetListValue(_visible(h), column)), text, StringComparison.CurrentCultureIgnoreCase) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Public Sub ExpandAllGroups()
            For Each g In Groups
                g.Expanded = True
            Next
            UpdateViewControl(True)
        End Sub

        Public Sub CollapseAllGroups()
            For Each g In Groups
                g.Expanded = False
            Next
            UpdateViewControl(True)
        End Sub

        Friend Sub ToggleGroup(rowHandle As Integer)
            If Not IsGroupRow(rowHandle) Then Return
            Groups(-rowHandle - 1).Expanded = Not Groups(-rowHandle - 1).Expanded
            UpdateViewControl(True)
        End Sub

        ' The data rows (rowHandles) under a group row, or all rows for the footer.
        Friend Function GroupRows(groupHandle As Integer) As IEnumerable(Of Integer)
            If Not IsGroupRow(groupHandle) Then Return Enumerable.Range(0, _visible.Count)
            Dim g = Groups(-groupHandle - 1)
            Return Enumerable.Range(g.FirstRow, g.LastRow - g.FirstRow + 1)
        End Function

        Friend Function ComputeSummary(item As GridSummaryItem, rowHandles As IEnumerable(Of Integer), fallback As GridColumn) As Object
            Dim c = If(Columns.ColumnByFieldName(item.FieldName), fallback)
            Dim values = rowHandles.Select(Function(h) If(c Is Nothing, ListData.GetValue(_rows(_visible(h)), item.FieldName), GetListValue(_visible(h), c)))
            Return item.Compute(values.ToList())
        End Function
#End Region

#Region "Focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                SetFocused(value, False)
            End Set
        End Property

        Friend Sub SetFocused(handle As Integer, force As Boolean)
            If Not IsDataRow(handle) AndAlso Not IsGroupRow(handle) Then handle = If(_visible.Count > 0 AndAlso handle <> GridControl.InvalidRowHandle, Math.Max(0, Math.Min(handle, _visible.Count - 1)), GridControl.InvalidRowHandle)
            Dim prev = _focused
            If prev = handle AndAlso Not force Then Return
            _focused = handle
            If Not OptionsSelection.MultiSelect AndAlso OptionsSelection.CheckBoxSelectorField = "" Then _selected.Clear() : If IsDataRow(handle) Then _selected.Add(_visible(handle))
            SyncFocus()
            If prev <> handle OrElse force Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(handle))
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing OrElse Not Columns.Contains(_focusedColumn) Then
                    Dim vc = VisibleColumns
                    Return If(vc.Count > 0, vc(0), Nothing)
                End If
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                SyncFocus()
            End Set
        End Property

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Cast(Of GridColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Public Sub MoveFirst()
            FocusedRowHandle = GetVisibleRowHandle(0)
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = GetVisibleRowHandle(RowCount - 1)
        End Sub

        Friend Function IsRowSelected(rowHandle As Integer) As Boolean
            Dim i = ListIndex(rowHandle)
            If i < 0 Then Return False
            If OptionsSelection.CheckBoxSelectorField <> "" Then Return Convert.ToBoolean(If(ListData.GetValue(_rows(i), OptionsSelection.CheckBoxSelectorField), False))
            Return _selected.Contains(i)
        End Function

        Public Function GetSelectedRows() As Integer()
            Dim result As New List(Of Integer)
            For h = 0 To _visible.Count - 1
                If IsRowSelected(h) Then result.Add(h)
            Next
            If result.Count = 0 AndAlso Not OptionsSelection.MultiSelect AndAlso IsDataRow(_focused) Then result.Add(_focused)
            Return result.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(rowHandle As Integer)
            SetSelected(rowHandle, True)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            SetSelected(rowHandle, False)
        End Sub

        ''' <summary>
        ''' SelectAll is Friend here, unlike the public ColumnView.SelectAll of DevExpress, so code
        ''' outside this assembly cannot call it.
        ''' </summary>
        Friend Sub SelectAll()
            For h = 0 To _visible.Count - 1
                SetSelected(h, True, False)
            Next
            SelectionDone(GridControl.InvalidRowHandle)
        End Sub

        Public Sub ClearSelection()
            For h = 0 To _visible.Count - 1
                SetSelected(h, False, False)
            Next
            SelectionDone(GridControl.InvalidRowHandle)
        End Sub

        Friend Sub SetSelected(rowHandle As Integer, selected As Boolean, Optional notify As Boolean = True)
            Dim i = ListIndex(rowHandle)
            If i < 0 OrElse IsRowSelected(rowHandle) = selected Then Return
            If OptionsSelection.CheckBoxSelectorField <> "" Then
                ListData.SetValue(_rows(i), OptionsSelection.CheckBoxSelectorField, selected)
            ElseIf selected Then
                _selected.Add(i)
            Else
                _selected.Remove(i)
            End If
            If notify Then SelectionDone(rowHandle)
        End Sub

        Private Sub SelectionDone(controllerRow As Integer)
            UpdateViewControl(False)
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(controllerRow))
        End Sub
#End Region

#Region "Find panel"
        ''' <summary>
        ''' In this stub the trimmed text is matched as one substring, ignoring case, against each
        ''' visible column's display text. DevExpress also splits the text into words and accepts
        ''' field-prefixed conditions.
        ''' </summary>
        Public Property FindFilterText As String
            Get
                Return _findText
            End Get
            Set(value As String)
                value = If(value, "").Trim()
                If value = _findText Then Return
                _findText = value
                If Not IsLoading Then Rebuild()
            End Set
        End Property
#End Region

#Region "Editing and view events"
        Public ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable
            End Get
        End Property

        Friend Function CanEdit(column As GridColumn) As Boolean
            Return Editable AndAlso column IsNot Nothing AndAlso column.OptionsColumn.AllowEdit AndAlso
                (column.ColumnEdit Is Nothing OrElse Not column.ColumnEdit.ReadOnly)
        End Function

        Friend Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Function RaiseValidatingEditor(e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) As Boolean
            RaiseEvent ValidatingEditor(Me, e)
            Return e.Valid
        End Function

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If Not e.Handled AndAlso GridControl IsNot Nothing Then GridControl.ForwardKeyDown(e)
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
            If GridControl IsNot Nothing Then GridControl.ForwardClick(EventArgs.Empty)
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
            If GridControl IsNot Nothing Then GridControl.ForwardDoubleClick(EventArgs.Empty)
        End Sub
#End Region

        ' The view's control shows the rows again (all of them, or only their values and styles).
        Friend MustOverride Sub UpdateViewControl(rowsChanged As Boolean)
        Friend MustOverride Sub SyncFocus()
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property EditorShowMode As DevExpress.Utils.EditorShowMode
        Public Property KeepFocusedRowOnUpdate As Boolean = True
    End Class

    Public Class ColumnViewOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindNullPrompt As String = ""
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property CheckBoxSelectorColumnWidth As Integer = 30
        Public Property CheckBoxSelectorField As String = ""
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceHotTrackedRow As DevExpress.Utils.DefaultBoolean
        Public Property ShowCheckBoxSelectorInColumnHeader As DevExpress.Utils.DefaultBoolean
        Public Property ShowCheckBoxSelectorInGroupRow As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
