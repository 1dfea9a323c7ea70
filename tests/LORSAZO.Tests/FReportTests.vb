Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' Reports the server prepares from stored records: the FA items' barcode labels (preview, e-mail as PDF, the server's
''' PDF), a definition saved from the designer, and a report the server does not have.
''' </summary>
<Collection("Server")>
Public Class FReportTests

    ''' <summary>
    ''' xUnit creates a new instance for every test, so each test begins with
    ''' Session.BeginBehindLicence.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    Private Shared Function SaveItem(Name As String, BarcodeNo As String) As Integer
        Using s As New WCFServiceProvider
            Return CInt(s.channel.FAItemSave(New FAItem With {.ItemId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                .ItemName = Name, .BarcodeNo = BarcodeNo, .PurchaseDate = Today}, PublicMdl.CurrentUser.UserId))
        End Using
    End Function

    Private Shared Function PdfPages(pdf As Byte()) As Integer
        ' The file must start with the "%PDF" header.
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(pdf, 0, 4))
        ' Code page 28591 decodes one character per byte, so the binary PDF can be searched as
        ' text. The lookahead counts "/Type /Page" objects but not "/Pages" or longer words.
        Return Regex.Matches(Text.Encoding.GetEncoding(28591).GetString(pdf), "/Type\s*/Page(?![s\w])").Count
    End Function

    <Fact>
    Public Sub FAItemBarcode_PreviewShowsTheItemsLabelAndMailsItAsPdf()
        Dim id = SaveItem("Label printer", "LBL-7731")
        ' A fixed path in the temp folder is deleted first, so the page count reads the PDF that
        ' this run's e-mail step writes there.
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "rpt.pdf")
        File.Delete(pdf)
        Using w As New DialogWatcher
            ' As the FA register report opens an item.
            Dim item As New FAItemFrm With {._RecordId = id}
            item.Show()
            item.btnBarcodePrint.PerformClick()
            Dim viewer = Application.OpenForms.OfType(Of ReportViewerFrm)().Single()
            Assert.Equal(1, viewer.PreviewControl1.PageCount)
            Using ms As New MemoryStream
                ' The prepared report is saved to memory and searched as UTF-8 text for the item's
                ' name, barcode and company name.
                viewer.rpt.SavePrepared(ms)
                Dim page = Text.Encoding.UTF8.GetString(ms.ToArray())
                For Each s In {"Label printer", "LBL-7731", PublicMdl.CurrentUser.CurrentCompany.CompanyName}
                    Assert.Contains(s, page)
                Next
            End Using

            viewer.btnSendByEmail.PerformClick()
            ' The mail form is found by its title, which is the report title with ".pdf" added.
            Dim mail = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = viewer.ReportTitle & ".pdf")
            Assert.Equal(1, PdfPages(File.ReadAllBytes(pdf)))
            mail.Close()
            viewer.Close()
            item.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FAItemBarcode_ServerPdfHasALabelPagePerChosenItem()
        Dim ids = {SaveItem("Desk", "D-1"), SaveItem("Chair", "C-2")}
        ' The item ids are passed as one comma-joined parameter, and the PDF must have one page
        ' for each item.
        Dim pdf = FReport.GetReportPDFBytes("fnFAItemBarcodeRpt", "", New List(Of ReportParameter) From {
            New ReportParameter With {.ParameterName = "ItemIds", .ParameterValue = String.Join(",", ids)}})
        Assert.Equal(2, PdfPages(pdf))
    End Sub

    <Fact>
    Public Sub Designer_SavedDefinitionIsWhatDesignAndPrintingGetBack()
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The designer's first control holds the definition
                                                          ' TextBox and the ToolStrip with its Save button.
                                                          Dim txt = f.Controls(0).Controls.OfType(Of TextBox)().Single()
                                                          txt.Text = txt.Text.Replace("Text=""[CompanyName]""", "Text=""Property of [CompanyName]""")
                                                          f.Controls(0).Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Save").PerformClick()
                                                          f.Close()
                                                      End Sub}
            FReport.Designer("fnFAItemBarcodeRpt", "")
        End Using
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ReportDesignerFrm)
                                                          Assert.Contains("Property of [CompanyName]", frm.txtDefinition.Text)
                                                          frm.btnSave.PerformClick()
                                                      End Sub}
            ' Design must return a report. Its ReportDesignerFrm must show the text saved by the
            ' designer above.
            Assert.NotNull(FReport.Design("Labels", "fnFAItemBarcodeRpt", ""))
        End Using
        Dim id = SaveItem("Printer", "P-3")
        Dim prepared = FReport.GetReportBytes("fnFAItemBarcodeRpt", "", New List(Of ReportParameter) From {
            New ReportParameter With {.ParameterName = "ItemIds", .ParameterValue = CStr(id)}})
        ' Printing with the saved definition fills in [CompanyName] after the new words.
        Assert.Contains("Property of " & PublicMdl.CurrentUser.CurrentCompany.CompanyName, Text.Encoding.UTF8.GetString(prepared))
    End Sub

    <Fact>
    Public Sub UnknownReport_IsReportedToTheUserNotThrown()
        Using w As New DialogWatcher
            ' The unknown report must be named in the watcher's error, not thrown out of Show.
            FReport.Show("", "fnNoSuchRpt", Nothing)
            Assert.Contains("fnNoSuchRpt", w.Errors.Single())
            w.Errors.Clear()
        End Using
        ' No viewer may be left open after the error.
        Assert.Empty(Application.OpenForms.OfType(Of ReportViewerFrm)())
    End Sub

End Class
