' Loads one worksheet of an Excel file into a DataTable through DevExpress's ExcelDataSource.
' ReadData asks for a file when none is given. It has GetExcelDataSource fill a source for the
' named sheet, then copies each row into a new table as strings. Errors are shown to the user and
' returned to the caller as Nothing, the same result as when no file is chosen.
Imports DevExpress.DataAccess.Excel

Public Class ExcelHelper
    Public Shared Function ReadData(Optional ByVal filename As String = "", Optional ByVal SheetName As String = "Sheet1") As Data.DataTable
        Try
            If filename = "" Then filename = LORSAZO.FilesHelper.BrowseExcelFile()
            If filename = "" Then Return Nothing

            ' After Fill, the source's list is cast to the Excel DataView; if it is another type,
            ' TryCast gives Nothing and the next line throws into the Catch.
            Dim ExcelDataView As DevExpress.DataAccess.Native.Excel.DataView = TryCast(CType(GetExcelDataSource(filename, SheetName), System.ComponentModel.IListSource).GetList(), DevExpress.DataAccess.Native.Excel.DataView)
            Dim ColumnsCount As Integer = ExcelDataView.Columns.Count
            Dim i As Integer
            Dim dt_Res As New DataTable
            Dim cDataColumn As DataColumn
            Dim row As DataRow
            For i = 0 To ColumnsCount - 1
                cDataColumn = New DataColumn
                ' Columns are named col0, col1 and so on by position, so the names stay unique
                ' whatever the sheet's headers say; the header text goes only into Caption.
                cDataColumn.ColumnName = "col" & i.ToString
                cDataColumn.Caption = ExcelDataView.Columns(i).DisplayName
                dt_Res.Columns.Add(cDataColumn)
            Next

            ' Populate data table
            For Each viewRow As DevExpress.DataAccess.Native.Excel.ViewRow In ExcelDataView
                row = dt_Res.NewRow()
                For i = 0 To ColumnsCount - 1
                    row(i) = CType(ExcelDataView.Columns(i).GetValue(viewRow), String)
                Next
                dt_Res.Rows.Add(row)
            Next

            Return dt_Res
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return Nothing
        End Try
    End Function

    Private Shared Function GetExcelDataSource(filename As String, SheetName As String) As ExcelDataSource
        Dim dataSource As ExcelDataSource = New ExcelDataSource() With { _
            .FileName = filename _
        }
        Dim options As ExcelSourceOptions = New ExcelSourceOptions()
        Dim worksheetSettings As ExcelWorksheetSettings = New ExcelWorksheetSettings()
        worksheetSettings.WorksheetName = SheetName
        options.ImportSettings = worksheetSettings
        dataSource.SourceOptions = options
        dataSource.Fill()
        Return dataSource
    End Function


End Class
