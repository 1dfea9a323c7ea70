' Stand-in for DevExpress XtraGrid GridView (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum DetailExpandButtonMode
        [Default]
        AlwaysEnabled
        CheckDefaultDetail
        CheckAllDetails
    End Enum

    Public Enum DetailMode
        [Default]
        Classic
        Embedded
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property FocusedRow As New AppearanceObject()
        Public ReadOnly Property FocusedCell As New AppearanceObject()
        Public ReadOnly Property SelectedRow As New AppearanceObject()
        Public ReadOnly Property HideSelectionRow As New AppearanceObject()
        Public ReadOnly Property TopNewRow As New AppearanceObject()
    End Class

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property AllowHtmlDrawHeaders As Boolean
        Public Property BestFitMaxRowCount As Integer = -1
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
        Public Property AutoZoomDetail As Boolean
        Public Property ShowDetailTabs As Boolean = True
        Public Property SmartDetailExpand As Boolean = True
        Public Property SmartDetailHeight As Boolean
        Public Property DetailMode As DetailMode
        Public Property SmartDetailExpandButtonMode As DetailExpandButtonMode
    End Class

    Public Class GridOptionsPrint
        Public Property RtfPageHeader As String = ""
        Public Property RtfReportHeader As String = ""
    End Class

    Public Class GridOptionsClipboard
        Public Property CopyColumnHeaders As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridView
        Inherits ColumnView

        Private _ui As GridViewControl
        Private _findVisible As Boolean

        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event RowStyle As RowStyleEventHandler

        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint()
        Public ReadOnly Property OptionsClipboard As New GridOptionsClipboard()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection()
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"
        Public Property GroupPanelText As String = ""
        Public Property RowHeight As Integer = -1
        Public Property RowSeparatorHeight As Integer
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property DetailHeight As Integer = 350
        Public Property CustomizationFormBounds As Rectangle
        Public Property FocusRectStyle As DrawFocusRectStyle

        Protected Overrides Function CreateViewControl() As Control
            _ui = New GridViewControl(Me)
            Return _ui
        End Function

        Friend Overrides Function GroupedColumns() As List(Of GridColumn)
            Return Columns.Cast(Of GridColumn)().Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
        End Function

        ' The columns shown, left to right: fixed-left columns first, fixed-right last.
        Friend Overridable Function ShownColumns() As List(Of GridColumn)
            Return VisibleColumns.Where(Function(c) c.GroupIndex < 0).OrderBy(Function(c) If(c.Fixed = FixedStyle.Left, 0, If(c.Fixed = FixedStyle.Right, 2, 1))).ToList()
        End Function

        ' Header groups over the shown columns (bands); none for a plain grid.
        Friend Overridable Function HeaderBands() As List(Of KeyValuePair(Of String, List(Of GridColumn)))
            Return Nothing
        End Function

        Friend Overrides Sub UpdateViewControl(rowsChanged As Boolean)
            If _ui IsNot Nothing Then _ui.UpdateRows(rowsChanged)
        End Sub

        Friend Overrides Sub SyncFocus()
            If _ui IsNot Nothing Then _ui.SyncFocus()
        End Sub

        Friend Sub RaiseCustomDrawCell(e As RowCellCustomDrawEventArgs)
            RaiseEvent CustomDrawCell(Me, e)
        End Sub

        Friend Sub RaiseRowStyle(e As RowStyleEventArgs)
            RaiseEvent RowStyle(Me, e)
        End Sub

        Friend Function IndicatorText(rowHandle As Integer) As String
            Dim e As New RowIndicatorCustomDrawEventArgs(rowHandle, "")
            RaiseEvent CustomDrawRowIndicator(Me, e)
            Return e.Info.DisplayText
        End Function

        ' Text of a group row: "Caption: value" and the group summaries.
        Friend Function GroupRowText(rowHandle As Integer) As String
            ' The text is built straight from the grouped column's caption, its value and the
            ' group summaries. The view's GroupFormat property is never applied here, unlike
            ' DevExpress, which lays out group rows by that pattern.
            Dim g = Groups(-rowHandle - 1)
            Dim value = g.Column.GetDisplayText(g.Value)
            If Not String.IsNullOrEmpty(g.Column.GroupFormat.FormatString) AndAlso g.Value IsNot Nothing Then value = g.Column.GroupFormat.GetDisplayText(g.Value)
            Dim sums = String.Join(" ", GroupSummary.Select(Function(s) s.FormatValue(ComputeSummary(s, GroupRows(rowHandle), Nothing), Columns.ColumnByFieldName(s.FieldName))))
            Return (g.Column.ToString() & ": " & value & " " & sums).Trim()
        End Function

        Friend Function FooterText(column As GridColumn) As String
            Dim parts As New List(Of String)
            For Each s As GridSummaryItem In column.Summary
                ' Custom summaries are skipped and give no footer text in this stub, unlike
                ' DevExpress, where a Custom summary raises the CustomSummaryCalculate event to
                ' get its value.
                If s.SummaryType = SummaryItemType.None OrElse s.SummaryType = SummaryItemType.Custom Then Continue For
                If s.FieldName = "" Then s.FieldName = column.FieldName
                parts.Add(s.FormatValue(ComputeSummary(s, GroupRows(GridControl.InvalidRowHandle), column), column))
            Next
            Return String.Join(" ", parts)
        End Function

        Public ReadOnly Property ActiveEditor As DevExpress.XtraEditors.BaseEdit
            Get
                Return If(_ui Is Nothing, Nothing, _ui.Editor)
            End Get
        End Property

        Public Sub PostEditor()
            If _ui IsNot Nothing Then _ui.PostEditor()
        End Sub

        Public Function UpdateCurrentRow() As Boolean
            ' In this stub the result is always True once the editor is posted and RaiseRowUpdated
            ' is called for a data row. DevExpress validates the row first and returns False when
            ' that validation fails.
            PostEditor()
            If IsDataRow(FocusedRowHandle) Then RaiseRowUpdated(FocusedRowHandle)
            Return True
        End Function

        Public ReadOnly Property IsFindPanelVisible As Boolean
            Get
                Return OptionsFind.AlwaysVisible OrElse _findVisible
            End Get
        End Property

        Public Sub ShowFindPanel()
            _findVisible = True
            If _ui IsNot Nothing Then _ui.UpdateFindPanel()
        End Sub

        Public Sub BestFitColumns()
            If _ui IsNot Nothing Then _ui.BestFit()
        End Sub

        ' Captions and cell texts of the shown columns over the data rows (selected rows only when asked).
        Friend Function TableText(selectedOnly As Boolean) As List(Of String())
            Dim cols = ShownColumns()
            Dim rows As New List(Of String())
            rows.Add(cols.Select(Function(c) c.ToString()).ToArray())
            Dim rowHandles = If(selectedOnly, GetSelectedRows().AsEnumerable(), Enumerable.Range(0, DataRowCount))
            For Each h In rowHandles
                rows.Add(cols.Select(Function(c) c.GetDisplayText(GetRowCellValue(h, c))).ToArray())
            Next
            Return rows
        End Function

        Public Sub CopyToClipboard()
            Dim rows = TableText(True)
            If OptionsClipboard.CopyColumnHeaders = DefaultBoolean.False Then rows.RemoveAt(0)
            Dim text = String.Join(Environment.NewLine, rows.Select(Function(r) String.Join(vbTab, r)))
            If text <> "" Then Clipboard.SetText(text)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            GridExport.WriteWorkbook(Me, filePath)
        End Sub
    End Class
End Namespace
