' Stand-in for DevExpress XtraGrid grid painting and in-place editing (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    ' What a GridView shows: the find panel, a DataGridView in virtual mode over the view's row handles, the footer.
    Friend Class GridViewControl
        Inherits Panel

        Private Const SelectorName As String = "__selector"
        Private ReadOnly _view As GridView
        Private ReadOnly _grid As New GridBox()
        Private ReadOnly _bold As Font
        Private ReadOnly _find As New Panel()
        Private ReadOnly _findBox As New TextBox()
        Private ReadOnly _footer As New Panel()
        Private _handles As New List(Of Integer)
        Private _cols As New List(Of GridColumn)
        Private _hasNewRow As Boolean
        Private _syncing As Boolean
        Private _editor As BaseEdit
        Private _editHandle As Integer
        Private _editColumn As GridColumn
        Private _closing As Boolean

        Public Sub New(view As GridView)
            _view = view
            _bold = New Font(_grid.Font, FontStyle.Bold)
            _grid.Dock = DockStyle.Fill
            _grid.VirtualMode = True
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.AllowUserToResizeRows = False
            _grid.AutoGenerateColumns = False
            _grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            _grid.MultiSelect = False
            _grid.BackgroundColor = SystemColors.Window
            _grid.BorderStyle = BorderStyle.None
            _grid.RowHeadersWidth = 30
            _grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            _findBox.Dock = DockStyle.Fill
            _find.Height = 26
            _find.Padding = New Padding(4)
            _find.Dock = DockStyle.Top
            _find.Controls.Add(_findBox)
            _footer.Dock = DockStyle.Bottom
            _footer.Height = 22
            _footer.BackColor = SystemColors.Control
            Controls.Add(_grid)
            Controls.Add(_find)
            Controls.Add(_footer)
            AddHandler _grid.CellValueNeeded, AddressOf CellValueNeeded
            AddHandler _grid.CellFormatting, AddressOf CellFormatting
            AddHandler _grid.CellPainting, AddressOf CellPainting
            AddHandler _grid.CurrentCellChanged, AddressOf CurrentCellChanged
            AddHandler _grid.CellMouseDown, AddressOf CellMouseDown
            AddHandler _grid.CellMouseClick, AddressOf CellMouseClick
            AddHandler _grid.CellMouseDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then _view.RaiseDoubleClick()
            AddHandler _grid.ColumnHeaderMouseClick, AddressOf HeaderClick
            AddHandler _grid.KeyDown, AddressOf GridKeyDown
            AddHandler _grid.KeyPress, AddressOf GridKeyPress
            AddHandler _grid.Scroll, Sub(s, e)
                                         CloseEditor(True)
                                         _footer.Invalidate()
                                     End Sub
            AddHandler _grid.ColumnWidthChanged, Sub(s, e) _footer.Invalidate()
            AddHandler _grid.SizeChanged, Sub(s, e) _footer.Invalidate()
            AddHandler _footer.Paint, AddressOf FooterPaint
            AddHandler _findBox.TextChanged, Sub(s, e) _view.FindFilterText = _findBox.Text
            UpdateRows(True)
        End Sub

        Friend ReadOnly Property Editor As BaseEdit
            Get
                Return _editor
            End Get
        End Property

