' Edits one document record: on Load, InitializeControls sets up the editors and the details bar
' for RefId, then BindDataRow shows doc, first reading it by _RecordId when only the id is known,
' or calls Reset for a blank one. BrowseFile fills the name, extension (kept in txtFileName.Tag),
' size and the bytes in DocBLOB, and Save copies these and the other fields onto doc. Save then
' either queues doc in PendingDocs when the owning record has no id yet, or sends it to the
' service and keeps the returned id.
Imports LORSAZO.Model.Common

Public Class DocumentFrm

    Property CompanyId As Integer = PublicMdl.CurrentUser.CurrentCompany.CompanyId
    Public doc As LORSAZO.Model.DMS.Document = Nothing
    ''' <summary>
    ''' -1 means no stored record to read; BindDataRow fetches only when doc is Nothing and this is
    ''' not -1.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public RefName As String = ""
    ''' <summary>
    ''' RefId -1 together with a non-empty RefName makes Save queue the document instead of sending
    ''' it.
    ''' </summary>
    Public RefId As Int32 = -1
    Public FolderId As Int32 = -1
    ' The documents saved for a record not saved yet (from its Documents tab), which the tab files with the record.
    Public PendingDocs As New List(Of LORSAZO.Model.DMS.Document)
    ''' <summary>
    ''' Bytes of the last browsed file; until BrowseFile succeeds this stays Nothing, and Save
    ''' copies whatever it holds onto doc.
    ''' </summary>
    Dim DocBLOB As Byte() = Nothing

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        ' Add any initialization after the InitializeComponent() call.

        Me.SetRTL
        tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblDocName.SetRes("DocName", ":")
        lblExpiryDate.SetRes("ExpiryDate", ":")
        lblIssueDate.SetRes("IssueDate", ":")
        lblNote.SetRes("Note", ":")
        lblTags.SetRes("Tag", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.ListName = "dmDocument"
            DetailsBarCtl1.LoadControl(RefId)

            dtpIssueDate.FormatAsDate
            dtpExpiryDate.FormatAsDate

            txtFileSize.FormatAsDecimal(False, False, -1)
            ddlDocType.FillLookup(LookupTypeEnum.Document, True, PublicMdl.Res.GetRes("[Unspecified]", ""), True, False, -1, -1, RefName)
            ddlDocType.SetColor(ThemeColorType.Lookup)
            txtDocNo.SetColor(ThemeColorType.Key)
        Catch exp As Exception
            SMessage.Show(exp, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' A doc supplied by the caller is shown as it is, without a service call.
            If doc Is Nothing AndAlso _RecordId <> -1 Then
                Using wcfServices As New WCFReference.WCFServiceProvider
                    doc = wcfServices.channel.DocumentRow(_RecordId)
                End Using
            End If
            If doc IsNot Nothing Then
                txtFileName.Text = doc.FileName
                ' The extension rides in Tag so Save can set HasDoc from whether it is present.
                txtFileName.Tag = doc.FileExt
                txtDocName.Text = doc.DocName
                txtDocNo.Text = doc.DocNo
                ddlDocType.EditValue = doc.DocTypeId
                txtFileSize.EditValue = doc.FileSize
                txtNote.Text = doc.Note
                txtTags.Text = doc.Tags
                dtpIssueDate.EditValue = doc.IssueDate
                dtpExpiryDate.EditValue = doc.ExpiryDate
                DetailsBarCtl1.RecordInfo = doc.RecordInfo
                Me.Text = doc.DocName
            Else
                Reset()
            End If
        Catch exp As Exception
            SMessage.Show(exp, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            ' Relies on doc being set, which BindDataRow (directly or through Reset) does on Load.
            doc.DocBLOB = DocBLOB
            doc.DocName = txtDocName.Text
            ' A document with no extension in Tag is saved with HasDoc False.
            If txtFileName.Tag IsNot Nothing Then
                doc.FileExt = txtFileName.Tag.ToString
                doc.HasDoc = True
            Else
                doc.HasDoc = False
            End If
            doc.FileSize = txtFileSize.EditValue
            doc.FolderId = FolderId
            doc.Note = txtNote.Text
            doc.Tags = txtTags.Text
            doc.DocNo = txtDocNo.Text
            doc.DocTypeId = ddlDocType.EditValue
            doc.DocTypeName = ddlDocType.Text

            ' An empty date editor stores an empty Date? rather than a default date.
            If Not dtpIssueDate.EditValue Is Nothing Then doc.IssueDate = dtpIssueDate.EditValue Else doc.IssueDate = New Date?()
            If Not dtpExpiryDate.EditValue Is Nothing Then doc.ExpiryDate = dtpExpiryDate.EditValue Else doc.ExpiryDate = New Date?()

            doc.CompanyId = CompanyId
            doc.IsChanged = True

            doc.FileName = txtFileName.Text
            If RefId = -1 AndAlso RefName <> "" Then
                ' Contains keeps a repeated save of the same doc from adding it to the list twice.
                If Not PendingDocs.Contains(doc) Then PendingDocs.Add(doc)
                Return True
            End If
            ' The returned ids are the saved documents', so a later save of the form updates this one.
            Using wcfServices As New WCFReference.WCFServiceProvider
                ' DMSId falls back to "-1" when unset, and Val turns a non-numeric setting into 0,
                ' so the service always gets an integer.
                doc.DocId = CInt(wcfServices.channel.DocumentSaveList(New List(Of LORSAZO.Model.DMS.Document) From {doc}, LORSAZOConfig("RepositoryPath"), CInt(Val(LORSAZOConfig("DMSId", "-1"))), CompanyId, RefName, RefId, "", Nothing, PublicMdl.CurrentUser.UserId))
            End Using
            _RecordId = doc.DocId
            Return True
        Catch exp As Exception
            SMessage.Show(exp, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' With doc cleared, BindDataRow reads the record, or falls through to Reset for a new one.
        _RecordId = RecordId
        doc = Nothing
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' After a successful Save and New, Reset starts a blank document still tied to the same
        ' RefName and RefId.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Sub Reset()
        ' DocId -1 marks the document as unsaved, which the open button below also checks.
        doc = New LORSAZO.Model.DMS.Document()
        doc.DocId = -1
        doc.RefName = RefName
        doc.RefId = RefId
        Me.Text = (PublicMdl.Res.GetRes("[New]", ""))
    End Sub

    Private Sub btnBrowse_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFileName.ButtonClick
        ' The button Tag picks the action: 1 browses for a file, 2 opens the document.
        Select Case CInt(e.Button.Tag)
            Case 1 'Browse button
                BrowseFile()
            Case 2
                ' An unsaved document opens the local file last browsed; a saved one is read again
                ' by its id and opened from the stored bytes and file name.
                If doc.DocId = -1 Then
                    If Me.fileName IsNot Nothing Then
                        Process.Start(fileName)
                    End If
                Else
                    Dim dc As LORSAZO.Model.DMS.Document
                    Using wcfServices As New WCFReference.WCFServiceProvider
                        dc = wcfServices.channel.DocumentRow(doc.DocId)
                    End Using
                    FilesHelper.OpenFile(dc.DocBLOB, dc.FileName)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Path of the last browsed file, used to open a document that has not been saved yet.
    ''' </summary>
    Private fileName As String

    Public Function BrowseFile() As Boolean
        Try
            fileName = FilesHelper.BrowseAnyFile()
            ' An empty path leaves every field unchanged and returns False.
            If fileName <> "" Then
                Dim fi As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                txtDocName.Text = System.IO.Path.GetFileNameWithoutExtension(fileName)
                txtFileName.Tag = fi.Extension
                ' Size is shown in whole kilobytes, rounded up: 1500 bytes gives 1500 / 1024 =
                ' 1.46, shown as 2.
                txtFileSize.EditValue = Math.Ceiling(fi.Length / 1024)
                DocBLOB = DrawingHelper.File2Byte(fileName)
                txtFileName.Text = fi.Name
                Return True
            Else
                Return False
            End If

        Catch exp As Exception
            SMessage.Show(exp, "")
            Return False
        End Try
    End Function
End Class
