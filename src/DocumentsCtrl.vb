Imports System.ComponentModel
Imports LORSAZO.Model.DMS
Imports LORSAZO.WCFReference

''' <summary>
''' The documents attached to a record (RefName, RefId). Documents added to a record not saved yet stay pending
''' until the form saves the record and calls SaveDocs with its id.
''' </summary>
Public Class DocumentsCtrl

    Public Property RefId As Integer = -1
    Public Property RefName As String = ""
    Public Property DMSDocumentId As String = ""
    Public Property FolderId As Integer = -1
    Public Property _CompanyId As Integer = -1

    Private _DocumentsReadOnly As Boolean
    Private lstDocs As New BindingList(Of Document)

    Public Sub New()
        InitializeComponent()
        Me.SetRTL()
        If Res IsNot Nothing Then
            btnAdd.SetRes("Add")
            btnOpen.SetRes("Open")
            btnDelete.SetRes("Delete")
            colFileName.SetRes("FileName")
            colNote.SetRes("Note")
            colCreatedOn.SetRes("CreatedOn")
        End If
        grdDocs.DataSource = lstDocs
    End Sub

    Public Property DocumentsReadOnly As Boolean
        Get
            Return _DocumentsReadOnly
        End Get
        Set(value As Boolean)
            _DocumentsReadOnly = value
            btnAdd.Enabled = Not value
            btnDelete.Enabled = Not value
        End Set
    End Property

    ''' <summary>
    ''' -1, or the 0 that EmployeeFrm's designer sets, means the user's current company.
    ''' </summary>
    Private Function CompanyIdOrCurrent(CompanyId As Integer) As Integer
        Return If(CompanyId <= 0, CurrentUser.CurrentCompany.CompanyId, CompanyId)
    End Function

    Public Sub BindData()
        Try
            lstDocs.Clear()
            If RefId <> -1 Then
                Using wcf As New WCFServiceProvider
                    For Each doc In wcf.channel.DocumentListBulkDownload(CompanyIdOrCurrent(_CompanyId), CurrentUser.UserId, RefName, RefId.ToString, -1)
                        lstDocs.Add(doc)
                    Next
                End Using
            End If
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Public Sub Clear()
        lstDocs.Clear()
    End Sub

    Public Sub AddDocument(doc As Document)
        doc.DocId = -1
        lstDocs.Add(doc)
    End Sub

    ''' <summary>
    ''' Sends the pending files for the saved record. RefName "" keeps the control's own.
    ''' </summary>
    Public Sub SaveDocs(RecordId As Integer, Optional RecordRefName As String = "", Optional CompanyId As Integer = -1, Optional Tags As List(Of DMSMetaData) = Nothing)
        RefId = RecordId
        If RecordRefName <> "" Then RefName = RecordRefName
        If CompanyId = -1 Then CompanyId = _CompanyId
        CompanyId = CompanyIdOrCurrent(CompanyId)
        Dim lstNew As List(Of Document) = lstDocs.Where(Function(x) x.DocId = -1).ToList
        If lstNew.Count = 0 Then Exit Sub
        For Each doc In lstNew
            doc.RefId = RecordId
            doc.RefName = RefName
            doc.CompanyId = CompanyId
            doc.FolderId = FolderId
        Next
        Using wcf As New WCFServiceProvider
            wcf.channel.DocumentSaveList(lstNew, LORSAZOConfig("RepositoryPath"), CInt(Val(LORSAZOConfig("DMSId", "-1"))), CompanyId, RefName, RecordId, "", Tags, CurrentUser.UserId)
        End Using
        BindData()
    End Sub

    ''' <summary>
    ''' The document is given in DocumentFrm: on a stored record the form files it and the list is read again; on a new
    ''' record the form hands it back pending.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            Dim frm As New DocumentFrm With {.RefName = RefName, .RefId = RefId, .FolderId = FolderId, .CompanyId = CompanyIdOrCurrent(_CompanyId)}
            frm.ShowDialog()
            If RefId <> -1 Then
                If frm._RecordId <> -1 Then BindData()
            Else
                For Each doc In frm.PendingDocs
                    doc.CreatedOn = Now
                    AddDocument(doc)
                Next
            End If
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, grdvDocs.DoubleClick
        Try
            Dim doc As Document = TryCast(grdvDocs.GetFocusedRow, Document)
            If doc Is Nothing Then Exit Sub
            If doc.DocBLOB Is Nothing Then
                Using wcf As New WCFServiceProvider
                    doc.DocBLOB = wcf.channel.DocumentFile(doc.DocId, doc.CompanyId, RefName, CInt(Val(LORSAZOConfig("DMSId", "-1"))), LORSAZOConfig("RepositoryPath"), doc.DMSFileId.ToString)
                End Using
            End If
            If doc.DocBLOB IsNot Nothing Then FilesHelper.OpenFile(doc.DocBLOB, doc.FileName)
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    ''' <summary>
    ''' A pending file is only dropped; a stored one is deleted on the server at once.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            Dim doc As Document = TryCast(grdvDocs.GetFocusedRow, Document)
            If doc Is Nothing Then Exit Sub
            If XtraMessageBox.Show(Res.GetRes("AreYouSureDelete"), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            If doc.DocId <> -1 Then
                Dim msg As String = ""
                Using wcf As New WCFServiceProvider
                    wcf.channel.DeleteOrRestoreRow(Model.Common.ListType.Document, -1, "DocId", doc.DocId, msg, True)
                End Using
                If msg <> "" Then
                    XtraMessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            lstDocs.Remove(doc)
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

End Class