#Region "Rows and columns"
        Friend Sub UpdateRows(rowsChanged As Boolean)
            If rowsChanged OrElse ColumnsChanged() Then
                CloseEditor(False)
                BuildColumns()
                _handles = _view.ShownHandles().ToList()
                _hasNewRow = _view.OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso _view.Editable AndAlso
                    _view.OptionsBehavior.AllowAddRows <> DefaultBoolean.False
                _syncing = True
                Try
                    _grid.RowCount = 0
                    If _view.RowHeight > 0 Then _grid.RowTemplate.Height = _view.RowHeight
                    If _grid.Columns.Count > 0 Then _grid.RowCount = _handles.Count + If(_hasNewRow, 1, 0)
                Finally
                    _syncing = False
                End Try
                SyncFocus()
            End If
            UpdateFindPanel()
            _footer.Visible = _view.OptionsView.ShowFooter
            _grid.Invalidate()
            _footer.Invalidate()
        End Sub

        Private Function ColumnsChanged() As Boolean
            Dim shown = _view.ShownColumns()
            If shown.Count <> _cols.Count Then Return True
            For i = 0 To shown.Count - 1
                If shown(i) IsNot _cols(i) Then Return True
                Dim dc = _grid.Columns(i + If(HasSelector(), 1, 0))
                If dc.HeaderText <> shown(i).ToString() Then Return True
            Next
            Return False
        End Function

        Private Function HasSelector() As Boolean
            Return _view.OptionsSelection.MultiSelect AndAlso _view.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End Function

        Private Sub BuildColumns()
            _cols = _view.ShownColumns()
            _grid.Columns.Clear()
            _grid.ColumnHeadersVisible = _view.OptionsView.ShowColumnHeaders
            _grid.RowHeadersVisible = _view.OptionsView.ShowIndicator
            If _view.IndicatorWidth > 0 Then _grid.RowHeadersWidth = _view.IndicatorWidth
            _grid.AutoSizeColumnsMode = If(_view.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Dim bands = _view.HeaderBands()
            _grid.ColumnHeadersHeight = If(_view.ColumnPanelRowHeight > 0, _view.ColumnPanelRowHeight, 24) * If(bands Is Nothing, 1, 2)
            If HasSelector() Then
                Dim sc As New DataGridViewCheckBoxColumn() With {.Name = SelectorName, .Width = _view.OptionsSelection.CheckBoxSelectorColumnWidth, .Frozen = True,
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.None, .SortMode = DataGridViewColumnSortMode.NotSortable}
                _grid.Columns.Add(sc)
            End If
            For Each c In _cols
                Dim isBool = c.ColumnType Is GetType(Boolean) OrElse c.ColumnType Is GetType(Boolean?)
                Dim dc As DataGridViewColumn = If(isBool, CType(New DataGridViewCheckBoxColumn(), DataGridViewColumn), New DataGridViewTextBoxColumn())
                dc.HeaderText = c.ToString()
                dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                dc.Tag = c
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                dc.ToolTipText = c.ToolTip
                If c.MinWidth > 0 Then dc.MinimumWidth = c.MinWidth
                dc.Width = Math.Max(dc.MinimumWidth, c.Width)
                dc.FillWeight = Math.Max(1, c.Width)
                If c.OptionsColumn.FixedWidth Then dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                If c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                If c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                If c.AppearanceHeader.Options.UseFont Then dc.HeaderCell.Style.Font = c.AppearanceHeader.Font
                If c.AppearanceHeader.Options.UseForeColor Then dc.HeaderCell.Style.ForeColor = c.AppearanceHeader.ForeColor
                If c.AppearanceHeader.Options.UseTextOptions Then dc.HeaderCell.Style.Alignment = ToCellAlignment(c.AppearanceHeader.TextOptions.HAlignment)
                _grid.Columns.Add(dc)
                If c.Fixed = FixedStyle.Left Then dc.Frozen = True
            Next
        End Sub

        Private Function HandleAt(rowIndex As Integer) As Integer
            If rowIndex >= 0 AndAlso rowIndex < _handles.Count Then Return _handles(rowIndex)
            ' The new-item row is always the grid's last row, so NewItemRowPosition.Top also shows
            ' it at the bottom, unlike DevExpress, which places a Top new-item row above the data
            ' rows.
            If _hasNewRow AndAlso rowIndex = _handles.Count Then Return GridControl.NewItemRowHandle
            Return GridControl.InvalidRowHandle
        End Function

        Private Function ColumnAt(columnIndex As Integer) As GridColumn
            If columnIndex < 0 OrElse columnIndex >= _grid.Columns.Count Then Return Nothing
            Return TryCast(_grid.Columns(columnIndex).Tag, GridColumn)
        End Function

        Private Sub CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim h = HandleAt(e.RowIndex)
            If _grid.Columns(e.ColumnIndex).Name = SelectorName Then
                e.Value = _view.IsDataRow(h) AndAlso _view.IsRowSelected(h)
                Return
            End If
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse Not _view.IsDataRow(h) Then
                e.Value = If(TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn, CObj(False), "")
                Return
            End If
            Dim v = _view.GetRowCellValue(h, c)
            If TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso CBool(v)
            Else
                e.Value = v
            End If
        End Sub
#End Region

#Region "Appearance"
        Private Shared Function ToCellAlignment(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        ' Copies what an appearance sets (by its Use* options) onto another appearance.
        Friend Shared Sub Merge(target As AppearanceObject, source As AppearanceObject)
            If source Is Nothing Then Return
            If source.Options.UseBackColor AndAlso Not source.BackColor.IsEmpty Then target.BackColor = source.BackColor : target.Options.UseBackColor = True
            If source.Options.UseForeColor AndAlso Not source.ForeColor.IsEmpty Then target.ForeColor = source.ForeColor : target.Options.UseForeColor = True
            If source.Options.UseFont Then target.Font = source.Font : target.Options.UseFont = True
            If source.Options.UseTextOptions Then target.TextOptions.HAlignment = source.TextOptions.HAlignment : target.Options.UseTextOptions = True
        End Sub

        Private Sub CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim h = HandleAt(e.RowIndex)
            Dim c = ColumnAt(e.ColumnIndex)
            If _view.IsGroupRow(h) Then
                e.CellStyle.BackColor = SystemColors.ControlLight
                e.CellStyle.SelectionBackColor = SystemColors.ControlDark
                e.Value = ""
                e.FormattingApplied = True
                Return
            End If
            Dim app As New AppearanceObject()
            If c IsNot Nothing Then Merge(app, c.AppearanceCell)
            If _view.IsDataRow(h) Then
                Dim rs As New RowStyleEventArgs(h, New AppearanceObject())
                _view.RaiseRowStyle(rs)
                If rs.Appearance.BackColor <> Color.Empty Then rs.Appearance.Options.UseBackColor = True
                If rs.Appearance.ForeColor <> Color.Empty Then rs.Appearance.Options.UseForeColor = True
                Merge(app, rs.Appearance)
                For Each r In _view.FormatRules.RulesFor(_view, h, c)
                    Merge(app, r)
                Next
            End If
            Dim focused = h = _view.FocusedRowHandle
            Dim selected = _view.IsDataRow(h) AndAlso _view.OptionsSelection.MultiSelect AndAlso _view.IsRowSelected(h)
            Dim displayText As String = Nothing
            If c IsNot Nothing AndAlso _view.IsDataRow(h) AndAlso Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                displayText = c.GetDisplayText(e.Value)
                Dim ce As New RowCellCustomDrawEventArgs(h, c, e.Value, displayText, app)
                _view.RaiseCustomDrawCell(ce)
                displayText = ce.DisplayText
                If Not Equals(ce.CellValue, e.Value) Then displayText = c.GetDisplayText(ce.CellValue)
                If ce.Appearance.BackColor <> Color.Empty Then app.Options.UseBackColor = True
                If ce.Appearance.ForeColor <> Color.Empty Then app.Options.UseForeColor = True
            End If
            Dim back = If(app.Options.UseBackColor, app.BackColor, If(_view.OptionsView.EnableAppearanceOddRow AndAlso e.RowIndex Mod 2 = 1, Color.FromArgb(245, 245, 245), SystemColors.Window))
            Dim fore = If(app.Options.UseForeColor, app.ForeColor, SystemColors.WindowText)
            If app.Options.UseFont Then e.CellStyle.Font = app.Font
            If focused Then
                Merge(app, _view.Appearance.FocusedRow)
                back = If(_view.Appearance.FocusedRow.Options.UseBackColor, _view.Appearance.FocusedRow.BackColor, Blend(back, SystemColors.Highlight))
                If _view.Appearance.FocusedRow.Options.UseForeColor Then fore = _view.Appearance.FocusedRow.ForeColor
                If _view.Appearance.FocusedRow.Options.UseFont Then e.CellStyle.Font = _view.Appearance.FocusedRow.Font
            ElseIf selected Then
                back = If(_view.Appearance.SelectedRow.Options.UseBackColor, _view.Appearance.SelectedRow.BackColor, Blend(back, SystemColors.Highlight))
                If _view.Appearance.SelectedRow.Options.UseForeColor Then fore = _view.Appearance.SelectedRow.ForeColor
            End If
            e.CellStyle.BackColor = back
            e.CellStyle.SelectionBackColor = back
            e.CellStyle.ForeColor = fore
            e.CellStyle.SelectionForeColor = fore
            If app.Options.UseTextOptions Then
                e.CellStyle.Alignment = ToCellAlignment(app.TextOptions.HAlignment)
            ElseIf c IsNot Nothing AndAlso GridSummaryItem.IsNumber(e.Value) AndAlso c.ColumnEdit Is Nothing Then
                e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If displayText IsNot Nothing Then
                e.Value = displayText
                e.FormattingApplied = True
            End If
        End Sub

        Private Shared Function Blend(a As Color, b As Color) As Color
            Return Color.FromArgb((CInt(a.R) + b.R * 2) \ 3, (CInt(a.G) + b.G * 2) \ 3, (CInt(a.B) + b.B * 2) \ 3)
        End Function

        ' Group rows span the row; band captions sit over their columns; indicator text from CustomDrawRowIndicator; pictures.
        Private Sub CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex = -1 AndAlso e.ColumnIndex >= 0 Then
                PaintBandedHeader(e)
                Return
            End If
            If e.RowIndex < 0 Then Return
            Dim h = HandleAt(e.RowIndex)
            If e.ColumnIndex = -1 Then
                If _view.IsDataRow(h) Then
                    Dim t = _view.IndicatorText(h)
                    If Not String.IsNullOrEmpty(t) Then
                        e.PaintBackground(e.ClipBounds, False)
                        TextRenderer.DrawText(e.Graphics, t, _grid.Font, e.CellBounds, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                        e.Handled = True
                    End If
                End If
                Return
            End If
            Using picture = If(TypeOf e.Value Is Byte(), Repository.RepositoryItemPictureEdit.ToImage(e.Value), Nothing)
                If picture IsNot Nothing Then
                    ' A Byte() cell shows the picture it holds, shrunk to fit the cell and centred.
                    e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
                    Dim scale = Math.Min(1.0, Math.Min((e.CellBounds.Width - 4) / picture.Width, (e.CellBounds.Height - 4) / picture.Height))
                    Dim w = CInt(picture.Width * scale), ht = CInt(picture.Height * scale)
                    e.Graphics.DrawImage(picture, e.CellBounds.Left + (e.CellBounds.Width - w) \ 2, e.CellBounds.Top + (e.CellBounds.Height - ht) \ 2, w, ht)
                    e.Handled = True
                    Return
                End If
            End Using
            ' An image combo's cell shows its item's picture at the left, its text beside it (not disposed: it may be an ImageCollection's own).
            Dim combo = TryCast(ColumnAt(e.ColumnIndex)?.ColumnEdit, Repository.RepositoryItemImageComboBox)
            Dim item = If(combo Is Nothing OrElse Not _view.IsDataRow(h), -1, combo.Items.IndexOfValue(e.Value))
            Dim img = If(item < 0, Nothing, combo.ItemImage(combo.Items(item).ImageIndex))
            If img IsNot Nothing Then
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
                e.Graphics.DrawImage(img, e.CellBounds.Left + 2, e.CellBounds.Top + (e.CellBounds.Height - img.Height) \ 2, img.Width, img.Height)
                TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, New Rectangle(e.CellBounds.Left + img.Width + 4, e.CellBounds.Top, e.CellBounds.Width - img.Width - 4, e.CellBounds.Height), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                e.Handled = True
                Return
            End If
            If Not _view.IsGroupRow(h) Then Return
            Dim rowRect = _grid.GetRowDisplayRectangle(e.RowIndex, True)
            Dim area = New Rectangle(_grid.RowHeadersWidth * If(_grid.RowHeadersVisible, 1, 0), rowRect.Top, _grid.ClientSize.Width, rowRect.Height - 1)
            Using b As New SolidBrush(If(h = _view.FocusedRowHandle, SystemColors.ControlDark, SystemColors.ControlLight))
                e.Graphics.FillRectangle(b, e.CellBounds)
            End Using
            Dim g = _view.Groups(-h - 1)
            Dim text = If(g.Expanded, "▾ ", "▸ ") & _view.GroupRowText(h)
            Dim st = e.Graphics.Save()
            e.Graphics.SetClip(e.CellBounds)
            TextRenderer.DrawText(e.Graphics, text, _bold, New Rectangle(area.Left + 4 + g.Level * 16, area.Top, area.Width, area.Height), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.Graphics.Restore(st)
            e.Handled = True
        End Sub

        Private Sub PaintBandedHeader(e As DataGridViewCellPaintingEventArgs)
            Dim bands = _view.HeaderBands()
            If bands Is Nothing Then Return
            Dim c = ColumnAt(e.ColumnIndex)
            Dim half = e.CellBounds.Height \ 2
            e.PaintBackground(e.ClipBounds, False)
            Dim lower = New Rectangle(e.CellBounds.Left, e.CellBounds.Top + half, e.CellBounds.Width, e.CellBounds.Height - half)
            TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), If(e.CellStyle.Font, _grid.Font), lower, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            e.Graphics.DrawLine(SystemPens.ControlDark, e.CellBounds.Left, e.CellBounds.Top + half, e.CellBounds.Right, e.CellBounds.Top + half)
            Dim band = bands.FirstOrDefault(Function(b) b.Value.Contains(c))
            If band.Value IsNot Nothing Then
                ' The band caption spans all its shown columns; each cell draws its slice of it.
                Dim first = band.Value.First(), last = band.Value.Last()
                Dim fi = _cols.IndexOf(first) + If(HasSelector(), 1, 0), li = _cols.IndexOf(last) + If(HasSelector(), 1, 0)
                Dim left = _grid.GetColumnDisplayRectangle(fi, False).Left
                If left = 0 AndAlso fi <> e.ColumnIndex Then left = e.CellBounds.Left - Enumerable.Range(fi, e.ColumnIndex - fi).Sum(Function(i) _grid.Columns(i).Width)
                Dim width = Enumerable.Range(fi, li - fi + 1).Sum(Function(i) _grid.Columns(i).Width)
                Dim st = e.Graphics.Save()
                e.Graphics.SetClip(New Rectangle(e.CellBounds.Left, e.CellBounds.Top, e.CellBounds.Width, half))
                TextRenderer.DrawText(e.Graphics, band.Key, _bold, New Rectangle(left, e.CellBounds.Top, width, half), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                e.Graphics.Restore(st)
                If e.ColumnIndex = li Then e.Graphics.DrawLine(SystemPens.ControlDark, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Top + half)
            End If
            e.Handled = True
        End Sub

        Private Sub FooterPaint(sender As Object, e As PaintEventArgs)
            For i = 0 To _grid.Columns.Count - 1
                Dim c = ColumnAt(i)
                If c Is Nothing Then Continue For
                Dim text = _view.FooterText(c)
                If text = "" Then Continue For
                Dim r = _grid.GetColumnDisplayRectangle(i, False)
                If r.Width = 0 Then Continue For
                TextRenderer.DrawText(e.Graphics, text, _grid.Font, New Rectangle(r.Left + 2, 0, r.Width - 4, _footer.Height), SystemColors.ControlText,
                    TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Friend Sub UpdateFindPanel()
            _find.Visible = _view.IsFindPanelVisible
            If _findBox.Text <> _view.FindFilterText AndAlso Not _findBox.Focused Then _findBox.Text = _view.FindFilterText
        End Sub

        Friend Sub BestFit()
            For Each dc As DataGridViewColumn In _grid.Columns
                Dim c = TryCast(dc.Tag, GridColumn)
                If c Is Nothing Then Continue For
                dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                dc.Width = dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
            Next
        End Sub
#End Region

#Region "Focus, selection, sorting"
        Friend Sub SyncFocus()
            If _syncing Then Return
            Dim idx = _handles.IndexOf(_view.FocusedRowHandle)
            If idx < 0 OrElse _grid.Columns.Count = 0 Then Return
            Dim ci = _cols.IndexOf(_view.FocusedColumn)
            ci = If(ci < 0, If(HasSelector() AndAlso _grid.Columns.Count > 1, 1, 0), ci + If(HasSelector(), 1, 0))
            _syncing = True
            Try
                If _grid.CurrentCell Is Nothing OrElse _grid.CurrentCell.RowIndex <> idx OrElse (_cols.Contains(_view.FocusedColumn) AndAlso _grid.CurrentCell.ColumnIndex <> ci) Then
                    _grid.CurrentCell = _grid.Rows(idx).Cells(ci)
                End If
            Catch ex As InvalidOperationException
            Finally
                _syncing = False
            End Try
            _grid.Invalidate()
        End Sub

        Private Sub CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing OrElse _grid.CurrentCell Is Nothing Then Return
            CloseEditor(True)
            Dim h = HandleAt(_grid.CurrentCell.RowIndex)
            Dim c = ColumnAt(_grid.CurrentCell.ColumnIndex)
            _syncing = True
            Try
                If c IsNot Nothing Then _view.FocusedColumn = c
                If h <> GridControl.NewItemRowHandle Then _view.FocusedRowHandle = h
            Finally
                _syncing = False
            End Try
            _grid.Invalidate()
        End Sub

        Private Sub CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.Button <> MouseButtons.Left Then Return
            Dim h = HandleAt(e.RowIndex)
            If _grid.Columns.Count > e.ColumnIndex AndAlso e.ColumnIndex >= 0 AndAlso _grid.Columns(e.ColumnIndex).Name = SelectorName Then
                If _view.IsDataRow(h) Then _view.SetSelected(h, Not _view.IsRowSelected(h))
                Return
            End If
            If _view.IsDataRow(h) AndAlso _view.OptionsSelection.MultiSelect AndAlso _view.OptionsSelection.MultiSelectMode <> GridMultiSelectMode.CheckBoxRowSelect Then
                If (ModifierKeys And Keys.Control) = Keys.Control Then
                    _view.SetSelected(h, Not _view.IsRowSelected(h))
                Else
                    _view.ClearSelection()
                    _view.SetSelected(h, True)
                End If
            End If
        End Sub

        Private Sub CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.Button <> MouseButtons.Left Then Return
            Dim h = HandleAt(e.RowIndex)
            _view.RaiseClick()
            If _view.IsGroupRow(h) Then
                _view.ToggleGroup(h)
                Return
            End If
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse Not _view.CanEdit(c) Then Return
            If h = GridControl.NewItemRowHandle Then
                h = _view.AddNewRow()
                If Not _view.IsDataRow(h) Then Return
            End If
            If TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                If Not _view.RaiseShowingEditor() Then Return
                Dim v = _view.GetRowCellValue(h, c)
                Dim nv = Not (v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso CBool(v))
                Dim ve As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(nv)
                If Not _view.RaiseValidatingEditor(ve) Then Return
                _view.RaiseCellValueChanging(h, c, ve.Value)
                _view.SetRowCellValue(h, c, ve.Value)
            Else
                OpenEditor(Nothing)
            End If
        End Sub

        Private Sub HeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex < 0 Then Return
            If _grid.Columns(e.ColumnIndex).Name = SelectorName Then
                Dim all = Enumerable.Range(0, _view.DataRowCount).All(Function(h) _view.IsRowSelected(h))
                If all Then _view.ClearSelection() Else _view.SelectAll()
                Return
            End If
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse Not _view.OptionsCustomization.AllowSort Then Return
            Dim order = If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            For Each other As GridColumn In _view.Columns
                If other IsNot c AndAlso other.GroupIndex < 0 AndAlso other.SortOrder <> DevExpress.Data.ColumnSortOrder.None Then other.SortOrder = DevExpress.Data.ColumnSortOrder.None
            Next
            c.SortOrder = order
        End Sub

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            _view.RaiseKeyDown(e)
            If e.Handled Then Return
            Dim c = _view.FocusedColumn
            If (e.KeyCode = Keys.F2 OrElse (e.KeyCode = Keys.Enter AndAlso Not _view.OptionsNavigation.EnterMoveNextColumn)) AndAlso _view.CanEdit(c) Then
                OpenEditor(Nothing)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter AndAlso _view.OptionsNavigation.EnterMoveNextColumn Then
                MoveNextColumn()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Space AndAlso HasSelector() AndAlso _view.IsDataRow(_view.FocusedRowHandle) Then
                _view.SetSelected(_view.FocusedRowHandle, Not _view.IsRowSelected(_view.FocusedRowHandle))
                e.Handled = True
            ElseIf (e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right) AndAlso _view.IsGroupRow(_view.FocusedRowHandle) Then
                Dim g = _view.Groups(-_view.FocusedRowHandle - 1)
                If g.Expanded <> (e.KeyCode = Keys.Right) Then _view.ToggleGroup(_view.FocusedRowHandle)
                e.Handled = True
            End If
        End Sub

        Private Sub GridKeyPress(sender As Object, e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) OrElse _editor IsNot Nothing Then Return
            Dim c = _view.FocusedColumn
            If Not _view.CanEdit(c) OrElse c.ColumnType Is GetType(Boolean) Then Return
            OpenEditor(e.KeyChar.ToString())
            e.Handled = True
        End Sub

        Private Sub MoveNextColumn()
            If _grid.CurrentCell Is Nothing Then Return
            Dim ci = _grid.CurrentCell.ColumnIndex + 1
            Dim ri = _grid.CurrentCell.RowIndex
            If ci >= _grid.Columns.Count Then ci = If(HasSelector(), 1, 0) : ri += 1
            If ri < _grid.RowCount AndAlso ci < _grid.Columns.Count Then _grid.CurrentCell = _grid.Rows(ri).Cells(ci)
        End Sub
#End Region

#Region "In-place editor"
        ' Opens the column's RepositoryItem editor over the focused cell (a TextEdit when the column has none).
        Friend Sub OpenEditor(initialText As String)
            If _editor IsNot Nothing OrElse _grid.CurrentCell Is Nothing Then Return
            Dim ri = _grid.CurrentCell.RowIndex
            Dim h = HandleAt(ri)
            Dim c = ColumnAt(_grid.CurrentCell.ColumnIndex)
            If c Is Nothing OrElse Not _view.CanEdit(c) Then Return
            If h = GridControl.NewItemRowHandle Then
                h = _view.AddNewRow()
                ri = _handles.IndexOf(h)
                If ri < 0 Then Return
            End If
            If Not _view.IsDataRow(h) OrElse Not _view.RaiseShowingEditor() Then Return
            Dim ed = If(c.ColumnEdit IsNot Nothing, c.ColumnEdit.CreateEditor(), Nothing)
            If ed Is Nothing Then ed = New TextEdit()
            ed.EditValue = _view.GetRowCellValue(h, c)
            Dim ci = _cols.IndexOf(c) + If(HasSelector(), 1, 0)
            ed.Bounds = _grid.GetCellDisplayRectangle(ci, ri, False)
            _editor = ed
            _editHandle = h
            _editColumn = c
            _grid.Controls.Add(ed)
            AddHandler ed.EditValueChanged, Sub(s, ev) If _editor Is ed Then _view.RaiseCellValueChanging(h, c, ed.EditValue)
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.Leave, Sub(s, ev) If _editor Is ed Then BeginInvoke(New MethodInvoker(Sub() If _editor Is ed AndAlso Not ed.ContainsFocus Then CloseEditor(True)))
            ed.Focus()
            If initialText IsNot Nothing AndAlso TypeOf ed Is TextEdit Then
                Dim te = CType(ed, TextEdit)
                te.Text = initialText
                te.SelectionStart = initialText.Length
            End If
            _view.RaiseShownEditor()
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Dim ed = _editor
            If ed Is Nothing Then Return
            Select Case e.KeyCode
                Case Keys.Escape
                    CloseEditor(False)
                    e.Handled = True
                Case Keys.Enter, Keys.Tab
                    ' The editor takes its typed text first; the value is posted after.
                    Dim moveNext = e.KeyCode = Keys.Tab OrElse _view.OptionsNavigation.EnterMoveNextColumn
                    BeginInvoke(New MethodInvoker(Sub()
                                                      If _editor Is ed AndAlso CloseEditor(True) AndAlso moveNext Then MoveNextColumn()
                                                  End Sub))
                    e.Handled = True
                Case Keys.Up, Keys.Down
                    If TypeOf ed Is TextEdit AndAlso ed.GetType() Is GetType(TextEdit) Then
                        Dim down = e.KeyCode = Keys.Down
                        BeginInvoke(New MethodInvoker(Sub()
                                                          If _editor Is ed AndAlso CloseEditor(True) Then
                                                              Dim i = _handles.IndexOf(_view.FocusedRowHandle) + If(down, 1, -1)
                                                              If i >= 0 AndAlso i < _handles.Count Then _view.FocusedRowHandle = _handles(i)
                                                          End If
                                                      End Sub))
                        e.Handled = True
                    End If
            End Select
        End Sub

        Friend Sub PostEditor()
            If _editor Is Nothing Then Return
            Dim ve As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(_editor.EditValue)
            If Not _view.RaiseValidatingEditor(ve) Then Return
            If Not Equals(_view.GetRowCellValue(_editHandle, _editColumn), ve.Value) Then _view.SetRowCellValue(_editHandle, _editColumn, ve.Value)
        End Sub

        ' Posts (when asked) and removes the editor; False when the value is refused and the editor stays.
        Friend Function CloseEditor(post As Boolean) As Boolean
            If _editor Is Nothing OrElse _closing Then Return True
            _closing = True
            Try
                Dim ed = _editor
                If post Then
                    Dim ve As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(ed.EditValue)
                    If Not _view.RaiseValidatingEditor(ve) Then
                        If ve.ErrorText <> "" Then MessageBox.Show(ve.ErrorText, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If ed.Parent IsNot Nothing AndAlso ed.Visible Then ed.Focus() : Return False
                        post = False
                    End If
                    _editor = Nothing
                    If post AndAlso Not Equals(_view.GetRowCellValue(_editHandle, _editColumn), ve.Value) Then
                        Dim v = ve.Value
                        If TypeOf v Is String AndAlso CStr(v) = "" AndAlso _editColumn.ColumnType IsNot GetType(String) Then v = Nothing
                        Try
                            _view.SetRowCellValue(_editHandle, _editColumn, v)
                        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    End If
                End If
                _editor = Nothing
                _grid.Controls.Remove(ed)
                ed.Dispose()
                If _grid.IsHandleCreated Then _grid.Focus()
                Return True
            Finally
                _closing = False
            End Try
        End Function
#End Region

        ' Enter reaches KeyDown (the view's and the grid's handlers) instead of moving to the next row.
        Private Class GridBox
            Inherits DataGridView
            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                If (keyData And Keys.KeyCode) = Keys.Enter Then
                    OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                End If
                Return MyBase.ProcessDialogKey(keyData)
            End Function
        End Class
    End Class
End Namespace
