' Edits one publish record (its subject, body, date, type, distribution method, attachments and
' recipients), loading it through the WCF channel and saving it back the same way. On Load,
' InitializeControls fills the lookups and shows the recipient-add buttons that fit the publish
' source, and then BindDataRow loads the record or creates an empty Publish. The recipient grid is
' bound to obj.Recepients, which the add, delete and save handlers all change. Rows are added from
' a multi-select browse list and removed only by setting IsDeleted, which the grid's custom filter
' hides. Any change to the recipients disables Send until email validation passes, and Send saves
' the record before asking the service to send it.
Imports DevExpress.XtraEditors
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Common

Public Class PublishFrm

    ''' <summary>
    ''' A value of -1 marks an unsaved record; Save replaces it with the id that PublishSave
    ''' returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' The record being edited. It is created or loaded in BindDataRow and shared by Save, the
    ''' recipient handlers and the validation handler.
    ''' </summary>
    Dim obj As Publish = Nothing
    ''' <summary>
    ''' Decides which recipient-add buttons are shown, and is stored on the record when it is saved.
    ''' </summary>
    Public PublishSourceId As PubllishSource
    ''' <summary>
    ''' An optional document that is attached to the form's document list when the form initializes.
    ''' </summary>
    Public doc As Model.DMS.Document = Nothing

    ''' <summary>
    ''' Cached grid row for the Delete key. It is refreshed on focus change and after deletions.
    ''' </summary>
    Private FocusedRow As PublishRecepient

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = Me.lControl
            DetailsBarCtl1.LoadControl(Me._RecordId)

            dtpPublishDate.FormatAsDateTime
            txtSubject.SetReqField
            dtpPublishDate.DateTime = Now
            ddlPublishType.FillLookup(LookupTypeEnum.Publish_Type, False, True, "", True, -1, -1, "")
            rdoPublishFormat.FillLookup(LookupTypeEnum.Publish_FormatType, False, "", True)
            ddlDistributionMethod.FillLookup(LookupTypeEnum.Publish_DistributionMethod, False, "", True, True, -1, -1, "")

            ' For Marketing, the customers button is only relabelled as "Account"; it still
            ' browses ListType.coCustomer.
            Select Case PublishSourceId
                Case PubllishSource.SocialNetwork
                    btnAddUsers.Visible = True
                Case PubllishSource.MiniCRM
                    btnAddEmployees.Visible = True
                    btnAddCandidates.Visible = True
                Case PubllishSource.VMS
                    btnAddVendors.Visible = True
                Case PubllishSource.SalesAutomation
                    btnAddCustomers.Visible = True
                Case PubllishSource.Marketing
                    btnAddLeads.Visible = True
                    btnAddCustomers.Visible = True
                    btnAddCustomers.Text = Res.GetRes("Account", "")
                    btnAddProspects.Visible = True
            End Select
            If Not doc Is Nothing Then
                DocumentsCtrl1.AddDocument(doc)
            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If Me._RecordId <> -1 Then
                Using Wcf As New WCFServiceProvider
                    obj = Wcf.channel.PublishRow(Me._RecordId)
                End Using

                If Not obj Is Nothing Then
                    txtSubject.Text = obj.Subject
                    rdoPublishFormat.EditValue = obj.PublishFormatId
                    ' Format 1 holds the body in the rich editor as HTML; any other format uses
                    ' the raw HTML text box. Save reads the body back by the same rule.
                    If obj.PublishFormatId = 1 Then
                        RichEditCtrl1.SetHTMLText(obj.Body)
                    Else
                        txtBodyHTML.Text = obj.Body
                    End If
                    dtpPublishDate.DateTime = obj.PublishDate
                    txtPublishDays.EditValue = obj.PublishDays
                    ddlPublishType.EditValue = obj.PublishTypeId
                    ddlDistributionMethod.EditValue = obj.DistributionMethodId
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    DocumentsCtrl1.RefId = Me._RecordId
                    DocumentsCtrl1.BindData()
                    Me.Text = obj.Subject
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' Covers new records and a lookup that returns Nothing, so the grid below always has a
            ' recipient list to bind to.
            If IsNothing(obj) Then
                obj = New Publish
            End If
            grdRecepients.DataSource = obj.Recepients

        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL
        tabBody.SetRTL
        tabAttachments.SetRTL
        tabRecepients.SetRTL
    End Sub
    Private Sub LocalizeMe()
        tabBody.SetRes("Body", "")
        tabAttachments.SetRes("Attachments", "")
        tabRecepients.SetRes("Recepients", "")
        lblSubject.SetRes("Subject", ":")
        lblPublishDate.SetRes("PublishOn", ":")
        lblDays.Text = PublicMdl.Res.GetRes("Days", "")
        lblFor.SetRes("For", ":")
        lblType.SetRes("Type", ":")
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            ' For a new record this sends -1, and the service's returned id is then used from here
            ' on.
            obj.PublishId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.Subject = txtSubject.Text
            obj.PublishFormatId = rdoPublishFormat.EditValue
            obj.DistributionMethodId = ddlDistributionMethod.EditValue
            If obj.PublishFormatId = 1 Then
                obj.Body = RichEditCtrl1.GetHTMLText()
            Else
                obj.Body = txtBodyHTML.Text
            End If
            obj.PublishDate = dtpPublishDate.DateTime
            obj.PublishDays = txtPublishDays.EditValue
            obj.PublishTypeId = ddlPublishType.EditValue
            obj.PublishSourceId = Me.PublishSourceId
            Using Wcf As New WCFServiceProvider
                ' The id must be assigned before SaveDocs, so that attachments of a new record are
                ' filed under its real id and not under -1.
                Me._RecordId = Wcf.channel.PublishSave(obj, CurrentUser.UserId)
            End Using
            DocumentsCtrl1.SaveDocs(_RecordId, "", -1, Nothing)
            ' obj is not reloaded after saving, so rows flagged as deleted stay in the list and
            ' are still hidden by the row filter.
            grdRecepients.DataSource = obj.Recepients
            grdRecepients.RefreshDataSource()
            Return True
        Catch ex As Exception
            ex.Show("")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' The subject is the only field this form requires.
        If txtSubject.Text = "" Then err.SetError(txtSubject, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitializeControls()
        Call BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        Call BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset clears only the id, the subject and the caption; obj and the other controls keep
        ' their values.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtSubject.Text = ""
        Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnAddEmployees_Click(sender As Object, e As EventArgs) Handles btnAddUsers.Click, btnAddCustomers.Click, btnAddEmployees.Click, btnAddProspects.Click,
        btnAddCandidates.Click, btnAddLeads.Click, btnAddVendors.Click
        Dim ltype As ListType
        ' One handler serves all seven add buttons. The clicked button's Name picks the list type
        ' to browse.
        Select Case CType(sender, SimpleButton).Name
            Case btnAddCandidates.Name
                ltype = ListType.hrCandidate
            Case btnAddCustomers.Name
                ltype = ListType.coCustomer
            Case btnAddEmployees.Name
                ltype = ListType.hrEmployee
            Case btnAddLeads.Name
                ltype = ListType.crLead
            Case btnAddUsers.Name
                ltype = ListType.coUser
            Case btnAddVendors.Name
                ltype = ListType.coVendor
            Case btnAddProspects.Name
                ltype = ListType.crProspect
        End Select
        Dim lst = QBrowse.ShowListViewMultiSelect(ltype, -1, -1, -1, -1, True)
        If Not lst Is Nothing Then
            ' RefName is the enum member name, so for example ListType.coCustomer is stored as
            ' "coCustomer".
            Dim refName = [Enum].GetName(GetType(ListType), ltype)
            AddRecepients(refName, lst)
        End If
    End Sub

    Private Sub AddRecepients(RefName As String, lst As List(Of QBrowseResult))
        For Each item In lst
            ' Duplicates are matched on both RefName and RecordId. The same id taken from two
            ' different list types is therefore added twice, but picking the same customer again
            ' adds nothing.
            If Not obj.Recepients.Exists(Function(x) x.RefName = RefName AndAlso x.RecordId = item.QValue) Then
                obj.Recepients.Add(New PublishRecepient() With {
                                   .RefName = RefName,
                                   .IsChanged = True,
                                   .RecordName = item.QText,
                                   .RecordId = item.QValue})
            End If
        Next
        BindObjItems()
        ' New recipients have not had their emails checked, so Send waits until validation is run
        ' again.
        Me.btnSend.Enabled = False
    End Sub

    Private Sub BindObjItems()
        grdView.RefreshData()
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Hides soft-deleted recipients without taking them out of obj.Recepients, so that Save
        ' can still pass their IsDeleted flag to the service.
        Dim row = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), PublishRecepient)
        If Not row Is Nothing AndAlso row.IsDeleted = True Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub


    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub
    Private Sub RefreshFocusedRow()
        FocusedRow = DirectCast(grdView.GetRow(grdView.FocusedRowHandle), PublishRecepient)
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            ' FocusedRow is Nothing until a focus change has fired, so it is read from the grid on
            ' the first key press.
            If IsNothing(FocusedRow) = True Then RefreshFocusedRow()
            If Not FocusedRow Is Nothing Then
                If (e.KeyCode = System.Windows.Forms.Keys.Delete) Then
                    ' A soft delete: the row is flagged for the service and left in the list.
                    ' IsChanged marks it for saving.
                    FocusedRow.IsDeleted = True
                    FocusedRow.IsChanged = True
                    BindObjItems()
                    ' After the filter hides the row, focus moves to another row, so the cached
                    ' row must be read again.
                    RefreshFocusedRow()
                    Me.btnSend.Enabled = False
                End If
            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub btnValidateEmails_Click(sender As Object, e As EventArgs) Handles btnValidateEmails.Click
        For Each rec In obj.Recepients
            If rec.IsDeleted = True Then Continue For
            Dim lst = If(rec.Email, "").Split(";"c)
            For Each item In lst
                If Not Expressions.IsEmailFormat(item) Then
                    XtraMessageBox.Show($"Invalid Email Format:{item}", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' The first bad address stops the check and leaves Send disabled. A non-empty
                    ' address is copied to the clipboard so it can be found and corrected.
                    If item <> "" Then Clipboard.SetText(item)
                    Return
                End If
            Next
        Next
        ' Send is enabled only once every recipient that is not deleted has passed the check.
        Me.btnSend.Enabled = True
        XtraMessageBox.Show("Email addresses validated successfully.", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Try
            ' Saving first means the service sends the stored version under the current _RecordId.
            ' Only a result of 1 shows a confirmation, and any other result shows nothing.
            If Save() = True Then
                Using WCF As New WCFServiceProvider
                    Dim sendResult = WCF.channel.PublishSend(_RecordId, PublicMdl.WCFServiceURL, PublicMdl.CurrentUser.UserId)
                    If sendResult = 1 Then
                        XtraMessageBox.Show(String.Format(Res.GetRes("PublishHasBeenSent", ""), ddlPublishType.Text), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End Using
            End If
        Catch ex As Exception
            ex.Show("")
        End Try

    End Sub

    Private Sub rdoPublishFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoPublishFormat.SelectedIndexChanged
        ' Shows only the editor tab for the chosen format and selects it, matching the format rule
        ' that BindDataRow and Save use.
        Select Case CType(rdoPublishFormat.EditValue, Integer)
            Case 1
                tabBody.PageVisible = True
                tabBodyHTML.PageVisible = False
                XtraTabControl1.SelectedTabPage = tabBody
            Case 2
                tabBody.PageVisible = False
                tabBodyHTML.PageVisible = True
                XtraTabControl1.SelectedTabPage = tabBodyHTML
        End Select
    End Sub

    Private Sub txtBodyHTML_DoubleClick(sender As Object, e As EventArgs) Handles txtBodyHTML.DoubleClick
        ' Opens the raw HTML in a modal viewer so it can be previewed.
        Dim frm As New HTMLViewerFrm
        frm.htmlTextToShow = txtBodyHTML.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click
        If XtraMessageBox.Show("Are you sure to delete all?", ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Flags every recipient, including rows that are already deleted, and refreshes the
            ' grid and focus after each one.
            For Each item In obj.Recepients
                item.IsDeleted = True
                item.IsChanged = True
                BindObjItems()
                RefreshFocusedRow()
                Me.btnSend.Enabled = False
            Next
        End If
    End Sub
End Class
