' Stand-in for DevExpress TreeList (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.StyleFormatConditions
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraTreeList
    ' Nodes are built from DataSource rows by KeyFieldName/ParentFieldName; the visible nodes are
    ' shown as rows of a DataGridView, indented by level, with a +/- glyph to expand and collapse.
    Partial Public Class TreeList
        Inherits UserControl
        Implements ISupportInitialize

        Private Const Indent As Integer = 16
        Private ReadOnly _grid As New DataGridView()
        Private ReadOnly _keys As New Dictionary(Of String, TreeListNode)
        Private _dataSource As Object
        Private _focused As TreeListNode
        Private _initCount As Integer
        Private _findText As String = ""
        Private _showing As Boolean
        Private ReadOnly _images As New Dictionary(Of TreeListNode, Image)

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event NodeCellStyle As GetCustomNodeCellStyleEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event GetSelectImage As GetSelectImageEventHandler

        Public Sub New()
            Nodes = New TreeListNodes()
            Columns = New TreeListColumnCollection(Me)
            With _grid
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .RowHeadersWidth = 24
                .BackgroundColor = SystemColors.Window
                .BorderStyle = BorderStyle.None
                ' Cells here open for editing only on a keystroke or F2, not on a mouse click on
                ' the focused cell as in DevExpress by default.
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            End With
            Controls.Add(_grid)
            AddHandler _grid.CurrentCellChanged, AddressOf OnGridCurrentCellChanged
            AddHandler _grid.CellFormatting, AddressOf OnGridCellFormatting
            AddHandler _grid.CellPainting, AddressOf OnGridCellPainting
            AddHandler _grid.CellMouseClick, AddressOf OnGridCellMouseClick
            AddHandler _grid.CellBeginEdit, AddressOf OnGridCellBeginEdit
            AddHandler _grid.CellEndEdit, AddressOf OnGridCellEndEdit
            AddHandler _grid.CurrentCellDirtyStateChanged, AddressOf OnGridDirty
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _grid.KeyDown, AddressOf OnGridKeyDown
            AddHandler OptionsView.Changed, Sub(s, e) LayoutChanged()
        End Sub

