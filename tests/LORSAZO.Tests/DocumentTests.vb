Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.DMS

''' <summary>
''' Common setup and documents: document numbering, documents and their files, bulk upload and download, the
''' documents of a company licence and the SVG picker, from the main window's drawer.
''' </summary>
<Collection("Server")>
Public Class DocumentTests

    ''' <summary>
    ''' xUnit creates a new instance for every test, so each test begins with
    ''' Session.BeginBehindLicence; the ServerFixture comes in through the "Server" collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Takes the first 8 of the 32 hex digits of a new GUID in "N" format, which has no hyphens.
    ''' Names built from it differ between runs, so filters by name or number match only the rows
    ''' this run created.
    ''' </summary>
    Private Shared Function Tag() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A new empty folder holding the named files, each with its name as its text.</summary>
    Private Shared Function FolderWith(ParamArray Names() As String) As String
        ' Each call gets its own tagged folder under the temp path, so tests never share or
        ' overwrite each other's files.
        Dim dir = Path.Combine(Path.GetTempPath(), "lorsazo-" & Tag())
        Directory.CreateDirectory(dir)
        ' With no names the folder stays empty, which the download test uses as a target that must
        ' start with nothing in it.
        For Each n In Names
            ' Each file's content is its own name, so its bytes are known and can be compared with
            ' the BLOB the server stores.
            File.WriteAllText(Path.Combine(dir, n), n)
        Next
        Return dir
    End Function

    ''' <summary>The document store setting that the bulk upload and download read (seed data of another issue).</summary>
    Private Shared Sub EnsureDMSId()
        Using s As New WCFReference.WCFServiceProvider
            ' Returns early when the company already has a DMSId value, so repeated runs and
            ' repeated calls never save the setting twice.
            If s.channel.ConfigValue("DMSId", PublicMdl.CurrentUser.CurrentCompany.CompanyId) <> "" Then Return
            s.channel.ConfigSave(New System.ComponentModel.BindingList(Of Config) From {New Config With {.ConfigTypeId = 4, .ConfigTypeName = "DMSId", .ConfigValue = "-1", .ModuleId = 9}}, PublicMdl.CurrentUser.UserId)
        End Using
    End Sub

    Private Shared Function NewDocType(Name As String, RefName As String) As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' TypeId -1 marks a new record. The caller treats the returned integer as the new
            ' type's id. RefName ties the type to the kind of record its documents belong to.
            Return s.channel.DocTypeSave(New DocType With {.TypeId = -1, .TypeName = Name, .RefName = RefName}, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    <Fact>
    Public Sub DocNumJob_SavedTwiceIsOneNumberingAndReopensWithItsFormat()
        ' The prefix is unique per run, so the list filter below finds only this numbering.
        Dim prefix As String = "T" & Tag() & "-"
        Dim frm = CType(OpenFromDrawer("DocNumFrm"), DocNumFrm)
        frm.txtDocNumCode.Text = "PO"
        frm.txtPrefix.Text = prefix
        frm.txtDigits.EditValue = 4
        frm.txtNextNumber.EditValue = 7
        frm.txtSuffix.Text = "/26"
        ' The preview is the prefix, then NextNumber padded with zeros to Digits, then the suffix.
        ' Here 7 with 4 digits gives "0007", so the text is prefix & "0007/26".
        Assert.Equal(prefix & "0007/26", frm.txtPreview.Text)
        Using w As New DialogWatcher
            ' Both saves go through the same open form. The second, with NextNumber 8, must update
            ' the record the first save made, which the Assert.Single below checks.
            frm.DetailsBarCtl1.btnSave.PerformClick()
            frm.txtNextNumber.EditValue = 8
            frm.DetailsBarCtl1.btnSave.PerformClick()
        End Using
        frm.Close()

        Dim lstFrm = CType(OpenFromDrawer("DocNumListFrm"), DocNumListFrm)
        ' The grid's source is read directly and narrowed to this run's prefix.
        Dim rows = CType(lstFrm.grdList.DataSource, IEnumerable(Of DocNum)).Where(Function(d) d.Prefix = prefix).ToList()
        lstFrm.Close()
        Assert.Single(rows)
        ' The stored values must be those of the second save, not the first.
        Assert.Equal(8, rows(0).NextNumber)
        Assert.Equal(4, rows(0).Digits)
        Assert.Equal(prefix & "0008/26", rows(0).Preview)

        ' Setting _RecordId before Show makes the form load the stored record. Its preview must
        ' then be rebuilt from the stored values: 8 padded to 4 digits gives "0008".
        Dim again As New DocNumFrm With {._RecordId = rows(0).DocNumId}
        again.Show()
        Assert.Equal(prefix & "0008/26", again.txtPreview.Text)
        Assert.Equal("PO", again.txtDocNumCode.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub DocumentJob_SavedWithItsFileAndReopened_ASecondSaveKeepsTheFile()
        Dim docNo As String = "D" & Tag()
        ' The file is named after the document number, so both its name and its text are
        ' docNo.txt.
        Dim dir = FolderWith(docNo & ".txt")
        Dim lst As ListCtl = CType(OpenFromDrawer("Document"), ListFrm).ListCtl1
        ' Choose is the path given to the file dialog, and Handler drives the DocumentFrm that New
        ' opens. The file editor button whose EditorButton Tag equals 1 is clicked to pick the
        ' file.
        Using w As New DialogWatcher With {.Choose = Path.Combine(dir, docNo & ".txt"), .Handler = Sub(f)
                                                                                                     Dim frm = CType(f, DocumentFrm)
                                                                                                     frm.txtFileName.Controls.OfType(Of Button).First(Function(b) CType(b.Tag, EditorButton).Tag.Equals(1)).PerformClick()
                                                                                                     frm.txtDocNo.Text = docNo
                                                                                                     frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                                                                 End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' FocusRow's result is used as a row handle, and a negative value means no row with that
        ' DocNo was found.
        Dim h As Integer = Ui.FocusRow(lst.grdView, "DocNo", docNo)
        Assert.True(h >= 0)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "DocId"))

        ' The second open must show the stored name and file name. Only the note changes, and no
        ' new file is chosen.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, DocumentFrm)
                                                          Assert.Equal(docNo, frm.txtDocName.Text)
                                                          Assert.Equal(docNo & ".txt", frm.txtFileName.Text)
                                                          frm.txtNote.Text = "renewed"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ' The edit form is opened by double-clicking the row with this DocId.
            Ui.DoubleClickRow(lst.grdView, "DocId", id)
        End Using
        ' Counts the grid rows with this DocNo after the second save. Exactly one means the save
        ' updated the document rather than adding a copy.
        Dim count As Integer = Enumerable.Range(0, lst.grdView.DataRowCount).Count(Function(r) Object.Equals(lst.grdView.GetRowCellValue(r, "DocNo"), docNo))
        lst.ParentForm.Close()
        Assert.Equal(1, count)
        Using s As New WCFReference.WCFServiceProvider
            Dim d = s.channel.DocumentRow(id)
            Assert.Equal("renewed", d.Note)
            ' The stored BLOB must still equal the original file's bytes after a save that did not
            ' pick the file again.
            Assert.Equal(File.ReadAllBytes(Path.Combine(dir, docNo & ".txt")), d.DocBLOB)
        End Using
    End Sub

    <Fact>
    Public Sub BulkUpload_TwoFilesForTwoEmployees()
        ' The bulk upload reads the DMSId setting, so it must exist first.
        EnsureDMSId()
        Dim t As String = Tag()
        Dim emp As New List(Of Integer)
        Using s As New WCFReference.WCFServiceProvider
            ' The employee numbers "A" & t and "B" & t match the two file names below. Each file
            ' is thus named after exactly one employee's EmployeeNo.
            For Each no In {"A" & t, "B" & t}
                emp.Add(s.channel.EmployeeSave(New Model.HR.Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .FirstName = no, .EmployeeNo = no}, PublicMdl.CurrentUser.UserId))
            Next
        End Using
        ' RefName "hrEmployee" makes the type one for employee documents, which the bulk upload
        ' and the bulk download both filter on.
        Dim typeId = NewDocType("Passport copy " & t, "hrEmployee")
        Dim dir = FolderWith("A" & t & ".txt", "B" & t & ".txt")

        Dim frm = CType(OpenFromDrawer("DocumentUploadBulkFrm"), DocumentUploadBulkFrm)
        ' The watcher answers the folder dialog with dir. Validate must enable Save before it is
        ' clicked.
        Using w As New DialogWatcher With {.Choose = dir}
            frm.ddlDocType.EditValue = typeId
            frm.btnSelectFolder.PerformClick()
            frm.btnValidate.PerformClick()
            Assert.True(frm.btnSave.Enabled)
            frm.btnSave.PerformClick()
        End Using
        frm.Close()

        Using s As New WCFReference.WCFServiceProvider
            ' The employee ids are passed as one comma-joined string, such as "41,42".
            Dim docs = s.channel.DocumentListBulkDownload(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, "hrEmployee", String.Join(",", emp), typeId)
            ' Ordering by RefId lines up with emp only if the second employee got the larger id,
            ' as the test expects. File A must then belong to the first employee and file B to the
            ' second.
            Assert.Equal({"A" & t & ".txt", "B" & t & ".txt"}, docs.OrderBy(Function(d) d.RefId).Select(Function(d) d.FileName))
            Assert.Equal(emp, docs.OrderBy(Function(d) d.RefId).Select(Function(d) d.RefId))
        End Using
    End Sub

    <Fact>
    Public Sub DocumentsDownload_RefusedWithoutTheDMSLicence_WritesEachFileOnceLicensed()
        EnsureDMSId()
        Dim t As String = Tag()
        ' The type has an empty RefName, so the documents are not tied to any record type of their
        ' own.
        Dim typeId = NewDocType("Invoice scan " & t, "")
        Using s As New WCFReference.WCFServiceProvider
            ' Saves two documents of the new type in one call, each with a three-byte BLOB and a
            ' file name that carries the run's tag.
            s.channel.DocumentSaveList({"a", "b"}.Select(Function(n) New Document With {.DocId = -1, .DocTypeId = typeId, .DocName = n, .FileName = n & t & ".txt", .DocBLOB = {1, 2, 3}}).ToList(),
                                       "", -1, PublicMdl.CurrentUser.CurrentCompany.CompanyId, "coScan", 1, "", Nothing, PublicMdl.CurrentUser.UserId)
        End Using
        Dim outDir = FolderWith()
        ' The current licence is kept so the Finally block can restore it. Otherwise later tests
        ' in the collection would see the "dm" module added below.
        Dim licence = PublicMdl.LORSAZOLicense
        Dim frm = CType(OpenFromDrawer("DocumentsDownloadFrm"), DocumentsDownloadFrm)
        Try
            frm.ddlDocType.EditValue = typeId
            ' The form counts the documents of the chosen type as soon as the type is set.
            Assert.Equal("2 document found.", frm.txtDocumentsCount.Text)
            Using s As New WCFReference.WCFServiceProvider
                ' The licence fetched from the server replaces the current one. The test expects
                ' it to lack the module, so the first download must be refused.
                PublicMdl.LORSAZOLicense = s.channel.GetLORSAZOLicenseInfo()
            End Using
            Using w As New DialogWatcher With {.Choose = outDir}
                frm.btnDownload.PerformClick()
            End Using
            ' A refused download writes nothing and leaves the form open.
            Assert.Empty(Directory.GetFiles(outDir))
            Assert.False(frm.IsDisposed)

            ' Adding "dm" to the in-memory modules list is enough for the second click to be
            ' licensed.
            PublicMdl.LORSAZOLicense.ModulesList.Add("dm")
            Using w As New DialogWatcher With {.Choose = outDir}
                frm.btnDownload.PerformClick()
            End Using
            ' The names are sorted before comparing, and the list must have exactly two entries,
            ' so each file is written once.
            Assert.Equal({"a" & t & ".txt", "b" & t & ".txt"}, Directory.GetFiles(outDir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Finally
            PublicMdl.LORSAZOLicense = licence
            If Not frm.IsDisposed Then frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Gives a document in the DocumentFrm that a Documents tab's Add opens: the file the watcher chooses, a type, a number
    ''' and an expiry date in 90 days, with no issue date; then saves and closes it.
    ''' </summary>
    Private Shared Sub GiveDocument(frm As DocumentFrm, TypeId As Integer, DocNo As String)
        ' The same file editor button tagged 1 is clicked, and the watcher's Choose supplies the
        ' file.
        frm.txtFileName.Controls.OfType(Of Button).First(Function(b) CType(b.Tag, EditorButton).Tag.Equals(1)).PerformClick()
        frm.ddlDocType.EditValue = TypeId
        frm.txtDocNo.Text = DocNo
        ' The expiry is set and the issue date is left empty. The company licence test checks both
        ' on the stored document.
        frm.dtpExpiryDate.EditValue = Today.AddDays(90)
        frm.DetailsBarCtl1.btnSaveClose.PerformClick()
    End Sub

    <Fact>
    Public Sub CompanyLicenseDocuments_AreStoredUnderTheCompanyAndShownOnReopening()
        Dim companyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Using s As New WCFReference.WCFServiceProvider
            s.channel.CompanyLicenseSave(New Model.HR.CompanyLicense With {.LicenseId = -1, .CompanyId = companyId, .LicenseNo = "L" & Tag()}, PublicMdl.CurrentUser.UserId)
        End Using
        ' The new type is tied to company licences. ClearCache follows so cached lookups cannot
        ' leave the new type out of the document form's type list.
        Dim typeId = NewDocType("Chamber certificate " & Tag(), "hrCompanyLicense")
        Lookups.ClearCache()
        Dim licNo As String = "L" & Tag()
        Dim dir = FolderWith("chamber.txt")
        ' The initial -1 makes the assertion fail if the handler never reached the count.
        Dim pending As Integer = -1
        Dim lst As ListCtl = CType(OpenFromDrawer("CompanyLicense"), ListFrm).ListCtl1
        ' One handler serves both forms. In the single-line If, both GiveDocument and Return
        ' belong to the Then part, so only a DocumentFrm returns early. Any other form is the new
        ' CompanyLicenseFrm.
        Using w As New DialogWatcher With {.Choose = Path.Combine(dir, "chamber.txt"), .Handler = Sub(f)
                                                                                                      If TypeOf f Is DocumentFrm Then GiveDocument(CType(f, DocumentFrm), typeId, "CH-" & licNo) : Return
                                                                                                      Dim frm = CType(f, CompanyLicenseFrm)
                                                                                                      frm.txtLicenseNo.Text = licNo
                                                                                                      frm.XtraTabControl1.SelectedTabPage = frm.tabDocuments
                                                                                                      frm.DocumentsCtrl1.btnAdd.PerformClick()
                                                                                                      ' Read before Save: the document added to the
                                                                                                      ' unsaved licence must already show as one grid row.
                                                                                                      pending = frm.DocumentsCtrl1.grdvDocs.DataRowCount
                                                                                                      frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                                                                  End Sub}
            lst.btnNew.PerformClick()
        End Using
        Assert.Equal(1, pending)
        Dim h As Integer = Ui.FocusRow(lst.grdView, "LicenseNo", licNo)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "LicenseId"))
        ' The licence id must differ from the company id, so the next check can tell RefId and
        ' CompanyId apart.
        Assert.NotEqual(companyId, id)
        Using s As New WCFReference.WCFServiceProvider
            ' The type is unique to this run, so Single finds just the one document.
            Dim doc = s.channel.DocumentListBulkDownload(-1, PublicMdl.CurrentUser.UserId, "", "", typeId).Single()
            ' Five fields are compared at once as strings. The document must reference the new
            ' licence by RefId and still carry the company's id.
            Assert.Equal({"hrCompanyLicense", id.ToString(), companyId.ToString(), "CH-" & licNo, "chamber.txt"}, {doc.RefName, doc.RefId.ToString(), doc.CompanyId.ToString(), doc.DocNo, doc.FileName})
            Assert.Equal(Today.AddDays(90), doc.ExpiryDate.Value)
            Assert.Null(doc.IssueDate)
        End Using
        ' Starts at -1 so an unreached handler fails the check. Reopening must list the stored
        ' document.
        Dim shown As Integer = -1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, CompanyLicenseFrm)
                                                          shown = frm.DocumentsCtrl1.grdvDocs.DataRowCount
                                                          frm.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "LicenseId", id)
        End Using
        lst.ParentForm.Close()
        Assert.Equal(1, shown)
    End Sub

    <Fact>
    Public Sub CompanyLicenseReport_FilteredByADocumentTypeShowsTheLicenceWithSuchADocumentAndItsNumber()
        Dim companyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim typeId = NewDocType("Commercial license " & Tag(), "hrCompanyLicense")
        Lookups.ClearCache()
        Dim docNo As String = "CR-" & Tag()
        Dim licenceId As Integer
        Using s As New WCFReference.WCFServiceProvider
            licenceId = s.channel.CompanyLicenseSave(New Model.HR.CompanyLicense With {.LicenseId = -1, .CompanyId = companyId, .LicenseNo = "L" & Tag(), .ExpiryDate = Today.AddDays(20)}, PublicMdl.CurrentUser.UserId)
            ' Two licences expire in 20 days, but only the first gets a document. The filtered
            ' report must therefore return a single row.
            s.channel.CompanyLicenseSave(New Model.HR.CompanyLicense With {.LicenseId = -1, .CompanyId = companyId, .LicenseNo = "L" & Tag(), .ExpiryDate = Today.AddDays(20)}, PublicMdl.CurrentUser.UserId)
        End Using
        ' The document is given on the stored licence's Documents tab, which lists it at once; the licence is not saved again.
        Dim dir = FolderWith("certificate.txt")
        Dim shown As Integer = -1
        Dim lst As ListCtl = CType(OpenFromDrawer("CompanyLicense"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Choose = Path.Combine(dir, "certificate.txt"), .Handler = Sub(f)
                                                                                                          ' As in the test above, a DocumentFrm is filled by
                                                                                                          ' GiveDocument and returns, and only the licence
                                                                                                          ' form goes on.
                                                                                                          If TypeOf f Is DocumentFrm Then GiveDocument(CType(f, DocumentFrm), typeId, docNo) : Return
                                                                                                          Dim frm = CType(f, CompanyLicenseFrm)
                                                                                                          frm.XtraTabControl1.SelectedTabPage = frm.tabDocuments
                                                                                                          frm.DocumentsCtrl1.btnAdd.PerformClick()
                                                                                                          ' Read straight after Add: the new document is
                                                                                                          ' listed while the licence form is still open.
                                                                                                          shown = frm.DocumentsCtrl1.grdvDocs.DataRowCount
                                                                                                          ' The form is closed without saving, matching the
                                                                                                          ' comment above about the licence not being saved
                                                                                                          ' again.
                                                                                                          frm.Close()
                                                                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "LicenseId", licenceId)
        End Using
        lst.ParentForm.Close()
        Assert.Equal(1, shown)
        Dim frmRpt = CType(OpenFromDrawer("CompanyLicenseReportFrm"), CompanyLicenseReportFrm)
        ' The report's type picker must offer the new type, which the ClearCache call above
        ' allows.
        Assert.Contains(typeId, CType(frmRpt.ddlDoctype.Properties.DataSource, List(Of Lookup)).Select(Function(x) x.LookupId))
        frmRpt.ddlDoctype.EditValue = typeId
        frmRpt.btnRefresh.PerformClick()
        Dim rows = CType(frmRpt.grdData.DataSource, List(Of Model.HR.CompanyLicense))
        frmRpt.Close()
        ' Single fails if the second licence, which has no such document, also appears. The row
        ' must carry the document's number.
        Assert.Equal(licenceId, rows.Single().LicenseId)
        Assert.Equal(docNo, rows.Single().DocNo)
    End Sub

    <Fact>
    Public Sub SvgPicker_PreviewsThePictureAndDeleteClearsIt()
        ' A minimal 10-by-10 SVG turned into UTF-8 bytes.
        Dim svg = Text.Encoding.UTF8.GetBytes("<svg xmlns=""http://www.w3.org/2000/svg"" width=""10"" height=""10""><rect width=""10"" height=""10"" fill=""red""/></svg>")
        ' The results are captured in the handler and asserted after the forms have closed.
        Dim previewed As Byte() = Nothing
        Dim cleared As Boolean = False
        Dim lst As ListCtl = CType(OpenFromDrawer("Form"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, FormFrm)
                                                          frm.SvgCtl1.SVGBytes = svg
                                                          frm.SvgCtl1.btnPreview.PerformClick()
                                                          ' Single requires the preview to be the only
                                                          ' PhotoPreviewFrm open.
                                                          Dim preview = Application.OpenForms.OfType(Of PhotoPreviewFrm).Single()
                                                          ' The preview's SVG bytes must match the bytes given
                                                          ' to the picker exactly.
                                                          previewed = preview.picPhoto.SvgImage.GetBytes()
                                                          preview.Close()
                                                          ' Pressing Delete on the picture must leave the
                                                          ' picker empty.
                                                          Ui.PressKey(frm.SvgCtl1.picPhoto, Keys.Delete)
                                                          cleared = frm.SvgCtl1.IsEmpty
                                                          frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
        Assert.Equal(svg, previewed)
        Assert.True(cleared)
    End Sub

End Class
