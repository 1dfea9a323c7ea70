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

    ' Reads and writes the parts of an xlsx workbook (a zip of XML parts) that the controls need.
    Friend Module Workbook
        Private ReadOnly NsMain As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Private ReadOnly NsRel As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Private ReadOnly NsPkg As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships"

        ' System.IO.Compression is not among the project's references: the zip archive is reached late-bound.
        Private Function OpenZip(stream As Stream, create As Boolean) As Object
            Dim asm = Reflection.Assembly.Load("System.IO.Compression, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
            Dim mode = [Enum].ToObject(asm.GetType("System.IO.Compression.ZipArchiveMode"), If(create, 1, 0))
            Return Activator.CreateInstance(asm.GetType("System.IO.Compression.ZipArchive"), stream, mode, False)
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
                Dim zip = OpenZip(fs, False)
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

        Private Function ColumnName(index As Integer) As String
            Dim name = ""
            index += 1
            While index > 0
                Dim m = (index - 1) Mod 26
                name = ChrW(65 + m) & name
                index = (index - m) \ 26
            End While
            Return name
        End Function

        ' Writes one worksheet; numbers stay numbers, dates get a date style, rows in boldRows are bold.
        Public Sub WriteSheet(fileName As String, sheetName As String, rows As List(Of Object()), boldRows As ICollection(Of Integer))
            Dim sheetData As New XElement(NsMain + "sheetData")
            For r = 0 To rows.Count - 1
                Dim rowEl As New XElement(NsMain + "row", New XAttribute("r", r + 1))
                For c = 0 To rows(r).Length - 1
                    Dim v = rows(r)(c)
                    If v Is Nothing OrElse v Is DBNull.Value Then Continue For
                    Dim bold = boldRows.Contains(r)
                    Dim cell As New XElement(NsMain + "c", New XAttribute("r", ColumnName(c) & (r + 1)))
                    If TypeOf v Is Date Then
                        cell.Add(New XAttribute("s", If(bold, 3, 2)), New XElement(NsMain + "v", CDate(v).ToOADate().ToString(Globalization.CultureInfo.InvariantCulture)))
                    ElseIf TypeOf v Is Boolean Then
                        cell.Add(New XAttribute("t", "b"), New XElement(NsMain + "v", If(CBool(v), "1", "0")))
                    ElseIf TypeOf v Is IConvertible AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Char Then
                        If bold Then cell.Add(New XAttribute("s", 1))
                        cell.Add(New XElement(NsMain + "v", Convert.ToDouble(v).ToString("R", Globalization.CultureInfo.InvariantCulture)))
                    Else
                        If bold Then cell.Add(New XAttribute("s", 1))
                        cell.Add(New XAttribute("t", "inlineStr"), New XElement(NsMain + "is", New XElement(NsMain + "t", New XAttribute(XNamespace.Xml + "space", "preserve"), v.ToString())))
                    End If
                    rowEl.Add(cell)
                Next
                sheetData.Add(rowEl)
            Next
            Dim ct As XNamespace = "http://schemas.openxmlformats.org/package/2006/content-types"
            Dim parts As New Dictionary(Of String, XDocument) From {
                {"[Content_Types].xml", New XDocument(New XElement(ct + "Types",
                    New XElement(ct + "Default", New XAttribute("Extension", "rels"), New XAttribute("ContentType", "application/vnd.openxmlformats-package.relationships+xml")),
                    New XElement(ct + "Default", New XAttribute("Extension", "xml"), New XAttribute("ContentType", "application/xml")),
                    New XElement(ct + "Override", New XAttribute("PartName", "/xl/workbook.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml")),
                    New XElement(ct + "Override", New XAttribute("PartName", "/xl/worksheets/sheet1.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml")),
                    New XElement(ct + "Override", New XAttribute("PartName", "/xl/styles.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml"))))},
                {"_rels/.rels", New XDocument(New XElement(NsPkg + "Relationships", Relationship("rId1", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument", "xl/workbook.xml")))},
                {"xl/_rels/workbook.xml.rels", New XDocument(New XElement(NsPkg + "Relationships",
                    Relationship("rId1", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet", "worksheets/sheet1.xml"),
                    Relationship("rId2", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/styles", "styles.xml")))},
                {"xl/workbook.xml", New XDocument(New XElement(NsMain + "workbook", New XAttribute(XNamespace.Xmlns + "r", NsRel.NamespaceName),
                    New XElement(NsMain + "sheets", New XElement(NsMain + "sheet", New XAttribute("name", sheetName), New XAttribute("sheetId", 1), New XAttribute(NsRel + "id", "rId1")))))},
                {"xl/styles.xml", New XDocument(New XElement(NsMain + "styleSheet",
                    New XElement(NsMain + "fonts", New XElement(NsMain + "font", New XElement(NsMain + "sz", New XAttribute("val", 11))), New XElement(NsMain + "font", New XElement(NsMain + "b"), New XElement(NsMain + "sz", New XAttribute("val", 11)))),
                    New XElement(NsMain + "fills", New XElement(NsMain + "fill", New XElement(NsMain + "patternFill", New XAttribute("patternType", "none"))), New XElement(NsMain + "fill", New XElement(NsMain + "patternFill", New XAttribute("patternType", "gray125")))),
                    New XElement(NsMain + "borders", New XElement(NsMain + "border")),
                    New XElement(NsMain + "cellXfs", CellStyle(0, 0), CellStyle(0, 1), CellStyle(14, 0), CellStyle(14, 1))))},
                {"xl/worksheets/sheet1.xml", New XDocument(New XElement(NsMain + "worksheet", sheetData))}}
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Dim zip = OpenZip(fs, True)
                Try
                    For Each p In parts
                        Using st As Stream = zip.CreateEntry(p.Key).Open()
                            p.Value.Save(st)
                        End Using
                    Next
                Finally
                    zip.Dispose()
                End Try
            End Using
        End Sub

        Private Function Relationship(id As String, type As String, target As String) As XElement
            Return New XElement(NsPkg + "Relationship", New XAttribute("Id", id), New XAttribute("Type", type), New XAttribute("Target", target))
        End Function

        Private Function CellStyle(numFmt As Integer, font As Integer) As XElement
            Return New XElement(NsMain + "xf", New XAttribute("numFmtId", numFmt), New XAttribute("fontId", font), New XAttribute("applyNumberFormat", 1), New XAttribute("applyFont", 1))
        End Function
    End Module
End Namespace
