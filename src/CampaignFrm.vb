' Shows a detail form for creating or editing one campaign. On load it fills the status and type
' lookups, marks required fields and sets default dates. It then either loads the record named by
' _RecordId from the service or titles the form as new. The details bar drives the rest: its
' record-change event reloads the fields, and its save event runs Save, which validates, sends a
' Campaign built from the controls and keeps the returned id. A save-and-new request then clears
' the form back to a new record.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public Class CampaignFrm
    ''' <summary>
    ''' -1 means a new record: BindDataRow loads nothing for it, and Save sends -1 as CampaignId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Must be set before the form loads, because InitializeControls hands it to the details bar.
    ''' </summary>
    Public lControl As ListCtl
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
        Me.grpPeriod.SetRTL
        Me.grpExpectations.SetRTL
        Me.grpCost.SetRTL

    End Sub
    Private Sub LocalizeMe()
        'TabControl
        Me.tabGeneral.SetRes("General", "")

        'General
        Me.lblActual4.SetRes("Actual", ":")
        Me.lblBudgeted.SetRes("Budgeted", ":")
        Me.lblDescription.SetRes("Description", ":")
        Me.lblFrom.SetRes("From", ":")
        Me.lblGracePeriod.SetRes("GracePeriod", ":")
        Me.lblResponse.SetRes("Response", ":")
        Me.lblRevenue.SetRes("Revenue", ":")
        Me.lblStatus.SetRes("Status", ":")
        Me.lblTo.SetRes("To", ":")
        Me.lblType.SetRes("Type", ":")
        Me.grpCost.SetRes("Cost", "")
        Me.grpExpectations.SetRes("Expectations", "")
        Me.grpPeriod.SetRes("Period", "")

    End Sub
    Private Sub InitializeControls()
        Try
            ' The list control is assigned before LoadControl so the bar already has it when it
            ' loads this record id.
            Me.DetailsBarCtl1.CurrentListControl = Me.lControl
            Me.DetailsBarCtl1.LoadControl(_RecordId)

            Me.ddlStatus.FillLookup(Model.Common.LookupTypeEnum.CampaignStatus, False, True, "", True, -1, -1, "")
            Me.ddlType.FillLookup(Model.Common.LookupTypeEnum.CampaignTypes, False, "", True, True, -1, -1, "")
            Me.txtName.SetReqField
            Me.ddlType.SetReqField
            Me.ddlStatus.SetReqField
            Me.dtpStartDate.SetReqField
            Me.dtpEndDate.SetReqField
            ' These are defaults for a new record; for an existing record, BindDataRow runs after
            ' this and overwrites both dates.
            Me.dtpStartDate.EditValue = Today
            Me.dtpEndDate.EditValue = Today.AddDays(3)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim vCampaign As Model.CRM.Campaign = Nothing
                Using wcf As New WCFReference.WCFServiceProvider
                    vCampaign = wcf.channel.CampaignRow(_RecordId)
                End Using
                ' If the service returns Nothing, every field keeps its current value, including
                ' values from a previously shown record.
                If vCampaign IsNot Nothing Then
                    Me.txtActual.EditValue = vCampaign.ActualCost
                    Me.txtBudgeted.EditValue = vCampaign.BudgetedCost
                    Me.dtpEndDate.EditValue = vCampaign.EndDate
                    Me.txtGracePeriod.EditValue = vCampaign.GracePeriod
                    Me.txtName.Text = vCampaign.CampaignName
                    Me.txtResponse.Text = vCampaign.ExpectedResponse
                    Me.txtRevenue.EditValue = vCampaign.ExpectedRevenue
                    Me.dtpStartDate.EditValue = vCampaign.StartDate
                    Me.ddlStatus.EditValue = vCampaign.StatusId
                    Me.ddlType.EditValue = vCampaign.TypeId
                    Me.DetailsBarCtl1.RecordInfo = vCampaign.RecordInfo
                    ' The window title follows the campaign name, while a new record is titled
                    ' with the localized "[New]" text.
                    Me.Text = vCampaign.CampaignName
                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            ' A failed check returns False without a message box, because the error provider
            ' already marks the offending controls.
            If Not IsValidForm() Then Return False
            Dim vCampaign As New Model.CRM.Campaign
            vCampaign.CampaignId = _RecordId
            vCampaign.CompanyId = CurrentUser.CurrentCompany.CompanyId
            vCampaign.ActualCost = Me.txtActual.EditValue
            vCampaign.BudgetedCost = Me.txtBudgeted.EditValue
            vCampaign.EndDate = Me.dtpEndDate.EditValue
            vCampaign.GracePeriod = Me.txtGracePeriod.EditValue
            vCampaign.CampaignName = Me.txtName.Text
            vCampaign.ExpectedResponse = Me.txtResponse.Text
            vCampaign.ExpectedRevenue = Me.txtRevenue.EditValue
            vCampaign.StartDate = Me.dtpStartDate.EditValue
            vCampaign.StatusId = Me.ddlStatus.EditValue
            vCampaign.TypeId = Me.ddlType.EditValue
            Using wcf As New WCFReference.WCFServiceProvider
                ' Storing the returned id turns a new record into an existing one, so a later save
                ' from the same form sends this id instead of -1.
                _RecordId = wcf.channel.CampaignSave(vCampaign, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            ' After the error is shown, the function ends without a Return, so it yields the
            ' Boolean default False and the bar sees a failed save.
            SMessage.Show(ex, "")
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only the name, status and type are checked here.
        If Me.txtName.Text = "" Then err.SetError(Me.txtName, Res.GetRes("RequiredField", ""))
        If Not ddlStatus.IsValid Then err.SetError(Me.ddlStatus, Res.GetRes("RequiredField", ""))
        If Not ddlType.IsValid Then err.SetError(Me.ddlType, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only when the save succeeded and save-and-new was requested; a
        ' failed save keeps the user's input.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        ' Resetting the id to -1 makes the next save create a record. The status and type lookups
        ' keep their last selection, and the grace period defaults to 3.
        _RecordId = -1
        Me.txtActual.EditValue = 0
        Me.txtBudgeted.EditValue = 0
        Me.dtpEndDate.EditValue = Today.AddDays(3)
        Me.txtGracePeriod.EditValue = 3
        Me.txtName.Text = ""
        Me.txtResponse.Text = ""
        Me.txtRevenue.EditValue = 0
        Me.dtpStartDate.EditValue = Today
        Me.Text = (PublicMdl.Res.GetRes("[New]", ""))
    End Sub
End Class
