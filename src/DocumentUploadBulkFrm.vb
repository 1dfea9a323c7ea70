' Loads every file of a chosen folder into a grid as new documents, checks each one with the
' service against the selected document type, then saves them one at a time. The steps run in a
' fixed order. Picking a folder fills lstDocs and shows the validate group. A validation with no
' error rows locks the type and enables Save. A completed save clears the list and hides both
' groups. lstDocs is the shared state: the grid binds either to it or to a filtered copy of its
' error rows, and both loops step the progress bar once per row of it.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.DMS
Imports LORSAZO.WCFReference
Imports LORSAZO.DrawingHelper
Imports LORSAZO.FilesHelper

Public Class DocumentUploadBulkFrm

    ''' <summary>
    ''' Holds each loaded file with its full contents in memory. Validate and Save walk it in order,
    ''' and the Delete key removes rows from it.
    ''' </summary>
    Public lstDocs As New List(Of Document)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        Me.SplitContainerControl1.SetRTL()
        Me.grpUpload.SetRTL()
        Me.grpFolder.SetRTL()
        Me.grpValidate.SetRTL()
    End Sub

    Private Sub LocalizeMe()

        Me.colEmployeeName.SetRes("EmployeeName")
        Me.colIssueDate.SetRes("IssueDate")
        Me.colHasError.SetRes("Error")
        Me.btnSave.SetRes("Save")
        Me.btnValidate.SetRes("Validate")

    End Sub

    Private Sub DocumentUploadBulkFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        grdvData.InitiateGridView()
        ddlDocType.FillLookup(Model.Common.LookupTypeEnum.DocType, False, "", True, True, -1, -1, "hrEmployee")
        colIssueDate.FormatAsDate()
        colExpiryDate.FormatAsDate()

        ddlDocType.SetColor(Model.Common.ThemeColorType.Mandatory)

    End Sub

    ''' <summary>
    ''' Maximum comes from lstDocs.Count, so the list must not change while a loop runs. DoEvents
    ''' lets the bar repaint while the blocking loop keeps the UI thread.
    ''' </summary>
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

    Private Sub btnSelectFolder_Click(sender As Object, e As EventArgs) Handles btnSelectFolder.Click

        Try

            ' Clearing first makes a new folder pick replace the earlier list rather than add to
            ' it. If the browse returns Nothing, the grid stays empty and the groups keep their
            ' state.
            lstDocs.Clear()
            grdData.DataSource = Nothing

            Dim lstFiles As List(Of String) = BrowseFolderFiles()
            Dim fi As FileInfo
            Dim doc As Model.DMS.Document
            Dim companyId As Integer = CurrentUser.CurrentCompany.CompanyId

            If Not lstFiles Is Nothing Then

                For Each file In lstFiles

                    fi = New IO.FileInfo(file)

                    ' DocId -1 marks the row as unsaved, which Save checks. FileSize is rounded up
                    ' to whole kilobytes: a 1500-byte file gives 1500/1024 ≈ 1.46, stored as 2,
                    ' and an empty file gives 0.
                    doc = New Model.DMS.Document() With {
                        .DocId = -1,
                        .CompanyId = companyId,
                        .IsChanged = True,
                        .HasDoc = True,
                        .DocName = Path.GetFileNameWithoutExtension(file),
                        .FileExt = fi.Extension,
                        .FileName = fi.Name,
                        .FileSize = Math.Ceiling(fi.Length / 1024)
                    }

                    ' The file is read into memory now, so every file in the folder stays loaded
                    ' until the next pick or a save.
                    doc.DocBLOB = File2Byte(file)
                    lstDocs.Add(doc)

                Next

                grdData.DataSource = lstDocs

                Me.grpValidate.Visible = True
                ' Save stays off until a validation passes, so a new folder must always be
                ' validated again.
                Me.btnSave.Enabled = False
                Me.grpUpload.Visible = False
                Me.ddlDocType.Properties.ReadOnly = False

            End If

        Catch ex As Exception

            ex.Show()

        End Try

    End Sub

    Private Sub btnValidate_Click(sender As Object, e As EventArgs) Handles btnValidate.Click

        Try

            ' A type id of -1 stops here with a warning, before ProgressStart, so the bar never
            ' shows.
            If CInt(Me.ddlDocType.EditValue) = -1 Then
                XtraMessageBox.Show(Res.GetRes("SelectDocumentType"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ProgressStart()

            Dim doc As Document
            Dim docTypeId As Integer = Me.ddlDocType.EditValue

            Using proxyWCF = New WCFServiceProvider

                For Each item In lstDocs

                    ' The flag is reset on every pass, so a row that failed earlier but now
                    ' returns a document is cleared. A Nothing result marks only that row, and the
                    ' loop goes on.
                    item.HasError = False
                    doc = proxyWCF.channel.DocumentValidate(docTypeId, item.DocName)

                    If IsNothing(doc) Then
                        item.HasError = True
                    Else
                        item.RefId = doc.RefId
                        item.RefName = doc.RefName
                        item.EntityName = doc.EntityName
                        item.EntityNo = doc.EntityNo
                        item.DocTypeId = docTypeId
                        ' Refreshing inside the loop shows each row's new fields as soon as they
                        ' arrive.
                        grdData.RefreshDataSource()
                    End If

                    prg.Position += 1
                    Application.DoEvents()

                Next

            End Using

            ' Only a run with no error rows enables Save and makes the type read-only, so the type
            ' cannot change between validation and save.
            If lstDocs.Exists(Function(x) x.HasError = True) Then
                XtraMessageBox.Show(Res.GetRes("SomeRecordsHaveErrors"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show(Res.GetRes("DataValidatedSuccessfully"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                btnSave.Enabled = True
                Me.grpUpload.Visible = True
                Me.ddlDocType.Properties.ReadOnly = True
            End If


        Catch ex As Exception

            ex.Show()

        Finally

            ProgressFinish()

        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try

            ProgressStart()

            Dim repositoryPath As String = LORSAZOConfig("RepositoryPath")
            Dim DMSId As Integer = LORSAZOConfig("DMSId")
            Dim companyId As Integer = CurrentUser.CurrentCompany.CompanyId
            Dim resultStr As String = ""
            Dim lstTags As List(Of DMSMetaData) = Nothing

            Dim treeList As New List(Of Document)

            Using proxyWCF = New WCFServiceProvider

                For Each doc In lstDocs
                    ' Only rows that passed validation and are still new (DocId -1) are sent, one
                    ' document per call. resultStr is passed back in, so each call receives the
                    ' previous call's result. The call returns it with the new id added last; that
                    ' id is kept on the row, so a Save run again after a failed call skips the rows
                    ' already saved.
                    If Not doc.HasError AndAlso doc.DocId = -1 Then
                        ' The same one-item list is reused for each call.
                        treeList.Clear()
                        treeList.Add(doc)
                        resultStr = proxyWCF.channel.DocumentSaveList(treeList, repositoryPath, DMSId, companyId, doc.RefName, doc.RefId, resultStr, lstTags, CurrentUser.UserId)
                        ' The last comma-separated field is taken as the new id. For example, a
                        ' result of "12,57" sets DocId to 57.
                        doc.DocId = CInt(resultStr.Split(","c).Last())
                    End If
                    prg.Position += 1
                    Application.DoEvents()
                Next

            End Using

            ' These lines run only after the loop finishes, and they return the form to the folder
            ' step. If a call throws, the catch skips them, so rows already saved keep their new
            ' ids.
            btnSave.Enabled = False
            Me.grpUpload.Visible = False
            Me.grpValidate.Visible = False
            lstDocs.Clear()
            grdData.RefreshDataSource()

            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception

            ex.Show()

        Finally

            ProgressFinish()

        End Try


    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub grdvData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvData.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The row is removed from the bound list and from lstDocs. When the grid shows lstDocs
            ' itself, the first Remove already takes the row out and the second finds nothing to
            ' remove.
            Dim row As Document = grdvData.GetFocusedRow()
            If Not row Is Nothing Then
                CType(grdData.DataSource, List(Of Document)).Remove(row)
                lstDocs.Remove(row)
                grdData.RefreshDataSource()
            End If
        End If
    End Sub

    Private Sub chkShowErrors_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowErrors.CheckedChanged

        If chkShowErrors.Checked Then
            ' The filtered view is a list of its own, since the grid cannot index a lazy query;
            ' a Delete in this view removes the row from it and from the full list.
            grdData.DataSource = lstDocs.Where(Function(x) x.HasError = True).ToList()
        Else
            grdData.DataSource = lstDocs
        End If

        grdData.RefreshDataSource()

    End Sub
End Class
