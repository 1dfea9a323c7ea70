' Edits one support ticket. On load, the form fills the lookup lists and defaults, then either
' loads the ticket named by _RecordId from the WCF service or starts a blank Ticket when the id is
' -1. Edits stay in the controls and the shared obj field until the details bar raises Save, which
' copies the controls into obj, sends obj to TicketSave, keeps the returned id and saves
' attachments. Comments are added or soft-deleted in obj.Comments in memory, so they travel to the
' service inside obj on the next save. Choosing a category refills the assignee list with that
' category's users.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.CRM

Public Class TicketFrm

    ''' <summary>
    ''' The value -1 means a new, unsaved ticket; BindDataRow branches on it and Save replaces it
    ''' with the id returned by the service.
    ''' </summary>
    Public _RecordId As Integer = -1 'Record whose data we are going to show on the control
    ''' <summary>
    ''' Handed to the details bar as its current list control before the bar loads the record.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' The ticket being edited, shared by BindDataRow, Save, Reset and the comment handlers; it
    ''' stays Nothing until BindDataRow or Reset assigns it.
    ''' </summary>
    Dim obj As Ticket = Nothing

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(grpDescription)
        SetRTL(tabAttachments)

    End Sub

    Private Sub LocalizeMe()
        ' Labels get their resource text with a ":" suffix, while the tabs and the group get none.
        SetRes(tabGeneral, "General", "")
        SetRes(lblCategory, "Category", ":")
        SetRes(lblAssignedTo, "AssignedTo", ":")
        SetRes(lblProgress, "Progress", ":")
        SetRes(lblReportedBy, "ReportedBy", ":")
        SetRes(lblReportedOn, "ReportedOn", ":")
        SetRes(lblStatus, "Status", ":")
        SetRes(lblSubject, "Subject", ":")
        SetRes(lblPriority, "Priority", ":")
        SetRes(grpDescription, "Description", "")
        SetRes(tabAttachments, "Attachments", "")
        SetRes(lblTicketNo, "TicketNo", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            'Details Ctrl
            DetailsBarCtl1.CurrentListControl = lControl
            ' This runs from Load, so it uses whatever _RecordId the caller set before showing the
            ' form.
            DetailsBarCtl1.LoadControl(_RecordId)
            'Call functions to fill lookup

            Me.ddlProgress.FillLookup(LookupTypeEnum.TicketProgress, False, "", True, True, -1, -1, "")
            Me.ddlStatus.FillLookup(LookupTypeEnum.TicketStatus, False, True, "", True, -1, -1, "")
            Me.ddlPriority.FillLookup(LookupTypeEnum.TicketPriority, False, True, "", True, -1, -1, "")
            Me.ddlCategory.FillLookup(LookupTypeEnum.TicketCategory, False, "", True, False, -1, -1, "")
            ' New-ticket defaults set here are overwritten by BindDataRow for an existing ticket,
            ' because Load calls it afterwards.
            Me.ddlPriority.EditValue = 2
            'Required fields
            Me.txtSubject.SetReqField()
            Me.dtpReportedOn.FormatAsDateTime()
            Me.dtpReportedOn.EditValue = Now
            Me.qbReportedBy.EditValue = CurrentUser.UserId
            Me.colCreatedAt.FormatAsDateTime()
            ' The checkbox is made visible only for support agents; for other users its visibility
            ' is left as it was.
            If CurrentUser.HasRoleType(RoleTypeEnum.SupportAgent) Then
                chkIsInternal.Visible = True
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub FillTicketCategoryUsers(ByVal CategoryId As Integer)
        'Fil combo with the agent of the assgned category
        Try
            Dim lst As List(Of User)
            ' Asks for the category's users within the current company, and the result replaces
            ' the assignee items, keyed by UserId and showing DisplayName.
            Using cc As New WCFReference.WCFServiceProvider : lst = cc.channel.TicketCategoryUsers(CurrentUser.CurrentCompany.CompanyId, CategoryId) : End Using
            Me.ddlAssignedTo.FillLookupManual(lst, "UserId", "DisplayName")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            'Get The Row information and bind the controls
            If _RecordId <> -1 Then

                Using ctx As New WCFReference.WCFServiceProvider
                    obj = ctx.channel.TicketRow(_RecordId, False)
                End Using

                ' Controls are bound only when the service returns a ticket.
                If obj IsNot Nothing Then
                    txtSubject.Text = obj.Subject
                    txtTicketNo.Text = obj.TicketNo
                    txtDescription.Text = obj.Description
                    txtReportedBy.Text = obj.ReportedByName
                    ' Setting the category fires ddlCategory_EditValueChanged, which refills the
                    ' assignee list before the next line selects AssignedTo from it.
                    ddlCategory.EditValue = obj.CategoryId
                    ddlAssignedTo.EditValue = obj.AssignedTo
                    qbReportedBy.EditValue = obj.ReportedBy
                    dtpReportedOn.EditValue = obj.ReportedOn
                    ddlProgress.EditValue = obj.ProgressId
                    ddlStatus.EditValue = obj.StatusId
                    ddlPriority.EditValue = obj.PriorityId
                    'Details Ctrl
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo

                    ' Attachments are tied to the reference name "crTicket" and this ticket's id.
                    DocumentsCtrl1.RefName = "crTicket"
                    DocumentsCtrl1.RefId = _RecordId
                    ' Documents load now only if the attachments tab is already showing; otherwise
                    ' they load when the tab is selected.
                    BindRelatedData()
                    Me.Text = obj.Subject
                End If
            Else 'New
                ' A new ticket keeps the defaults set by InitializeControls.
                obj = New Ticket
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' The grid binds to the obj.Comments list itself, so additions and deletions show
            ' after RefreshDataSource.
            grdComments.DataSource = obj.Comments


        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            ' A failed validation returns False before obj is touched.
            If Not IsValidForm() Then Return False

            obj.TicketId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.Subject = txtSubject.Text
            obj.Description = txtDescription.Text
            obj.ReportedByName = txtReportedBy.Text
            obj.TicketNo = txtTicketNo.Text
            obj.CategoryId = CInt(ddlCategory.EditValue)
            ' With no assignee chosen, CInt(Nothing) gives 0, which is what gets sent.
            obj.AssignedTo = CInt(ddlAssignedTo.EditValue)
            obj.ReportedBy = qbReportedBy.EditValue
            obj.ReportedOn = CDate(dtpReportedOn.EditValue)
            obj.ProgressId = CInt(ddlProgress.EditValue)
            obj.PriorityId = CInt(ddlPriority.EditValue)
            obj.StatusId = CInt(ddlStatus.EditValue)

            Using ctx As New WCFReference.WCFServiceProvider
                ' Keeping the returned id makes later saves target the same record and gives the
                ' attachments their owner id.
                _RecordId = ctx.channel.TicketSave(obj, True)
            End Using
            txtTicketNo.Text = obj.TicketNo
            'Save attachments
            DocumentsCtrl1.SaveDocs(_RecordId, "", -1, Nothing)

            Return True

        Catch ex As Exception
            ' After the message is shown, the function ends without Return, so it yields False,
            ' Boolean's default.
            SMessage.Show(ex, "")
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first, so a corrected subject no longer blocks saving.
        err.ClearErrors()
        If txtSubject.Text = "" Then
            err.SetError(txtSubject, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults come first so the bound ticket values can overwrite them.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Navigating in the details bar reloads this same form with another record.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared for a new ticket only after a successful Save and New.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        obj = New Ticket
        grdComments.DataSource = obj.Comments
        txtTicketNo.Text = ""
        ' The lookups go back to a new ticket's defaults, their first items.
        ddlCategory.FillLookup(LookupTypeEnum.TicketCategory, False, "", True, False, -1, -1, "")
        ' Cleared because the assignee depends on the category chosen next.
        ddlAssignedTo.EditValue = Nothing
        ddlProgress.FillLookup(LookupTypeEnum.TicketProgress, False, "", True, True, -1, -1, "")
        ddlStatus.FillLookup(LookupTypeEnum.TicketStatus, False, True, "", True, -1, -1, "")
        ddlPriority.EditValue = 2
        qbReportedBy.EditValue = CurrentUser.UserId
        dtpReportedOn.EditValue = Now
        txtSubject.Text = ""
        txtDescription.Text = ""
        txtReportedBy.Text = ""
        ' Detaching and clearing the documents control keeps the saved ticket's files off the new
        ' ticket.
        DocumentsCtrl1.RefId = -1
        DocumentsCtrl1.Clear()
        BindRelatedData()
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        If XtraTabControl1.SelectedTabPage.Name = tabAttachments.Name Then
            BindRelatedData()
        End If
    End Sub

    Private Sub BindRelatedData()
        If XtraTabControl1.SelectedTabPage.Name = tabAttachments.Name Then
            DocumentsCtrl1.BindData()
        End If
    End Sub

    Private Sub btnAddComment_Click(sender As Object, e As EventArgs) Handles btnAddComment.Click
        AddComment()
    End Sub

    Private Sub txtComment_KeyDown(sender As Object, e As KeyEventArgs) Handles txtComment.KeyDown
        ' Pressing Enter in the comment box adds the comment just as the button does.
        If e.KeyCode = Keys.Enter Then AddComment()
    End Sub

    Private Sub AddComment()
        ' Empty comment text is ignored.
        If txtComment.Text = "" Then Return
        ' The comment carries the current _RecordId, which is -1 for an unsaved ticket, and
        ' HasChanged marks it for the next save.
        obj.Comments.Add(New TicketComment With {.CommentText = txtComment.Text, .CreatedBy = CurrentUser.UserId, .CreatedByName = CurrentUser.DisplayName, .CreatedAt = Now, .IsInternal = chkIsInternal.Checked, .HasChanged = True, .TicketId = _RecordId})
        txtComment.Text = ""
        grdComments.RefreshDataSource()
    End Sub

    Private Sub grdComments_KeyDown(sender As Object, e As KeyEventArgs) Handles grdComments.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim c As TicketComment = grdvComments.GetFocusedRow()
            If c Is Nothing Then Return

            ' Deletion is soft: the comment stays in the list, flagged, so the save can carry the
            ' deletion, while the row filter hides it.
            c.IsDeleted = True
            c.HasChanged = True
            grdComments.RefreshDataSource()
        End If
    End Sub

    Private Sub grdvComments_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvComments.CustomRowFilter
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only deleted comments are hidden; for the others Handled stays False, so the grid's
        ' normal filtering decides.
        Dim TickeComment As TicketComment = View.DataController.GetListSourceRow(e.ListSourceRow)
        If TickeComment IsNot Nothing Then
            If TickeComment.IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ddlCategory_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCategory.EditValueChanged
        ' Clearing the category leaves the assignee list as it was.
        If ddlCategory.EditValue IsNot Nothing Then FillTicketCategoryUsers(CInt(ddlCategory.EditValue))
    End Sub
End Class
