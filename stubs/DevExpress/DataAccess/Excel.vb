' Stand-in for DevExpress DataAccess Excel data source (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.DataAccess.Excel
    ''' <summary>
    ''' Fill reads one worksheet of an xlsx workbook through StandIn.Workbook.ReadSheet, naming each
    ''' column from the first row or as Column1, Column2 and so on, for GetList to hand out;
    ''' DevExpress also reads xls and csv files, which this stub cannot.
    ''' </summary>
    Public Class ExcelDataSource
        Inherits Component
        Implements IListSource

        Private view As Native.Excel.DataView
        Public Property FileName As String = ""
        Public Property SourceOptions As New ExcelSourceOptions()

        ' Reads the worksheet named in SourceOptions.ImportSettings; the first row gives the column names.
        Public Sub Fill()
            Dim sheet = TryCast(SourceOptions.ImportSettings, ExcelWorksheetSettings)
            Dim cells = StandIn.Workbook.ReadSheet(FileName, If(sheet Is Nothing, "", sheet.WorksheetName))
            Dim v As New Native.Excel.DataView()
            Dim width = If(cells.Count = 0, 0, cells.Max(Function(r) r.Count))
            For i = 0 To width - 1
                Dim header = If(SourceOptions.UseFirstRowAsHeader AndAlso cells.Count > 0 AndAlso i < cells(0).Count AndAlso cells(0)(i) IsNot Nothing, cells(0)(i).ToString(), "Column" & (i + 1))
                v.Columns.Add(New Native.Excel.ViewColumn(header, i))
            Next
            For r = If(SourceOptions.UseFirstRowAsHeader, 1, 0) To cells.Count - 1
                If SourceOptions.SkipEmptyRows AndAlso cells(r).All(Function(x) x Is Nothing OrElse x.ToString() = "") Then Continue For
                v.Add(New Native.Excel.ViewRow(cells(r).ToArray()))
            Next
            view = v
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            Return view
        End Function
    End Class

    Public Class ExcelSourceOptions
        Public Property ImportSettings As ExcelWorksheetSettings
        Public Property UseFirstRowAsHeader As Boolean = True
        Public Property SkipEmptyRows As Boolean = True
    End Class

    Public Class ExcelWorksheetSettings
        Public Property WorksheetName As String = ""
    End Class
End Namespace

Namespace DevExpress.DataAccess.Native.Excel
    Public Class DataView
        Inherits List(Of ViewRow)
        Public ReadOnly Property Columns As New List(Of ViewColumn)
    End Class

    Public Class ViewRow
        Friend ReadOnly Values As Object()
        Friend Sub New(values As Object())
            Me.Values = values
        End Sub
    End Class

    Public Class ViewColumn
        Private ReadOnly index As Integer
        Public ReadOnly Property DisplayName As String
        Friend Sub New(name As String, index As Integer)
            DisplayName = name
            Me.index = index
        End Sub
        Public Function GetValue(row As ViewRow) As Object
            Return If(index < row.Values.Length, row.Values(index), Nothing)
        End Function
    End Class
End Namespace