#Region "Properties"
        Public ReadOnly Property Nodes As TreeListNodes
        Public ReadOnly Property Columns As TreeListColumnCollection
        ''' <summary>
        ''' Bands added here are kept but never read when columns are built, so no band headers
        ''' appear; DevExpress draws bands as header groups above their columns.
        ''' </summary>
        Public ReadOnly Property Bands As New TreeListBandCollection()
        Public ReadOnly Property FormatRules As New TreeListFormatRuleCollection()
        Public ReadOnly Property RepositoryItems As New List(Of Repository.RepositoryItem)
        Public ReadOnly Property Appearance As New TreeListAppearanceCollection()
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior()
        Public ReadOnly Property OptionsClipboard As New TreeListOptionsClipboard()
        Public ReadOnly Property OptionsFilter As New TreeListOptionsFilter()
        ''' <summary>
        ''' OptionsFind is never consulted, so no find panel appears and Ctrl+F does nothing; rows
        ''' are filtered only when ApplyFindFilter is called, while DevExpress can show its own find
        ''' panel.
        ''' </summary>
        Public ReadOnly Property OptionsFind As New TreeListOptionsFind()
        ''' <summary>
        ''' OptionsSelection is never read and the grid's MultiSelect is fixed to False, so only one
        ''' node can be selected whatever the options say, unlike DevExpress, which allows several
        ''' when OptionsSelection.MultiSelect is set.
        ''' </summary>
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection()
        Public ReadOnly Property OptionsView As New TreeListOptionsView()
        Public Property ImageIndexFieldName As String = ""
        Public Property SelectImageList As Object
        ''' <summary>
        ''' Both field names default to empty here, unlike DevExpress's "ID" and "ParentID", so
        ''' until both are set BuildNodes registers no keys, FindNodeByKeyID finds nothing, and
        ''' every row becomes a root node.
        ''' </summary>
        Public Property KeyFieldName As String = ""
        Public Property ParentFieldName As String = ""

        Public ReadOnly Property NodesIterator As TreeListNodesIterator
            Get
                Return New TreeListNodesIterator(Me)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                BuildNodes(False)
            End Set
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                Return _focused
            End Get
            Set(value As TreeListNode)
                If value IsNot Nothing Then
                    Dim p = value.ParentNode
                    Dim changed = False
                    While p IsNot Nothing
                        If Not p.Expanded Then p.SetExpanded(True) : changed = True
                        p = p.ParentNode
                    End While
                    If changed Then ShowRows()
                End If
                SetFocused(value)
                SelectGridRow()
            End Set
        End Property
#End Region

#Region "Nodes"
        Private Shared Function KeyText(v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Byte Then
                Return Convert.ToDecimal(v).ToString(Globalization.CultureInfo.InvariantCulture)
            End If
            Return v.ToString()
        End Function

        Private Sub BuildNodes(keepState As Boolean)
            Dim expanded As New HashSet(Of String), checkedKeys As New HashSet(Of String), hidden As New HashSet(Of String)
            Dim focusedKey As String = Nothing
            If keepState Then
                For Each n In GetNodeList()
                    Dim k = KeyText(ListData.GetValue(n.Row, KeyFieldName))
                    If n.Expanded Then expanded.Add(k)
                    If n.Checked Then checkedKeys.Add(k)
                    If Not n.Visible Then hidden.Add(k)
                Next
                If _focused IsNot Nothing Then focusedKey = KeyText(ListData.GetValue(_focused.Row, KeyFieldName))
            End If
            Nodes.Clear()
            _keys.Clear()
            Dim made As New List(Of TreeListNode)
            For Each r In ListData.Rows(_dataSource)
                Dim n As New TreeListNode(Me, r)
                made.Add(n)
                Dim k = KeyText(ListData.GetValue(r, KeyFieldName))
                If KeyFieldName <> "" AndAlso Not _keys.ContainsKey(k) Then _keys(k) = n
            Next
            ' Linked after all keys are known, so a child may come before its parent in the list.
            For Each n In made
                Dim parent As TreeListNode = Nothing
                If ParentFieldName <> "" AndAlso KeyFieldName <> "" Then _keys.TryGetValue(KeyText(ListData.GetValue(n.Row, ParentFieldName)), parent)
                Dim p = parent
                While p IsNot Nothing AndAlso p IsNot n
                    p = p.ParentNode
                End While
                If parent IsNot Nothing AndAlso p Is Nothing Then
                    n.ParentNode = parent
                    parent.Nodes.Add(n)
                Else
                    Nodes.Add(n)
                End If
            Next
            If keepState Then
                For Each n In made
                    Dim k = KeyText(ListData.GetValue(n.Row, KeyFieldName))
                    n.SetExpanded(expanded.Contains(k))
                    If checkedKeys.Contains(k) Then n.SetChecked(True)
                    If hidden.Contains(k) Then n.SetVisible(False)
                Next
            End If
            Dim focus As TreeListNode = Nothing
            If focusedKey IsNot Nothing Then _keys.TryGetValue(focusedKey, focus)
            If focus Is Nothing AndAlso Nodes.Count > 0 Then focus = Nodes(0)
            _focused = Nothing
            ShowRows()
            FocusedNode = focus
        End Sub

        Public Function GetNodeList() As List(Of TreeListNode)
            Dim result As New List(Of TreeListNode)
            AddAll(Nodes, result, False)
            Return result
        End Function

        Private Shared Sub AddAll(list As TreeListNodes, result As List(Of TreeListNode), onlyShown As Boolean)
            For Each n As TreeListNode In list
                If onlyShown AndAlso Not n.Visible Then Continue For
                result.Add(n)
                If Not onlyShown OrElse n.Expanded Then AddAll(n.Nodes, result, onlyShown)
            Next
        End Sub

        Friend Function VisibleNodes() As List(Of TreeListNode)
            Dim result As New List(Of TreeListNode)
            If _findText = "" Then
                AddAll(Nodes, result, True)
            Else
                AddMatching(Nodes, result)
            End If
            Return result
        End Function

        ' With a find text, a node shows when it or one of its descendants matches (parent branch).
        Private Function AddMatching(list As TreeListNodes, result As List(Of TreeListNode)) As Boolean
            Dim any = False
            For Each n As TreeListNode In list
                If Not n.Visible Then Continue For
                Dim at = result.Count
                Dim childMatch = AddMatching(n.Nodes, result)
                If childMatch OrElse NodeMatches(n) Then
                    result.Insert(at, n)
                    any = True
                End If
            Next
            Return any
        End Function

        Private Function NodeMatches(n As TreeListNode) As Boolean
            For Each c In ShownColumns()
                If DisplayText(n, c).IndexOf(_findText, StringComparison.CurrentCultureIgnoreCase) >= 0 Then Return True
            Next
            Return False
        End Function

        Public Function FindNodeByKeyID(keyID As Object) As TreeListNode
            Dim n As TreeListNode = Nothing
            _keys.TryGetValue(KeyText(keyID), n)
            Return n
        End Function

        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            Return If(node Is Nothing, Nothing, node.Row)
        End Function

        Public Function GetAllCheckedNodes() As List(Of TreeListNode)
            Return GetNodeList().Where(Function(n) n.Checked).ToList()
        End Function

        Public Sub CheckAll()
            For Each n In GetNodeList()
                n.SetChecked(True)
            Next
            ShowRows()
        End Sub

        Public Sub UncheckAll()
            For Each n In GetNodeList()
                n.SetChecked(False)
            Next
            ShowRows()
        End Sub

        Public Sub ExpandAll()
            For Each n In GetNodeList()
                n.SetExpanded(n.HasChildren)
            Next
            ShowRows()
        End Sub

        Public Sub CollapseAll()
            For Each n In GetNodeList()
                n.SetExpanded(False)
            Next
            ShowRows()
        End Sub

        Public Sub RefreshDataSource()
            BuildNodes(True)
        End Sub

        Public Sub SetFocusedNode(node As TreeListNode)
            FocusedNode = node
        End Sub

        Public Sub MoveFirst()
            Dim lst = VisibleNodes()
            If lst.Count > 0 Then FocusedNode = lst(0)
        End Sub

        Public Sub MoveLastVisible()
            Dim lst = VisibleNodes()
            If lst.Count > 0 Then FocusedNode = lst(lst.Count - 1)
        End Sub

        Public Sub ApplyFindFilter(text As String)
            _findText = If(text, "").Trim()
            ShowRows()
        End Sub

        Public Sub CloseEditor()
            If _grid.IsCurrentCellInEditMode Then _grid.EndEdit()
        End Sub

        Public Sub EndCurrentEdit()
            CloseEditor()
        End Sub

        Private Sub SetFocused(node As TreeListNode)
            If node Is _focused Then Return
            Dim old = _focused
            _focused = node
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, node))
        End Sub
#End Region

#Region "Cells"
        Friend Function ResolveColumn(column As Object) As TreeListColumn
            If TypeOf column Is TreeListColumn Then Return CType(column, TreeListColumn)
            If TypeOf column Is Integer Then Return If(CInt(column) >= 0 AndAlso CInt(column) < Columns.Count, Columns(CInt(column)), Nothing)
            Dim name = CStr(column)
            Return Columns.FirstOrDefault(Function(c) String.Equals(c.FieldName, name, StringComparison.OrdinalIgnoreCase) OrElse c.Name = name)
        End Function

        Private Function IsUnbound(node As TreeListNode, col As TreeListColumn) As Boolean
            Return col.UnboundType <> Data.UnboundColumnType.Bound OrElse Not ListData.HasField(node.Row, col.FieldName)
        End Function

        Friend Function CellValue(node As TreeListNode, col As TreeListColumn) As Object
            If Not IsUnbound(node, col) Then Return ListData.GetValue(node.Row, col.FieldName)
            Dim e As New TreeListCustomColumnDataEventArgs(col, node, node.Row, True, Nothing)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Friend Sub SetCellValue(node As TreeListNode, col As TreeListColumn, value As Object)
            If IsUnbound(node, col) Then
                RaiseEvent CustomUnboundColumnData(Me, New TreeListCustomColumnDataEventArgs(col, node, node.Row, False, value))
            Else
                ListData.SetValue(node.Row, col.FieldName, value)
            End If
        End Sub

        Private Function DisplayText(node As TreeListNode, col As TreeListColumn) As String
            Dim v = CellValue(node, col)
            If col.ColumnEdit IsNot Nothing Then Return col.ColumnEdit.GetDisplayText(v)
            If v IsNot Nothing AndAlso col.Format.FormatString <> "" Then Return col.Format.GetDisplayText(v)
            Return ListData.Text(v)
        End Function
#End Region

#Region "Display"
        Friend Sub LayoutChanged()
            If _initCount > 0 Then Return
            BuildColumns()
            ShowRows()
        End Sub

        Private Function ShownColumns() As List(Of TreeListColumn)
            Return Columns.Where(Function(c) c.Visible).
                OrderBy(Function(c) If(c.OrderIndex < 0, Integer.MaxValue, c.OrderIndex)).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
        End Function

        Private Sub BuildColumns()
            _grid.Columns.Clear()
            If OptionsView.ShowCheckBoxes Then
                ' Check boxes get a separate first grid column holding a plain Boolean, not a box
                ' drawn inside the indented tree cell next to the expand glyph as DevExpress does,
                ' and they have no indeterminate state.
                _grid.Columns.Add(New DataGridViewCheckBoxColumn() With {.Width = 24, .HeaderText = "", .Resizable = DataGridViewTriState.False})
            End If
            For Each c In ShownColumns()
                ' Column headers never sort the rows here, while DevExpress sorts by default when
                ' a header is clicked; every column is also edited through a plain text box, even
                ' one with a ColumnEdit, which is used only to format the shown text rather than
                ' opening its own editor as in DevExpress.
                Dim gc As New DataGridViewTextBoxColumn() With {.HeaderText = c.Caption, .Tag = c, .SortMode = DataGridViewColumnSortMode.NotSortable,
                    .Width = Math.Max(c.Width, 20), .MinimumWidth = Math.Max(c.MinWidth, 2), .ReadOnly = Not c.OptionsColumn.AllowEdit}
                Select Case c.AppearanceCell.TextOptions.HAlignment
                    Case HorzAlignment.Far : gc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case HorzAlignment.Center : gc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End Select
                _grid.Columns.Add(gc)
            Next
            If _grid.Columns.Count > 0 Then _grid.Columns(_grid.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            _grid.ColumnHeadersVisible = OptionsView.ShowColumns
            _grid.RowHeadersVisible = OptionsView.ShowIndicator
        End Sub

        Friend Sub ShowRows()
            If _initCount > 0 OrElse _showing Then Return
            _showing = True
            Try
                If _grid.Columns.Count = 0 AndAlso Columns.Count > 0 Then BuildColumns()
                _grid.ReadOnly = Not OptionsBehavior.Editable
                _grid.Rows.Clear()
                _images.Clear()
                For Each n In VisibleNodes()
                    Dim i = _grid.Rows.Add()
                    _grid.Rows(i).Tag = n
                    Dim img = NodeImage(n)
                    If img IsNot Nothing Then
                        _images(n) = img
                        _grid.Rows(i).Height = Math.Max(_grid.RowTemplate.Height, img.Height + 4)
                    End If
                    FillRow(_grid.Rows(i))
                Next
            Finally
                _showing = False
            End Try
            SelectGridRow()
        End Sub

        Friend Sub RefreshCells()
            For Each r As DataGridViewRow In _grid.Rows
                FillRow(r)
            Next
        End Sub

        Private Sub FillRow(r As DataGridViewRow)
            Dim n = CType(r.Tag, TreeListNode)
            For Each gc As DataGridViewColumn In _grid.Columns
                If gc.Tag Is Nothing Then
                    r.Cells(gc.Index).Value = n.Checked
                Else
                    r.Cells(gc.Index).Value = DisplayText(n, CType(gc.Tag, TreeListColumn))
                End If
            Next
        End Sub

        ' The node's picture in SelectImageList, at the index its ImageIndexFieldName value or GetSelectImage gives.
        Private Function NodeImage(n As TreeListNode) As Image
            If SelectImageList Is Nothing Then Return Nothing
            Dim v = ListData.GetValue(n.Row, ImageIndexFieldName)
            Dim args As New GetSelectImageEventArgs(n, If(v Is Nothing, -1, Convert.ToInt32(v)))
            RaiseEvent GetSelectImage(Me, args)
            Dim i = args.NodeImageIndex
            Dim svgs = TryCast(SelectImageList, SvgImageCollection)
            If svgs IsNot Nothing Then Return If(i >= 0 AndAlso i < svgs.Count, svgs(i).Render(svgs.ImageSize), Nothing)
            ' Only SvgImageCollection and ImageCollection give pictures here; a standard
            ' System.Windows.Forms.ImageList, which DevExpress also accepts as SelectImageList,
            ' gives no image.
            Dim imgs = TryCast(SelectImageList, ImageCollection)
            Return If(imgs IsNot Nothing AndAlso i >= 0 AndAlso i < imgs.Images.Count, imgs.Images(i), Nothing)
        End Function

        Private Function FirstTextColumn() As Integer
            For Each gc As DataGridViewColumn In _grid.Columns
                If gc.Tag IsNot Nothing Then Return gc.Index
            Next
            Return -1
        End Function

        Private Sub SelectGridRow()
            If _showing Then Return
            For Each r As DataGridViewRow In _grid.Rows
                If r.Tag Is _focused Then
                    Dim col = Math.Max(FirstTextColumn(), 0)
                    If _grid.Columns.Count > 0 AndAlso (_grid.CurrentCell Is Nothing OrElse _grid.CurrentCell.RowIndex <> r.Index) Then
                        _showing = True
                        Try
                            _grid.CurrentCell = r.Cells(col)
                        Catch
                        Finally
                            _showing = False
                        End Try
                    End If
                    Return
                End If
            Next
        End Sub

        ' Only the user moves the focus through the grid; the grid's own first-row choice on showing is undone.
        Private Sub OnGridCurrentCellChanged(sender As Object, e As EventArgs)
            If _showing OrElse _grid.CurrentRow Is Nothing Then Return
            If Not _grid.ContainsFocus Then
                If _grid.CurrentRow.Tag IsNot _focused AndAlso _grid.IsHandleCreated Then _grid.BeginInvoke(New MethodInvoker(AddressOf SelectGridRow))
                Return
            End If
            SetFocused(TryCast(_grid.CurrentRow.Tag, TreeListNode))
        End Sub

        Private Sub OnGridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> FirstTextColumn() Then Return
            Dim n = TryCast(_grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            If n.HasChildren Then
                Dim x = e.CellBounds.X + n.Level * Indent + 3
                Dim y = e.CellBounds.Y + (e.CellBounds.Height - 9) \ 2
                e.Graphics.DrawRectangle(Pens.Gray, x, y, 8, 8)
                e.Graphics.DrawLine(Pens.Black, x + 2, y + 4, x + 6, y + 4)
                If Not n.Expanded Then e.Graphics.DrawLine(Pens.Black, x + 4, y + 2, x + 4, y + 6)
            End If
            If _images.ContainsKey(n) Then
                Dim img = _images(n)
                e.Graphics.DrawImage(img, e.CellBounds.X + (n.Level + 1) * Indent, e.CellBounds.Y + (e.CellBounds.Height - img.Height) \ 2, img.Width, img.Height)
            End If
            e.Handled = True
        End Sub

        Private Sub OnGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim n = TryCast(_grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n Is Nothing Then Return
            If e.ColumnIndex = FirstTextColumn() AndAlso n.HasChildren AndAlso e.X < (n.Level + 1) * Indent Then
                n.Expanded = Not n.Expanded
            ElseIf _grid.Columns(e.ColumnIndex).Tag Is Nothing Then
                n.Checked = Not n.Checked
            End If
        End Sub

        Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled OrElse _focused Is Nothing OrElse _grid.IsCurrentCellInEditMode Then Return
            If e.KeyCode = Keys.Right AndAlso _focused.HasChildren AndAlso Not _focused.Expanded Then _focused.Expanded = True : e.Handled = True
            If e.KeyCode = Keys.Left AndAlso _focused.Expanded Then _focused.Expanded = False : e.Handled = True
            If e.KeyCode = Keys.Space AndAlso OptionsView.ShowCheckBoxes Then _focused.Checked = Not _focused.Checked : e.Handled = True
        End Sub

        Private Sub OnGridCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If _grid.Columns(e.ColumnIndex).Tag Is Nothing Then e.Cancel = True : Return
            Dim ce As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, ce)
            e.Cancel = ce.Cancel
            If Not e.Cancel Then
                Dim n = CType(_grid.Rows(e.RowIndex).Tag, TreeListNode)
                _grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ListData.Text(CellValue(n, CType(_grid.Columns(e.ColumnIndex).Tag, TreeListColumn)))
            End If
        End Sub

        Private Sub OnGridDirty(sender As Object, e As EventArgs)
            If _grid.IsCurrentCellDirty AndAlso TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub OnGridCellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            Dim n = TryCast(_grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim col = TryCast(_grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            If n Is Nothing OrElse col Is Nothing Then Return
            Dim text = CStr(_grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Dim old = CellValue(n, col)
            Dim value As Object = text
            If old IsNot Nothing AndAlso Not TypeOf old Is String Then value = ListData.ConvertTo(If(text = "", Nothing, text), old.GetType())
            If col.UnboundType = Data.UnboundColumnType.Integer AndAlso text <> "" Then value = ListData.ConvertTo(text, GetType(Integer))
            If col.UnboundType = Data.UnboundColumnType.Decimal AndAlso text <> "" Then value = ListData.ConvertTo(text, GetType(Decimal))
            SetCellValue(n, col, value)
            BeginInvoke(New MethodInvoker(AddressOf RefreshCells))
        End Sub

        Private Shared Sub Apply(app As AppearanceObject, style As DataGridViewCellStyle, always As Boolean)
            If app Is Nothing Then Return
            If (always OrElse app.Options.UseBackColor) AndAlso Not app.BackColor.IsEmpty Then style.BackColor = app.BackColor
            If (always OrElse app.Options.UseForeColor) AndAlso Not app.ForeColor.IsEmpty Then style.ForeColor = app.ForeColor
            If (always OrElse app.Options.UseFont) AndAlso app.Font IsNot Nothing Then style.Font = app.Font
        End Sub

        Private Sub OnGridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim n = TryCast(_grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim col = TryCast(_grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            If n Is Nothing Then Return
            If e.ColumnIndex = FirstTextColumn() Then e.CellStyle.Padding = New Padding((n.Level + 1) * Indent + If(_images.ContainsKey(n), _images(n).Width + 3, 0), 0, 0, 0)
            Apply(Appearance.Row, e.CellStyle, False)
            Apply(If(e.RowIndex Mod 2 = 0, Appearance.EvenRow, Appearance.OddRow), e.CellStyle, False)
            If col Is Nothing Then Return
            Apply(col.AppearanceCell, e.CellStyle, False)
            For Each rule In FormatRules
                If rule.Column Is Nothing OrElse Not (rule.ApplyToRow OrElse rule.ColumnApplyTo Is col OrElse (rule.ColumnApplyTo Is Nothing AndAlso rule.Column Is col)) Then Continue For
                If rule.Matches(CellValue(n, rule.Column)) Then Apply(rule.Appearance, e.CellStyle, False)
            Next
            If n Is _focused Then
                Apply(Appearance.FocusedRow, e.CellStyle, False)
                e.CellStyle.SelectionBackColor = If(Appearance.FocusedRow.Options.UseBackColor, Appearance.FocusedRow.BackColor, SystemColors.Highlight)
            End If
            Dim args As New GetCustomNodeCellStyleEventArgs(n, col, New AppearanceObject())
            RaiseEvent NodeCellStyle(Me, args)
            Apply(args.Appearance, e.CellStyle, True)
            If args.Appearance.FontStyleDelta <> FontStyle.Regular Then
                Dim f = If(e.CellStyle.Font, _grid.Font)
                e.CellStyle.Font = New Font(f, f.Style Or args.Appearance.FontStyleDelta)
            End If
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            If _initCount = 0 Then LayoutChanged()
        End Sub
    End Class
End Namespace
