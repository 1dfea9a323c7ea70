' Edits one attendance status record. On load, the form hands the list control to the details bar
' and fills the group and image lookups. It then loads the record with id _RecordId from the WCF
' service into the editors, or titles the form as new when the id is -1. Saving works the other
' way: each editor is copied into a fresh AttendanceStatus, which is sent to the service, and the
' returned id is kept. The details bar drives record navigation and saving through its events, and
' a sample label previews the code text and both colours as they are edited.
Imports System.Windows.Forms
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Common
Public Class AttendanceStatusFrm
    ''' <summary>
    ''' -1 marks a record not yet stored: BindDataRow then only sets the new title, and Save sends
    ''' -1 as StatusId. After each successful save the id returned by the service replaces it.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Must be assigned before the form loads, because InitializeControls passes it to the details
    ''' bar at that point.
    ''' </summary>
    Public lControl As ListCtl


    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        '' === RTL START =========================================
        Me.SetRTL()
        Me.tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")

        Me.lblAttValue.SetRes("AttendanceValue", ":")
        Me.lblBackColor.SetRes("BackColor", ":")
        Me.lblCode.SetRes("Code", ":")
        Me.lblFontColor.SetRes("FontColor", ":")
        Me.lblGroup.SetRes("Group", ":")
        Me.lblImageIndex.SetRes("Image", ":")
        Me.lblProjectAttValue.SetRes("ProjectAttendanceValue", ":")
        Me.lblSortNo.SetRes("SortNo", ":")
        Me.lblStatusName.SetRes("StatusName", ":")

        Me.chkHasTransportation.SetRes("HasTransportation", "")
        Me.chkIsNonWorkingDay.SetRes("NonWorkingDay", "")
        Me.chkIsUnPaidLeaveDay.SetRes("UnPaidLeaveDay", "")
        Me.chkRequireEvidence.SetRes("RequireEvidence", "")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The bar gets the list control before LoadControl so that loading the current id can
            ' use it.
            Me.DetailsBarCtl1.CurrentListControl = lControl
            Me.DetailsBarCtl1.LoadControl(_RecordId)

            Me.txtName.SetReqField()

            Me.ddlGroup.FillLookup(LookupTypeEnum.AttendanceStatusGroup, False, "", True, True, -1, -1, "")
            Me.ddlImageIndex.FillLookup(LookupTypeEnum.DisciplineStatus, False, True, "", True, -1, -1, "")

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim oRow As AttendanceStatus = Nothing

                Using wcf As WCFServiceProvider = New WCFServiceProvider
                    oRow = wcf.channel.AttendanceStatusRow(_RecordId)
                End Using

                ' When the service returns Nothing, the editors keep whatever they showed before,
                ' for example the previous record after navigating.
                If oRow IsNot Nothing Then
                    Me.txtName.Text = oRow.StatusName
                    Me.txtStatusCode.Text = oRow.StatusCode
                    Me.txtAttendanceValue.Value = oRow.AttendanceValue
                    Me.txtProjectsAttendanceValue.Value = oRow.ProjectsAttendanceValue

                    Me.ddlGroup.EditValue = oRow.StatusGroupId

                    Me.ddlImageIndex.EditValue = oRow.ImageIndex
                    Me.txtSortNo.EditValue = oRow.SortNo
                    ' Colours are kept as packed ARGB integers; FromArgb here and ToArgb in Save
                    ' convert between the two forms, alpha byte included.
                    Me.clrBackColor.Color = Color.FromArgb(oRow.BackColor)
                    Me.clrForeColor.Color = Color.FromArgb(oRow.ForeColor)

                    Me.chkHasTransportation.Checked = oRow.HasTransportation
                    Me.chkRequireEvidence.Checked = oRow.RequireEvidence
                    Me.chkIsNonWorkingDay.Checked = oRow.IsNonWorkingDay
                    Me.chkIsUnPaidLeaveDay.Checked = oRow.IsUnPaidLeaveDay

                    Me.DetailsBarCtl1.RecordInfo = oRow.RecordInfo
                    Me.Text = oRow.StatusName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            ' Validation runs before anything is built, so an empty name returns False without
            ' calling the service and leaves the error marker on the field.
            If Me.IsValidForm = False Then Return False



            Dim oRow As AttendanceStatus = New AttendanceStatus
            oRow.StatusId = Me._RecordId

            oRow.StatusName = Me.txtName.Text
            oRow.StatusCode = Me.txtStatusCode.Text
            oRow.AttendanceValue = Me.txtAttendanceValue.Value
            oRow.ProjectsAttendanceValue = Me.txtProjectsAttendanceValue.Value

            oRow.StatusGroupId = CInt(Me.ddlGroup.EditValue)

            oRow.ImageIndex = CInt(Me.ddlImageIndex.EditValue)
            oRow.SortNo = CInt(Me.txtSortNo.EditValue)
            oRow.BackColor = Me.clrBackColor.Color.ToArgb
            oRow.ForeColor = Me.clrForeColor.Color.ToArgb

            oRow.HasTransportation = Me.chkHasTransportation.Checked
            oRow.RequireEvidence = Me.chkRequireEvidence.Checked
            oRow.IsNonWorkingDay = Me.chkIsNonWorkingDay.Checked
            oRow.IsUnPaidLeaveDay = Me.chkIsUnPaidLeaveDay.Checked

            Using wcf As WCFServiceProvider = New WCFServiceProvider
                ' Replacing _RecordId with the returned id means a record saved once is sent with
                ' its stored id on the next save instead of -1.
                Me._RecordId = wcf.channel.AttendanceStatusSave(oRow, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()

        ' The name is the only field checked; the other editors are sent as they stand.
        If Me.txtName.Text = "" Then Me.err.SetError(Me.txtName, Res.GetRes("RequiredField", ""))

        Return Not Me.err.HasErrors
    End Function

#Region "EventHandlers"
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Rebinding with the new id overwrites any unsaved edits in the editors.
    ''' </summary>
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        BindDataRow()
    End Sub
    ''' <summary>
    ''' The event args are ByRef, so setting Succeded reports the result back to the details bar.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        ' Reset runs only when the save succeeded and save-and-new was requested; a failed save
        ' leaves the current id untouched.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    ''' <summary>
    ''' Only the id and title are cleared, so the editors keep their values, and the next save sends
    ''' them with StatusId -1.
    ''' </summary>
    Private Sub Reset()
        Me._RecordId = -1
        Me.Text = PublicMdl.Res.GetRes("[New]", "")
    End Sub

    ''' <summary>
    ''' This handler and the two colour handlers below keep lblSample matching the editors,
    ''' including when BindDataRow fills them.
    ''' </summary>
    Private Sub txtStatusCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusCode.EditValueChanged
        Me.lblSample.Text = Me.txtStatusCode.Text
    End Sub

    Private Sub clrBackColor_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrBackColor.EditValueChanged
        Me.lblSample.BackColor = Me.clrBackColor.Color
    End Sub

    Private Sub clrForeColor_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrForeColor.EditValueChanged
        Me.lblSample.ForeColor = Me.clrForeColor.Color

    End Sub


#End Region


End Class
