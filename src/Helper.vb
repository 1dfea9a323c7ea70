' Turns a list of additional-info records into a two-column DataTable (Desc, Value) for binding.
' The public function builds the empty schema through the private helper, then adds one row per
' record in list order.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports LORSAZO.Model.Common
Imports System.ComponentModel
Imports System.Windows.Forms
Imports WInterface = LORSAZO.WCFInterface
Imports XtraModel = LORSAZO.Model.Common
Imports DevExpress.XtraPrinting
Imports XtraModelRepSerForm = LORSAZO.Model.Common.RepSerFormGen
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpellChecker.Parser
Imports System.Runtime.CompilerServices
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraRichEdit.Fields


Partial Public Class Helper

    ''' <summary>
    ''' An empty list gives a table with both columns and no rows; a Nothing list makes For Each
    ''' throw NullReferenceException.
    ''' </summary>
    Public Shared Function GetAddtionalInfoList(addtionalInfoRecords As AddtionalInfoList) As DataTable
        Dim dt As DataTable = GetAddtionalInfoTable()
        Dim row As DataRow = Nothing
        For Each info In addtionalInfoRecords
            row = dt.NewRow()
            row("Desc") = info.Description
            row("Value") = info.Value
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    Private Shared Function GetAddtionalInfoTable() As DataTable
        Dim dt As New DataTable()
        ' Each column gets only a name, so its DataType is String and Value is kept as text.
        dt.Columns.Add(New DataColumn("Desc"))
        dt.Columns.Add(New DataColumn("Value"))
        Return dt
    End Function

End Class
