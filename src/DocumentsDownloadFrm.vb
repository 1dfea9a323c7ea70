' Bulk-downloads the documents attached to the records named by RefName and RefIds. Each change of
' the document type drop-down asks the WCF service for the matching document list, keeps it in
' lstDocs and shows the count. The download button asks for a folder, then fetches each document's
' content through the service and writes it there while advancing a progress bar. Downloading
' works on whatever list the last type selection loaded.
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Collections.Generic
Imports LORSAZO.Extensions
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.DMS
Imports LORSAZO.WCFReference

Public Class DocumentsDownloadFrm
    ''' <summary>
    ''' Replaced on each type change and set to Nothing when the fetch fails; also sizes the
    ''' progress bar.
    ''' </summary>
    Dim lstDocs As List(Of Document)

    ''' <summary>
    ''' Set by the caller before the form loads; it filters the type lookup and goes to every
    ''' service call.
    ''' </summary>
    Public RefName As String
    Public RefIds As String

    Private Sub DocumentsDownloadFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookupsControlsExtensions.FillLookup(ddlDocType, LookupTypeEnum.DocumentTypes, True, "[All]", True, True, -1, -1, RefName)
        SetColor(ddlDocType, ThemeColorType.Required)
    End Sub

    Private Sub ddlDocType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlDocType.EditValueChanged
        GetDocuments()
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Dim path As String = FilesHelper.BrowseFolder
        ' An empty path means the folder dialog was cancelled, so nothing is downloaded.
        If path = "" Then Return
        DownloadFiles(path)
    End Sub

    Private Sub GetDocuments()
        Try
            Using wcf As New WCFServiceProvider
                'WCF
                lstDocs = wcf.channel.DocumentListBulkDownload(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, RefName, RefIds, ddlDocType.EditValue)
                'WCF
            End Using
            txtDocumentsCount.Text = String.Format("{0} document found.", lstDocs.Count)
        Catch ex As Exception
            lstDocs = Nothing
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub DownloadFiles(path As String)
        ' The license is checked before the progress bar shows or any content is fetched.
        If AllowedDM() = False Then Return
        Try
            Dim aDocBlob() As Byte
            Dim written As Integer = 0
            ProgressStart()
            For Each oDoc As Document In lstDocs
                If oDoc.HasDoc Then
                    aDocBlob = GetDocBLOB(oDoc.DocId, oDoc.DMSFileId)
                    ' Only non-null content that was saved is counted, e.g. 10 documents, 3
                    ' without HasDoc and 1 failed fetch report 6.
                    If Not aDocBlob Is Nothing AndAlso FilesHelper.DownloadFileToPath(aDocBlob, oDoc.FileName, path) Then written += 1
                End If
                ' Advances for skipped documents too, so the bar ends at its maximum of
                ' lstDocs.Count.
                prg.Position += 1
                ' Lets the form repaint the progress bar during the loop.
                Application.DoEvents()
            Next
            XtraMessageBox.Show(String.Format("{0} documents downloaded successfully.", written), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            ProgressFinish()
        End Try
    End Sub

    Private Function GetDocBLOB(DocId As Integer, DMSFileId As String) As Byte()
        Try
            'Get Document Path from Configurations
            Dim RepPath As String = LORSAZOConfig("RepositoryPath", "")
            Dim DMSId As Integer = LORSAZOConfig("DMSId", "")

            Dim CompanyId As Integer = CurrentUser.CurrentCompany.CompanyId

            Using wcf As New WCFServiceProvider
                'WCF
                Return wcf.channel.DocumentFile(DocId, CompanyId, RefName, DMSId, RepPath, DMSFileId)
                'WCF
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
            ' A failed fetch returns Nothing so the loop skips that document and carries on.
            Return Nothing
        End Try

    End Function

    Private Function AllowedDM() As Boolean
        If Not LORSAZOLicense.ModulesList.Contains("dm") Then
            XtraMessageBox.Show(Res.GetRes("DMSNotLicensed", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub ProgressStart()
        prg.Visible = True
        prg.EditValue = 0
        prg.Position = 0
        prg.Properties.Maximum = lstDocs.Count
        Application.DoEvents()
    End Sub

    Private Sub ProgressFinish()
        prg.Visible = False
        Application.DoEvents()
    End Sub

End Class
