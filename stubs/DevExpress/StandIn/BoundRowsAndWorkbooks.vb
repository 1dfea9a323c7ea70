' Stand-in for DevExpress data binding and workbook files of the data visualisation controls (not served by any registry here), on System.Windows.Forms.
Imports System.IO
Imports System.Xml.Linq

Namespace DevExpress.StandIn
    ' Rows of any bound source (DataTable, DataView, IList, IListSource) and their field values.
    Friend Class BoundRows
        Public ReadOnly Rows As IList
        Private ReadOnly props As PropertyDescriptorCollection

        Public Sub New(source As Object)
            Dim l As Object = Nothing
            If source IsNot Nothing Then l = ListBindingHelper.GetList(source)
            Rows = TryCast(l, IList)
            If Rows Is Nothing AndAlso TypeOf l Is IEnumerable Then Rows = New ArrayList(CType(l, IEnumerable).Cast(Of Object)().ToArray())
            If Rows Is Nothing Then Rows = New ArrayList()
            props = ListBindingHelper.GetListItemProperties(Rows)
        End Sub

        Public Function Value(row As Integer, field As String) As Object
            If String.IsNullOrEmpty(field) Then Return Nothing
            Dim p = props.Find(field, True)
            If p Is Nothing Then Return Nothing
            Dim v = p.GetValue(Rows(row))
            If v Is DBNull.Value Then Return Nothing
            Return v
        End Function
    End Class

    ' Reads the parts of an xlsx workbook (a zip of XML parts) that the controls need.
    Friend Module Workbook
        Private ReadOnly NsMain As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Private ReadOnly NsRel As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Private ReadOnly NsPkg As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships"

        ' System.IO.Compression is not among the project's references: the zip archive is reached late-bound.
        Private Function OpenZip(stream As Stream) As Object
            Dim asm = Reflection.Assembly.Load("System.IO.Compression, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
            Return Activator.CreateInstance(asm.GetType("System.IO.Compression.ZipArchive"), stream)
        End Function

        Private Function ReadPart(zip As Object, name As String) As XDocument
            Dim entry = zip.GetEntry(name)
            If entry Is Nothing Then Return Nothing
            Using st As Stream = entry.Open()
                Return XDocument.Load(st)
            End Using
        End Function

        ' Cells of one worksheet as rows of values (text, Double, Boolean or Date), first row included.
        Public Function ReadSheet(fileName As String, sheetName As String) As List(Of List(Of Object))
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim zip = OpenZip(fs)
                Try
                    Dim wb = ReadPart(zip, "xl/workbook.xml")
                    Dim sheets = wb.Descendants(NsMain + "sheet").ToList()
                    Dim sheet = sheets.FirstOrDefault(Function(x) String.Equals(CStr(x.Attribute("name")), sheetName, StringComparison.OrdinalIgnoreCase))
                    If sheet Is Nothing AndAlso String.IsNullOrEmpty(sheetName) Then sheet = sheets.FirstOrDefault()
                    If sheet Is Nothing Then Throw New ArgumentException("Worksheet '" & sheetName & "' not found in " & fileName)
                    Dim relId = CStr(sheet.Attribute(NsRel + "id"))
                    Dim rels = ReadPart(zip, "xl/_rels/workbook.xml.rels")
                    Dim target = CStr(rels.Descendants(NsPkg + "Relationship").First(Function(x) CStr(x.Attribute("Id")) = relId).Attribute("Target"))
                    target = If(target.StartsWith("/"), target.Substring(1), "xl/" & target)
                    Dim texts As New List(Of String)
                    Dim sst = ReadPart(zip, "xl/sharedStrings.xml")
                    If sst IsNot Nothing Then
                        For Each si In sst.Root.Elements(NsMain + "si")
                            texts.Add(String.Concat(si.Descendants(NsMain + "t").Select(Function(t) t.Value)))
                        Next
                    End If
                    Dim dateStyles = ReadDateStyles(ReadPart(zip, "xl/styles.xml"))
                    Dim result As New List(Of List(Of Object))
                    For Each rowEl In ReadPart(zip, target).Descendants(NsMain + "row")
                        Dim rowIndex = If(rowEl.Attribute("r") Is Nothing, result.Count, CInt(rowEl.Attribute("r")) - 1)
                        While result.Count <= rowIndex
                            result.Add(New List(Of Object))
                        End While
                        Dim cells = result(rowIndex)
                        For Each c In rowEl.Elements(NsMain + "c")
                            Dim col = If(c.Attribute("r") Is Nothing, cells.Count, ColumnIndex(CStr(c.Attribute("r"))))
                            While cells.Count <= col
                                cells.Add(Nothing)
                            End While
                            cells(col) = CellValue(c, texts, dateStyles)
                        Next
                    Next
                    Return result
                Finally
                    zip.Dispose()
                End Try
            End Using
        End Function

        Private Function ReadDateStyles(styles As XDocument) As HashSet(Of Integer)
            Dim result As New HashSet(Of Integer)
            If styles Is Nothing Then Return result
            Dim custom As New HashSet(Of Integer)
            For Each f In styles.Descendants(NsMain + "numFmt")
                Dim code = System.Text.RegularExpressions.Regex.Replace(CStr(f.Attribute("formatCode")), "\[[^\]]*\]|""[^""]*""", "")
                If code.IndexOfAny("dmyhs".ToCharArray()) >= 0 Then custom.Add(CInt(f.Attribute("numFmtId")))
            Next
            Dim xfs = styles.Descendants(NsMain + "cellXfs").FirstOrDefault()
            If xfs Is Nothing Then Return result
            Dim i = 0
            For Each xf In xfs.Elements(NsMain + "xf")
                Dim id = If(xf.Attribute("numFmtId") Is Nothing, 0, CInt(xf.Attribute("numFmtId")))
                If (id >= 14 AndAlso id <= 22) OrElse (id >= 45 AndAlso id <= 47) OrElse custom.Contains(id) Then result.Add(i)
                i += 1
            Next
            Return result
        End Function

        Private Function CellValue(c As XElement, texts As List(Of String), dateStyles As HashSet(Of Integer)) As Object
            Dim t = CStr(c.Attribute("t"))
            If t = "inlineStr" Then Return String.Concat(c.Descendants(NsMain + "t").Select(Function(x) x.Value))
            Dim v = c.Element(NsMain + "v")
            If v Is Nothing Then Return Nothing
            Select Case t
                Case "s" : Return texts(CInt(v.Value))
                Case "str", "e" : Return v.Value
                Case "b" : Return v.Value = "1"
            End Select
            Dim d As Double
            If Not Double.TryParse(v.Value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return v.Value
            If c.Attribute("s") IsNot Nothing AndAlso dateStyles.Contains(CInt(c.Attribute("s"))) Then Return Date.FromOADate(d)
            Return d
        End Function

        Private Function ColumnIndex(reference As String) As Integer
            Dim n = 0
            For Each ch In reference.ToUpperInvariant()
                If ch < "A"c OrElse ch > "Z"c Then Exit For
                n = n * 26 + (AscW(ch) - 64)
            Next
            Return n - 1
        End Function
    End Module
End Namespace
