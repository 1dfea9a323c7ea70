' Stand-in for DevExpress XtraPivotGrid (not served by any registry here), on System.Windows.Forms; export through ClosedXML.
Imports ClosedXML.Excel
Imports DevExpress.StandIn
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid
    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotSortMode
        [Default]
        Custom
    End Enum

    Public Enum PivotGridBestFitMode
        [Default]
        FieldHeader
    End Enum

    Public Class PivotGridField
        Inherits Component
        Friend Owner As PivotGridControl
        Private _area As PivotArea = PivotArea.FilterArea
        Private _areaIndex As Integer
        Private _fieldName As String = ""
        Private _sortMode As PivotSortMode

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 100
        Public ReadOnly Property CellFormat As New FormatInfo()

        Public Property Area As PivotArea
            Get
                Return _area
            End Get
            Set(value As PivotArea)
                _area = value
                Changed()
            End Set
        End Property

        Public Property AreaIndex As Integer
            Get
                Return _areaIndex
            End Get
            Set(value As Integer)
                _areaIndex = value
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

        Public Property SortMode As PivotSortMode
            Get
                Return _sortMode
            End Get
            Set(value As PivotSortMode)
                _sortMode = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.LayoutChanged()
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
        Private ReadOnly owner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            Me.owner = owner
        End Sub

        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            item.Owner = owner
            MyBase.InsertItem(index, item)
            owner.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            owner.LayoutChanged()
        End Sub
    End Class

    Public Delegate Sub PivotGridCustomFieldSortEventHandler(sender As Object, e As PivotGridCustomFieldSortEventArgs)

    Public Class PivotGridCustomFieldSortEventArgs
        Inherits EventArgs
        Private ReadOnly data As BoundRows
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public Property Result As Integer
        Public Property Handled As Boolean

        Friend Sub New(data As BoundRows, field As PivotGridField, row1 As Integer, row2 As Integer)
            Me.data = data
            Me.Field = field
            ListSourceRowIndex1 = row1
            ListSourceRowIndex2 = row2
        End Sub

        Public Function GetListSourceColumnValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Return data.Value(listSourceRowIndex, fieldName)
        End Function
    End Class

    Public Class PivotGridAppearances
        Public ReadOnly Property GrandTotalCell As New AppearanceObject()
        Public ReadOnly Property TotalCell As New AppearanceObject()
    End Class

    Public Class PivotGridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        ''' <summary>
        ''' This stub never reads these flags and draws no field headers at all; DevExpress shows
        ''' header areas for the row, column, data and filter fields and hides each through these
        ''' options.
        ''' </summary>
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
    End Class

    ''' <summary>
    ''' The print and filter-popup options are stored but never read, as this stub neither prints
    ''' nor opens filter popups; in DevExpress they shape the printed grid and the filter popup
    ''' menu.
    ''' </summary>
    Public Class PivotGridOptionsPrint
        Public Property PrintHorzLines As DefaultBoolean = DefaultBoolean.Default
        Public Property PrintVertLines As DefaultBoolean = DefaultBoolean.Default
        Public Property UsePrintAppearance As Boolean
    End Class

    Public Class PivotGridOptionsBehavior
        Public Property BestFitMode As PivotGridBestFitMode
    End Class

    Public Class PivotGridOptionsFilterPopup
        Public Property AllowContextMenu As Boolean = True
    End Class

    ' Source rows summed into cells: rows by the row fields, columns by the column fields, one value per data field.
    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private Enum LineKind
            Normal
            Total
            GrandTotal
        End Enum

        Private Class PivotLine
            Public Keys As Object()
            Public Rows As List(Of Integer)
            Public Kind As LineKind
        End Class

        Private ReadOnly grid As New DataGridView()
        Private _dataSource As Object
        Private initializing As Boolean
        Private rowKinds As New List(Of LineKind)
        Private colKinds As New List(Of LineKind)
        Private colFields As New List(Of PivotGridField)

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property Appearance As New PivotGridAppearances()
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()
        Public ReadOnly Property OptionsPrint As New PivotGridOptionsPrint()
        Public ReadOnly Property OptionsBehavior As New PivotGridOptionsBehavior()
        Public ReadOnly Property OptionsFilterPopup As New PivotGridOptionsFilterPopup()

        Public Event CustomFieldSort As PivotGridCustomFieldSortEventHandler

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            grid.Dock = DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.AllowUserToOrderColumns = False
            grid.RowHeadersVisible = False
            grid.BackgroundColor = SystemColors.Window
            grid.SelectionMode = DataGridViewSelectionMode.CellSelect
            AddHandler grid.CellFormatting, AddressOf GridCellFormatting
            Controls.Add(grid)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                LayoutChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            LayoutChanged()
        End Sub

        Public Sub BestFit(field As PivotGridField)
            For i = 0 To colFields.Count - 1
                If colFields(i) Is field Then grid.AutoResizeColumn(i, If(OptionsBehavior.BestFitMode = PivotGridBestFitMode.FieldHeader, DataGridViewAutoSizeColumnMode.AllCells, DataGridViewAutoSizeColumnMode.AllCellsExceptHeader))
            Next
        End Sub

        ' Writes the cells as shown (labels and summed values) to an xlsx workbook; header and total lines are bold.
        Public Sub ExportToXlsx(filePath As String)
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Sheet1")
                ws.Row(1).Style.Font.Bold = True
                For c = 0 To grid.Columns.Count - 1
                    ws.Cell(1, c + 1).Value = grid.Columns(c).HeaderText
                    For r = 0 To grid.Rows.Count - 1
                        Dim v = grid.Rows(r).Cells(c).Value
                        If v Is Nothing Then Continue For
                        If TypeOf v Is String Then
                            ws.Cell(r + 2, c + 1).Value = CStr(v)
                        ElseIf TypeOf v Is Date Then
                            ws.Cell(r + 2, c + 1).Value = CDate(v)
                        Else
                            ws.Cell(r + 2, c + 1).Value = Convert.ToDouble(v)
                        End If
                    Next
                Next
                For r = 0 To grid.Rows.Count - 1
                    If rowKinds(r) <> LineKind.Normal Then ws.Row(r + 2).Style.Font.Bold = True
                Next
                ws.Columns().AdjustToContents()
                wb.SaveAs(filePath)
            End Using
        End Sub

        Friend Sub LayoutChanged()
            If Not initializing Then Rebuild()
        End Sub

        Private Function AreaFields(area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = area AndAlso f.FieldName <> "").OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Sub Rebuild()
            Dim data As New BoundRows(_dataSource)
            ' Fields left in FilterArea, the default area, are never read here, so they neither
            ' show nor filter any rows; DevExpress lists them in the filter header area, where
            ' their values can filter the data.
            Dim rowFields = AreaFields(PivotArea.RowArea)
            Dim columnFields = AreaFields(PivotArea.ColumnArea)
            Dim dataFields = AreaFields(PivotArea.DataArea)
            Dim all = Enumerable.Range(0, data.Rows.Count).ToList()
            Dim rowLines As New List(Of PivotLine)
            Dim colLines As New List(Of PivotLine)
            AddLines(data, rowFields, 0, all, New Object() {}, rowLines, True)
            ' Column lines are built with withTotals False, so column groups get no subtotal
            ' columns, only the grand total column; DevExpress shows column totals by default.
            AddLines(data, columnFields, 0, all, New Object() {}, colLines, False)
            If rowFields.Count > 0 Then rowLines.Add(New PivotLine With {.Keys = New Object() {}, .Rows = all, .Kind = LineKind.GrandTotal})
            If columnFields.Count > 0 Then colLines.Add(New PivotLine With {.Keys = New Object() {}, .Rows = all, .Kind = LineKind.GrandTotal})

            grid.SuspendLayout()
            grid.Rows.Clear()
            grid.Columns.Clear()
            colKinds = New List(Of LineKind)
            colFields = New List(Of PivotGridField)
            For Each f In rowFields
                AddColumn(f.HeaderText, f, LineKind.Normal)
            Next
            Dim colSets As New List(Of HashSet(Of Integer))
            For Each cl In colLines
                For Each df In dataFields
                    ' The values of all column fields are joined with " | " into one flat header
                    ' text, and each row line repeats every key of its row fields. DevExpress
                    ' instead draws nested column headers and merged row value cells.
                    Dim head = If(cl.Kind = LineKind.GrandTotal, "Grand Total", String.Join(" | ", cl.Keys.Select(Function(k, i) columnFields(i).CellFormat.GetDisplayText(k))))
                    If head = "" Then
                        head = df.HeaderText
                    ElseIf dataFields.Count > 1 Then
                        head &= " - " & df.HeaderText
                    End If
                    AddColumn(head, df, cl.Kind)
                    colSets.Add(New HashSet(Of Integer)(cl.Rows))
                Next
            Next
            rowKinds = New List(Of LineKind)
            If grid.Columns.Count = 0 Then rowLines.Clear()
            For Each rl In rowLines
                Dim values As New List(Of Object)
                For i = 0 To rowFields.Count - 1
                    If rl.Kind = LineKind.GrandTotal Then
                        values.Add(If(i = 0, "Grand Total", Nothing))
                    ElseIf i < rl.Keys.Length Then
                        values.Add(If(rl.Kind = LineKind.Total AndAlso i = rl.Keys.Length - 1, rowFields(i).CellFormat.GetDisplayText(rl.Keys(i)) & " Total", rl.Keys(i)))
                    Else
                        values.Add(Nothing)
                    End If
                Next
                For c = 0 To colSets.Count - 1
                    values.Add(Summary(data, colFields(rowFields.Count + c), rl.Rows.Where(AddressOf colSets(c).Contains)))
                Next
                grid.Rows.Add(values.ToArray())
                rowKinds.Add(rl.Kind)
            Next
            grid.ResumeLayout()
        End Sub

        Private Sub AddColumn(header As String, field As PivotGridField, kind As LineKind)
            Dim col As New DataGridViewTextBoxColumn With {.HeaderText = header, .Width = Math.Max(field.Width, 20), .SortMode = DataGridViewColumnSortMode.NotSortable}
            If field.Area = PivotArea.DataArea Then col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grid.Columns.Add(col)
            colKinds.Add(kind)
            colFields.Add(field)
        End Sub

        ' Sum of the numeric values of a data field over the given source rows (a count when none is numeric).
        Private Shared Function Summary(data As BoundRows, field As PivotGridField, rows As IEnumerable(Of Integer)) As Object
            Dim sum As Decimal = 0, numeric = False, count = 0
            For Each r In rows
                Dim v = data.Value(r, field.FieldName)
                If v Is Nothing Then Continue For
                count += 1
                If TypeOf v Is IConvertible AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Date AndAlso Not TypeOf v Is Boolean Then
                    sum += Convert.ToDecimal(v)
                    numeric = True
                End If
            Next
            If count = 0 Then Return Nothing
            Return If(numeric, CObj(sum), CObj(count))
        End Function

        ' Groups the rows by the field of each level, in field sort order; a group of several children gets a total line.
        Private Sub AddLines(data As BoundRows, fields As List(Of PivotGridField), level As Integer, rows As List(Of Integer), keys As Object(), lines As List(Of PivotLine), withTotals As Boolean)
            If level = fields.Count Then
                If rows.Count > 0 OrElse level = 0 Then lines.Add(New PivotLine With {.Keys = keys, .Rows = rows})
                Return
            End If
            Dim field = fields(level)
            Dim groups As New List(Of KeyValuePair(Of Object, List(Of Integer)))
            Dim index As New Dictionary(Of Object, List(Of Integer))
            Dim nullRows As List(Of Integer) = Nothing
            For Each r In rows
                Dim v = data.Value(r, field.FieldName)
                Dim bucket As List(Of Integer) = Nothing
                If v Is Nothing Then
                    If nullRows Is Nothing Then nullRows = New List(Of Integer) : groups.Add(New KeyValuePair(Of Object, List(Of Integer))(Nothing, nullRows))
                    bucket = nullRows
                ElseIf Not index.TryGetValue(v, bucket) Then
                    bucket = New List(Of Integer)
                    index.Add(v, bucket)
                    groups.Add(New KeyValuePair(Of Object, List(Of Integer))(v, bucket))
                End If
                bucket.Add(r)
            Next
            groups.Sort(Function(a, b) CompareGroups(data, field, a, b))
            For Each g In groups
                Dim k = keys.Concat({g.Key}).ToArray()
                Dim start = lines.Count
                AddLines(data, fields, level + 1, g.Value, k, lines, withTotals)
                If withTotals AndAlso level < fields.Count - 1 AndAlso lines.Count - start > 1 Then lines.Add(New PivotLine With {.Keys = k, .Rows = g.Value, .Kind = LineKind.Total})
            Next
        End Sub

        Private Function CompareGroups(data As BoundRows, field As PivotGridField, a As KeyValuePair(Of Object, List(Of Integer)), b As KeyValuePair(Of Object, List(Of Integer))) As Integer
            If field.SortMode = PivotSortMode.Custom Then
                Dim e As New PivotGridCustomFieldSortEventArgs(data, field, a.Value(0), b.Value(0))
                RaiseEvent CustomFieldSort(Me, e)
                If e.Handled Then Return e.Result
            End If
            Return Comparer.Default.Compare(a.Key, b.Key)
        End Function

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= rowKinds.Count Then Return
            Dim field = colFields(e.ColumnIndex)
            If e.Value IsNot Nothing AndAlso Not TypeOf e.Value Is String Then
                e.Value = field.CellFormat.GetDisplayText(e.Value)
                e.FormattingApplied = True
            End If
            Dim look As AppearanceObject = Nothing
            If rowKinds(e.RowIndex) = LineKind.GrandTotal OrElse colKinds(e.ColumnIndex) = LineKind.GrandTotal Then
                look = Appearance.GrandTotalCell
            ElseIf rowKinds(e.RowIndex) = LineKind.Total Then
                look = Appearance.TotalCell
            End If
            If look Is Nothing Then Return
            If look.Options.UseFont AndAlso look.Font IsNot Nothing Then e.CellStyle.Font = look.Font
            If look.Options.UseForeColor AndAlso Not look.ForeColor.IsEmpty Then e.CellStyle.ForeColor = look.ForeColor
            If look.Options.UseBackColor AndAlso Not look.BackColor.IsEmpty Then e.CellStyle.BackColor = look.BackColor
        End Sub
    End Class
End Namespace
