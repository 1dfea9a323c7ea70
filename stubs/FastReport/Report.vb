' Stand-in for FastReport's Report, pages, bands and report objects (not served by any registry here).
' A report definition is this XML (sizes of pages and margins in mm, of bands and objects in pixels at 96 dpi):
'   <Report>
'     <ReportPage Name PaperWidth="210" PaperHeight="297" LeftMargin TopMargin RightMargin BottomMargin>
'       <ReportTitleBand Height> objects </ReportTitleBand>      printed once, at the top of the first page
'       <PageHeaderBand Height> ... </PageHeaderBand>            at the top of every page
'       <DataBand DataSource="Table" Height> ... </DataBand>     once per row of the registered table (once without one)
'       <ReportSummaryBand Height> ... </ReportSummaryBand>      once, after the data
'       <PageFooterBand Height> ... </PageFooterBand>            at the bottom of every page
'     </ReportPage>
'   </Report>
' Objects: <TextObject Name Left Top Width Height Text Font="Tahoma, 10pt, style=Bold" HorzAlign VertAlign TextColor
'   FillColor Border.Lines Border.Color Border.Width LineHeight Format/> and <PictureObject Name Left Top Width Height
'   Image="base64 PNG" DataColumn="Table.Column"/>. In Text, [Table.Column] is a column of the band's current row (or of
'   the table's first row), [Name] a parameter set with SetParameterValue, [Page#] and [TotalPages#] the page numbers,
'   [Date] today; Format (a .NET format string) formats a text that is one [...] alone.
' Prepared reports (Prepare, SavePrepared, LoadPrepared) are written in PreparedPages.vb's format.
Imports System.ComponentModel
Imports System.Data
Imports System.Xml.Linq

Namespace FastReport
    Public Enum HorzAlign
        Left
        Center
        Right
        ''' <summary>
        ''' Justify is drawn left-aligned by this stub's page painting, because only Center and
        ''' Right are handled there, unlike FastReport, which spreads justified lines to the full
        ''' width.
        ''' </summary>
        Justify
    End Enum

    Public Enum VertAlign
        Top
        Center
        Bottom
    End Enum

    <Flags>
    Public Enum BorderLines
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Class Border
        Public Property Lines As BorderLines = BorderLines.None
        Public Property Color As Color = Color.Black
        Public Property Width As Single = 1
    End Class

    Public Class PrintSettings
        Public Property ShowDialog As Boolean = True
    End Class

    Public MustInherit Class ReportComponentBase
        Private Shared _seq As Integer
        Public Property Name As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single

        ''' <summary>
        ''' The number comes from one counter shared by every object in the process, so names skip
        ''' numbers and do not depend on the names already in a report, unlike FastReport, which
        ''' picks a name not yet used in the report.
        ''' </summary>
        Public Sub CreateUniqueName()
            _seq += 1
            Name = Me.GetType().Name.Replace("Object", "").Replace("Band", "") & _seq
        End Sub

        Friend Overridable Sub WriteTo(x As XElement)
            x.SetAttributeValue("Name", Name)
            x.SetAttributeValue("Left", Left)
            x.SetAttributeValue("Top", Top)
            x.SetAttributeValue("Width", Width)
            x.SetAttributeValue("Height", Height)
        End Sub

        Friend Overridable Sub ReadFrom(x As XElement)
            Name = Attr(x, "Name", "")
            Left = Num(x, "Left", 0)
            Top = Num(x, "Top", 0)
            Width = Num(x, "Width", 0)
            Height = Num(x, "Height", 0)
        End Sub

        Friend Shared Function Attr(x As XElement, name As String, def As String) As String
            Dim a = x.Attribute(name)
            Return If(a Is Nothing, def, a.Value)
        End Function

        Friend Shared Function Num(x As XElement, name As String, def As Single) As Single
            Dim a = x.Attribute(name)
            Return If(a Is Nothing, def, Single.Parse(a.Value, Globalization.CultureInfo.InvariantCulture))
        End Function

        Friend Shared Function ReadObject(x As XElement) As ReportComponentBase
            Dim o As ReportComponentBase
            Select Case x.Name.LocalName
                Case "TextObject" : o = New TextObject()
                Case "PictureObject" : o = New PictureObject()
                Case Else : Return Nothing
            End Select
            o.ReadFrom(x)
            Return o
        End Function

        Friend MustOverride Function Clone() As ReportComponentBase
    End Class

    Public Class TextObject
        Inherits ReportComponentBase
        Private Shared ReadOnly FontText As New FontConverter()
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Arial", 10)
        Public Property HorzAlign As HorzAlign = HorzAlign.Left
        Public Property VertAlign As VertAlign = VertAlign.Top
        Public Property TextColor As Color = Color.Black
        Public Property FillColor As Color = Color.Transparent
        Public Property LineHeight As Single
        ''' <summary>
        ''' A .NET format string here, applied by Prepare only to a text that is one bracketed name
        ''' alone, unlike FastReport's TextObject.Format, which is a format object such as a number
        ''' or date format.
        ''' </summary>
        Public Property Format As String = ""
        Public ReadOnly Property Border As New Border()

        Friend Overrides Sub WriteTo(x As XElement)
            MyBase.WriteTo(x)
            x.SetAttributeValue("Text", Text)
            x.SetAttributeValue("Font", FontText.ConvertToInvariantString(Font))
            x.SetAttributeValue("HorzAlign", HorzAlign)
            x.SetAttributeValue("VertAlign", VertAlign)
            x.SetAttributeValue("TextColor", ColorTranslator.ToHtml(TextColor))
            If FillColor.A > 0 Then x.SetAttributeValue("FillColor", ColorTranslator.ToHtml(FillColor))
            If Border.Lines <> BorderLines.None Then
                x.SetAttributeValue("Border.Lines", Border.Lines)
                x.SetAttributeValue("Border.Color", ColorTranslator.ToHtml(Border.Color))
                x.SetAttributeValue("Border.Width", Border.Width)
            End If
            If LineHeight <> 0 Then x.SetAttributeValue("LineHeight", LineHeight)
            If Format <> "" Then x.SetAttributeValue("Format", Format)
        End Sub

        Friend Overrides Sub ReadFrom(x As XElement)
            MyBase.ReadFrom(x)
            Text = Attr(x, "Text", "")
            If x.Attribute("Font") IsNot Nothing Then Font = CType(FontText.ConvertFromInvariantString(x.Attribute("Font").Value), Font)
            HorzAlign = CType([Enum].Parse(GetType(HorzAlign), Attr(x, "HorzAlign", "Left")), HorzAlign)
            VertAlign = CType([Enum].Parse(GetType(VertAlign), Attr(x, "VertAlign", "Top")), VertAlign)
            TextColor = ColorTranslator.FromHtml(Attr(x, "TextColor", "Black"))
            FillColor = If(x.Attribute("FillColor") Is Nothing, Color.Transparent, ColorTranslator.FromHtml(x.Attribute("FillColor").Value))
            Border.Lines = CType([Enum].Parse(GetType(BorderLines), Attr(x, "Border.Lines", "None")), BorderLines)
            Border.Color = ColorTranslator.FromHtml(Attr(x, "Border.Color", "Black"))
            Border.Width = Num(x, "Border.Width", 1)
            LineHeight = Num(x, "LineHeight", 0)
            Format = Attr(x, "Format", "")
        End Sub

        Friend Overrides Function Clone() As ReportComponentBase
            Dim x As New XElement("TextObject")
            WriteTo(x)
            Return ReadObject(x)
        End Function
    End Class

    Public Class PictureObject
        Inherits ReportComponentBase
        Public Property Image As Image
        Public Property DataColumn As String = ""

        Friend Overrides Sub WriteTo(x As XElement)
            MyBase.WriteTo(x)
            If DataColumn <> "" Then x.SetAttributeValue("DataColumn", DataColumn)
            If Image IsNot Nothing Then
                Using ms As New IO.MemoryStream()
                    Image.Save(ms, Imaging.ImageFormat.Png)
                    x.SetAttributeValue("Image", Convert.ToBase64String(ms.ToArray()))
                End Using
            End If
        End Sub

        Friend Overrides Sub ReadFrom(x As XElement)
            MyBase.ReadFrom(x)
            DataColumn = Attr(x, "DataColumn", "")
            Dim img = Attr(x, "Image", "")
            Image = If(img = "", Nothing, ImageFromBytes(Convert.FromBase64String(img)))
        End Sub

        Friend Shared Function ImageFromBytes(b As Byte()) As Image
            If b Is Nothing OrElse b.Length = 0 Then Return Nothing
            Using ms As New IO.MemoryStream(b)
                Return New Bitmap(Image.FromStream(ms))
            End Using
        End Function

        Friend Overrides Function Clone() As ReportComponentBase
            Return New PictureObject With {.Name = Name, .Left = Left, .Top = Top, .Width = Width, .Height = Height, .Image = Image, .DataColumn = DataColumn}
        End Function
    End Class

    Public Class BandBase
        Inherits ReportComponentBase
        Public ReadOnly Property Objects As New List(Of ReportComponentBase)

        Friend Overrides Sub WriteTo(x As XElement)
            x.SetAttributeValue("Name", Name)
            x.SetAttributeValue("Height", Height)
            For Each o In Objects
                Dim c As New XElement(o.GetType().Name)
                o.WriteTo(c)
                x.Add(c)
            Next
        End Sub

        Friend Overrides Sub ReadFrom(x As XElement)
            MyBase.ReadFrom(x)
            For Each c In x.Elements()
                Dim o = ReadObject(c)
                If o IsNot Nothing Then Objects.Add(o)
            Next
        End Sub

        Friend Overrides Function Clone() As ReportComponentBase
            Throw New NotSupportedException()
        End Function
    End Class

    Public Class ReportTitleBand
        Inherits BandBase
    End Class

    Public Class PageHeaderBand
        Inherits BandBase
    End Class

    Public Class DataBand
        Inherits BandBase
        Public Property DataSource As String = ""

        Friend Overrides Sub WriteTo(x As XElement)
            MyBase.WriteTo(x)
            If DataSource <> "" Then x.SetAttributeValue("DataSource", DataSource)
        End Sub

        Friend Overrides Sub ReadFrom(x As XElement)
            MyBase.ReadFrom(x)
            DataSource = Attr(x, "DataSource", "")
        End Sub
    End Class

    Public Class ReportSummaryBand
        Inherits BandBase
    End Class

    Public Class PageFooterBand
        Inherits BandBase
    End Class

    Public Class ReportPage
        Inherits ReportComponentBase
        Public Property PaperWidth As Single = 210
        Public Property PaperHeight As Single = 297
        Public Property LeftMargin As Single = 10
        Public Property TopMargin As Single = 10
        Public Property RightMargin As Single = 10
        Public Property BottomMargin As Single = 10
        Public Property ReportTitle As ReportTitleBand
        Public Property PageHeader As PageHeaderBand
        Public ReadOnly Property Bands As New List(Of DataBand)
        Public Property ReportSummary As ReportSummaryBand
        Public Property PageFooter As PageFooterBand

        Friend Overrides Sub WriteTo(x As XElement)
            x.SetAttributeValue("Name", Name)
            For Each p In {"PaperWidth", "PaperHeight", "LeftMargin", "TopMargin", "RightMargin", "BottomMargin"}
                x.SetAttributeValue(p, CallByName(Me, p, CallType.Get))
            Next
            For Each b As BandBase In {ReportTitle, PageHeader}.Concat(Bands).Concat({ReportSummary, PageFooter})
                If b Is Nothing Then Continue For
                Dim c As New XElement(b.GetType().Name)
                b.WriteTo(c)
                x.Add(c)
            Next
        End Sub

        Friend Overrides Sub ReadFrom(x As XElement)
            Name = Attr(x, "Name", "")
            PaperWidth = Num(x, "PaperWidth", 210)
            PaperHeight = Num(x, "PaperHeight", 297)
            LeftMargin = Num(x, "LeftMargin", 10)
            TopMargin = Num(x, "TopMargin", 10)
            RightMargin = Num(x, "RightMargin", 10)
            BottomMargin = Num(x, "BottomMargin", 10)
            For Each c In x.Elements()
                Dim b As BandBase
                Select Case c.Name.LocalName
                    Case "ReportTitleBand" : ReportTitle = New ReportTitleBand() : b = ReportTitle
                    Case "PageHeaderBand" : PageHeader = New PageHeaderBand() : b = PageHeader
                    Case "DataBand" : b = New DataBand() : Bands.Add(CType(b, DataBand))
                    Case "ReportSummaryBand" : ReportSummary = New ReportSummaryBand() : b = ReportSummary
                    Case "PageFooterBand" : PageFooter = New PageFooterBand() : b = PageFooter
                    Case Else : Continue For
                End Select
                b.ReadFrom(c)
            Next
        End Sub

        Friend Overrides Function Clone() As ReportComponentBase
            Throw New NotSupportedException()
        End Function
    End Class

    Public Class Report
        Inherits Component
        Private ReadOnly _data As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Prepared As New List(Of PreparedPage)

        Public ReadOnly Property Pages As New List(Of ReportPage)
        Public Property FileName As String = ""
        Public Property Preview As FastReport.Preview.PreviewControl
        Public ReadOnly Property PrintSettings As New PrintSettings()

#Region " Definition "
        Public Sub Load(stream As IO.Stream)
            Pages.Clear()
            For Each p In XDocument.Load(stream).Root.Elements("ReportPage")
                Dim page As New ReportPage()
                page.ReadFrom(p)
                Pages.Add(page)
            Next
        End Sub

        Public Sub Load(fileName As String)
            Using fs = IO.File.OpenRead(fileName)
                Load(fs)
            End Using
            Me.FileName = fileName
        End Sub

        Public Sub Save(stream As IO.Stream)
            Dim root As New XElement("Report")
            For Each p In Pages
                Dim x As New XElement("ReportPage")
                p.WriteTo(x)
                root.Add(x)
            Next
            Call New XDocument(root).Save(stream)
        End Sub

        Public Sub Design()
            Using f As New FastReport.Design.DesignerForm(Me)
                f.ShowDialog()
            End Using
        End Sub
#End Region

#Region " Data and preparing "
        Public Sub RegisterData(data As DataTable, name As String)
            _data(name) = data
        End Sub

        Public Sub RegisterData(data As DataSet)
            For Each t As DataTable In data.Tables
                _data(t.TableName) = t
            Next
        End Sub

        Public Sub SetParameterValue(name As String, value As Object)
            _params(name) = value
        End Sub

        ''' <summary>
        ''' Bracketed names are only looked up as parameters, registered table columns, Page#,
        ''' TotalPages# and Date, never evaluated as expressions, and no report script runs, unlike
        ''' FastReport.
        ''' </summary>
        Public Function Prepare() As Boolean
            Prepared = New List(Of PreparedPage)
            For Each p In Pages
                Dim filler As New PageFiller(Me, p)
                filler.Run()
            Next
            For Each pp In Prepared
                For Each t In pp.Objects.OfType(Of TextObject)()
                    t.Text = t.Text.Replace("[TotalPages#]", Prepared.Count.ToString())
                Next
            Next
            Return Prepared.Count > 0
        End Function

        ' Lays one definition page out over as many prepared pages as its data needs.
        Private Class PageFiller
            Private ReadOnly _r As Report
            Private ReadOnly _p As ReportPage
            Private _page As PreparedPage
            Private _y, _bottom As Single

            Public Sub New(r As Report, p As ReportPage)
                _r = r
                _p = p
            End Sub

            Public Sub Run()
                NewPage(False)
                Emit(_p.ReportTitle, Nothing)
                Emit(_p.PageHeader, Nothing)
                For Each b In _p.Bands
                    Dim t As DataTable = Nothing
                    If b.DataSource <> "" AndAlso _r._data.TryGetValue(b.DataSource, t) Then
                        For Each row As DataRow In t.Rows
                            Emit(b, row)
                        Next
                    ElseIf b.DataSource = "" Then
                        Emit(b, Nothing)
                    End If
                Next
                Emit(_p.ReportSummary, Nothing)
                EndPage()
            End Sub

            Private Sub NewPage(withHeader As Boolean)
                _page = New PreparedPage With {.PaperWidth = _p.PaperWidth, .PaperHeight = _p.PaperHeight}
                _r.Prepared.Add(_page)
                _y = _p.TopMargin * Utils.Units.Millimeters
                _bottom = (_p.PaperHeight - _p.BottomMargin) * Utils.Units.Millimeters - If(_p.PageFooter Is Nothing, 0, _p.PageFooter.Height)
                If withHeader Then Emit(_p.PageHeader, Nothing)
            End Sub

            Private Sub EndPage()
                If _p.PageFooter Is Nothing Then Return
                _y = _bottom
                Place(_p.PageFooter, Nothing)
            End Sub

            Private Sub Emit(b As BandBase, row As DataRow)
                If b Is Nothing Then Return
                If _y + b.Height > _bottom AndAlso _y > _p.TopMargin * Utils.Units.Millimeters + If(_p.PageHeader Is Nothing, 0, _p.PageHeader.Height) Then
                    EndPage()
                    NewPage(True)
                End If
                Place(b, row)
                _y += b.Height
            End Sub

            Private Sub Place(b As BandBase, row As DataRow)
                Dim x0 = _p.LeftMargin * Utils.Units.Millimeters
                For Each o In b.Objects
                    Dim c = o.Clone()
                    c.Left += x0
                    c.Top += _y
                    If TypeOf c Is TextObject Then
                        Dim t = CType(c, TextObject)
                        t.Text = Expand(t.Text, t.Format, row)
                    ElseIf TypeOf c Is PictureObject AndAlso CType(c, PictureObject).DataColumn <> "" Then
                        Dim v = Lookup(CType(c, PictureObject).DataColumn, row)
                        If TypeOf v Is Byte() Then CType(c, PictureObject).Image = PictureObject.ImageFromBytes(CType(v, Byte()))
                    End If
                    _page.Objects.Add(c)
                Next
            End Sub

            Private Function Expand(s As String, fmt As String, row As DataRow) As String
                Return System.Text.RegularExpressions.Regex.Replace(s, "\[([^\[\]]+)\]",
                    Function(m)
                        Dim v = Lookup(m.Groups(1).Value, row)
                        If v Is Nothing Then Return m.Value
                        If fmt <> "" AndAlso m.Value = s AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(fmt, Nothing)
                        Return v.ToString()
                    End Function)
            End Function

            ' The value of a name in brackets; Nothing when the name is unknown (the text is then left as it is).
            Private Function Lookup(name As String, row As DataRow) As Object
                Select Case name
                    Case "Page#" : Return _r.Prepared.Count
                    ' Gives today as a short date string in this stub, whereas FastReport's Date
                    ' system variable is a DateTime value.
                    Case "Date" : Return Now.ToShortDateString()
                End Select
                Dim pv As Object = Nothing
                If _r._params.TryGetValue(name, pv) Then Return If(pv, "")
                Dim dot = name.LastIndexOf("."c)
                If dot < 0 Then Return Nothing
                Dim t As DataTable = Nothing
                If Not _r._data.TryGetValue(name.Substring(0, dot), t) Then Return Nothing
                Dim col = name.Substring(dot + 1)
                If Not t.Columns.Contains(col) Then Return Nothing
                Dim r = If(row IsNot Nothing AndAlso row.Table Is t, row, If(t.Rows.Count > 0, t.Rows(0), Nothing))
                If r Is Nothing OrElse IsDBNull(r(col)) Then Return ""
                Return r(col)
            End Function
        End Class
#End Region

#Region " Prepared pages "
        Public Sub SavePrepared(stream As IO.Stream)
            PreparedPage.Write(Prepared, stream)
        End Sub

        Public Sub SavePrepared(fileName As String)
            Using fs = IO.File.Create(fileName)
                SavePrepared(fs)
            End Using
        End Sub

        Public Sub LoadPrepared(stream As IO.Stream)
            Prepared = PreparedPage.Read(stream)
        End Sub

        Public Sub LoadPrepared(fileName As String)
            Using fs = IO.File.OpenRead(fileName)
                LoadPrepared(fs)
            End Using
        End Sub

        Public Sub Show()
            Show(True)
        End Sub

        Public Sub Show(modal As Boolean)
            Prepare()
            ShowPrepared(modal)
        End Sub

        Public Sub ShowPrepared()
            ShowPrepared(True)
        End Sub

        Public Sub ShowPrepared(modal As Boolean)
            If Preview IsNot Nothing Then
                Preview.SetReport(Me)
                Return
            End If
            Dim f As New FastReport.Preview.PreviewForm(Me)
            If modal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        End Sub

        Public Sub Print()
            Prepare()
            PrintPrepared()
        End Sub

        Public Sub PrintPrepared()
            PreparedPage.Print(Prepared, FileName, PrintSettings.ShowDialog)
        End Sub

        ''' <summary>
        ''' The export object is ignored and PDF is always written, unlike FastReport, where the
        ''' export object and its settings decide the output.
        ''' </summary>
        Public Sub Export(exp As FastReport.Export.Pdf.PDFExport, stream As IO.Stream)
            PreparedPage.WritePdf(Prepared, stream)
        End Sub

        Public Sub Export(exp As FastReport.Export.Pdf.PDFExport, fileName As String)
            Using fs = IO.File.Create(fileName)
                Export(exp, fs)
            End Using
        End Sub
#End Region
    End Class
End Namespace

Namespace FastReport.Utils
    Public NotInheritable Class Units
        Public Const Millimeters As Single = 3.78F
        Public Const Centimeters As Single = 37.8F
    End Class

    Public Enum UIStyle
        VisualStudio2005
        Office2003
        Office2007Blue
        Office2007Silver
        Office2007Black
        VistaGlass
        VisualStudio2010
        Office2010Blue
        Office2010Silver
        Office2010Black
        Office2013
    End Enum
End Namespace

Namespace FastReport.Export.Pdf
    ''' <summary>
    ''' Has no properties in this stub, unlike FastReport's PDFExport, which carries settings for
    ''' the PDF it writes.
    ''' </summary>
    Public Class PDFExport
    End Class
End Namespace
