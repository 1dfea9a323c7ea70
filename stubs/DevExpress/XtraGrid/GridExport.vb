' Stand-in for DevExpress XtraGrid export to Excel (not served by any registry here), through ClosedXML.
Imports ClosedXML.Excel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    ' Writes a view's shown columns and data rows (and the footer summaries) into a worksheet.
    Friend Module GridExport
        Public Sub WriteWorkbook(view As GridView, filePath As String)
            Dim cols = view.ShownColumns()
            Using wb As New XLWorkbook()
                Dim name = If(String.IsNullOrWhiteSpace(view.ViewCaption), "Sheet1", view.ViewCaption)
                For Each ch In "[]*?:/\"
                    name = name.Replace(ch, " "c)
                Next
                Dim ws = wb.Worksheets.Add(If(name.Length > 31, name.Substring(0, 31), name))
                For i = 0 To cols.Count - 1
                    ws.Cell(1, i + 1).Value = cols(i).ToString()
                    ws.Cell(1, i + 1).Style.Font.Bold = True
                Next
                ' Only the data rows are written, by row handle from 0, with no group rows.
                ' DevExpress data-aware XLSX export also writes the group rows, as an outline.
                For h = 0 To view.DataRowCount - 1
                    For i = 0 To cols.Count - 1
                        SetCell(ws.Cell(h + 2, i + 1), cols(i), view.GetRowCellValue(h, cols(i)))
                    Next
                Next
                If view.OptionsView.ShowFooter Then
                    For i = 0 To cols.Count - 1
                        Dim t = view.FooterText(cols(i))
                        If t <> "" Then ws.Cell(view.DataRowCount + 2, i + 1).Value = t : ws.Cell(view.DataRowCount + 2, i + 1).Style.Font.Bold = True
                    Next
                End If
                ws.Columns().AdjustToContents()
                wb.SaveAs(filePath)
            End Using
        End Sub

        ' Numbers, dates and booleans keep their type; lookups and other values are written as their shown text.
        Private Sub SetCell(cell As IXLCell, c As GridColumn, v As Object)
            If v Is Nothing OrElse v Is DBNull.Value Then Return
            If c.ColumnEdit Is Nothing OrElse TypeOf v Is Boolean Then
                If GridSummaryItem.IsNumber(v) Then
                    cell.Value = Convert.ToDouble(v)
                    Return
                ElseIf TypeOf v Is Date Then
                    cell.Value = CDate(v)
                    cell.Style.DateFormat.Format = If(CDate(v).TimeOfDay = TimeSpan.Zero, "dd-mmm-yyyy", "dd-mmm-yyyy hh:mm")
                    Return
                ElseIf TypeOf v Is Boolean Then
                    cell.Value = CBool(v)
                    Return
                End If
            End If
            cell.Value = c.GetDisplayText(v)
        End Sub
    End Module
End Namespace
