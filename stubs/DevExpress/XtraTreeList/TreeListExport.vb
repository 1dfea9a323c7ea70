' Stand-in for DevExpress TreeList export to Excel (not served by any registry here), through ClosedXML.
Imports ClosedXML.Excel

Namespace DevExpress.XtraTreeList
    Partial Public Class TreeList
        ' Writes the visible columns and every node (indented by its level) into a worksheet.
        Public Sub ExportToXlsx(filePath As String)
            Dim cols = Columns.Cast(Of Columns.TreeListColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add("Sheet1")
                For i = 0 To cols.Count - 1
                    ws.Cell(1, i + 1).Value = If(String.IsNullOrEmpty(cols(i).Caption), cols(i).FieldName, cols(i).Caption)
                    ws.Cell(1, i + 1).Style.Font.Bold = True
                Next
                Dim r = 2
                For Each n In GetNodeList()
                    For i = 0 To cols.Count - 1
                        Dim v = n.GetValue(cols(i))
                        If v Is Nothing OrElse v Is DBNull.Value Then Continue For
                        If TypeOf v Is Date Then
                            ws.Cell(r, i + 1).Value = CDate(v)
                        ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                            ' Values are written raw here, and column Format and AppearanceCell
                            ' are ignored; DevExpress export carries display formats and cell
                            ' appearance into the sheet.
                            ws.Cell(r, i + 1).Value = Convert.ToDouble(v)
                        Else
                            ws.Cell(r, i + 1).Value = If(i = 0, New String(" "c, n.Level * 4), "") & v.ToString()
                        End If
                    Next
                    r += 1
                Next
                ws.Columns().AdjustToContents()
                wb.SaveAs(filePath)
            End Using
        End Sub
    End Class
End Namespace
