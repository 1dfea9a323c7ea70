Imports System.Reflection
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports LORSAZO
Imports LORSAZO.Model.Common

''' <summary>
''' A list's grid leaves the program as a workbook (Export) and as a print preview (Print).
''' </summary>
<Collection("Server")>
Public Class GridOutputTests

    ''' <summary>
    ''' Holds the names of the two areas the constructor saves; both tests look for each of them in
    ''' their output.
    ''' </summary>
    Private ReadOnly AreaNames As New List(Of String)

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
        Using s As New WCFReference.WCFServiceProvider
            For i As Integer = 1 To 2
                ' A GUID in "N" format is 32 hex digits with no hyphens, so the first six digits
                ' give each name a suffix that sets it apart from other rows.
                AreaNames.Add("Output area " & Guid.NewGuid().ToString("N").Substring(0, 6))
                ' An id of -1 is passed for the area being created, as every save call in these
                ' tests does for a new record.
                s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = AreaNames.Last}, PublicMdl.CurrentUser.UserId)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ListExport_WritesTheRowsUnderTheColumnCaptionsToAWorkbook()
        Dim lst As ListCtl = CType(OpenFromDrawer("Area"), ListFrm).ListCtl1
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")
        ' The watcher supplies the temporary path for the save dialog and answers No to any
        ' question the export asks.
        Using w As New DialogWatcher With {.SaveAs = path, .Answer = DialogResult.No}
            lst.btnExport.PerformClick()
        End Using
        ' The captions are read before the form closes, ordered by VisibleIndex so they match the
        ' left-to-right order expected in the workbook's first row.
        Dim captions = lst.grdView.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Where(Function(c) c.Visible).
            OrderBy(Function(c) c.VisibleIndex).Select(Function(c) c.Caption).ToList()
        lst.ParentForm.Close()

        Using book As New XLWorkbook(path)
            Dim sheet = book.Worksheets.First()
            ' Only the first captions.Count cells of row 1 are compared.
            Assert.Equal(captions, sheet.Row(1).Cells(1, captions.Count).Select(Function(c) c.GetString()).ToList())
            ' Every used cell is searched, so the area names may sit in any row or column.
            Dim texts = sheet.RangeUsed().Cells().Select(Function(c) c.GetString()).ToList()
            Assert.All(AreaNames, Sub(n) Assert.Contains(n, texts))
        End Using
    End Sub

    <Fact>
    Public Sub ListPrint_PreviewShowsTheRows()
        Dim lst As ListCtl = CType(OpenFromDrawer("Area"), ListFrm).ListCtl1
        ' The open forms are snapshotted first, so the preview is the one form that is not in this
        ' list.
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Using w As New DialogWatcher
            lst.btnPrint.PerformClick()
        End Using
        Dim preview As Form = Application.OpenForms.Cast(Of Form).First(Function(f) Not before.Contains(f))
        ' The pages come from the preview's private "_pages" field by reflection, and each page's
        ' Items and each item's Text are read late-bound.
        Dim pages = CType(preview.GetType().GetField("_pages", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(preview), IEnumerable)
        Dim texts = pages.Cast(Of Object).SelectMany(Function(p) CType(p.Items, IEnumerable).Cast(Of Object).Select(Function(i) CStr(i.Text))).ToList()
        ' Both forms are closed before the assertion, so a failing check does not leave them open.
        preview.Close()
        lst.ParentForm.Close()
        Assert.All(AreaNames, Sub(n) Assert.Contains(n, texts))
    End Sub

End Class
