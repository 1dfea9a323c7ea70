Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' An employee's return to duty after a leave: opened from the resume-duty list, or from the non-resumed leaves
''' list with the leave given.
''' </summary>
Public Class ResumeDutyFrm
    ''' <summary>
    ''' -1 marks a return not yet saved; Save replaces it with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' The leave the employee returns from: given by the opener, else picked with btnSelectLeave.
    ''' </summary>
    Public lv As Leave = Nothing

    Public Sub New()
        InitializeComponent()

        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblEmployee.SetRes("Employee", ":")
        lblFromDate.SetRes("FromDate", ":")
        lblToDate.SetRes("ToDate", ":")
        lblResumeDate.SetRes("ResumeDate", ":")
        lblNote.SetRes("Note", ":")
        btnSelectLeave.SetRes("SelectLeave", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            dtpResumeDate.SetReqField()
            dtpResumeDate.FormatAsDate()
            dtpFrom.FormatAsDate()
            dtpTo.FormatAsDate()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim obj As ResumeDuty
                Using s As New WCFServiceProvider
                    obj = s.channel.ResumeDutyRow(_RecordId)
                End Using
                lv = New Leave With {.LeaveId = obj.LeaveId, .EmployeeId = obj.EmployeeId, .EmployeeName = obj.EmployeeName}
                dtpResumeDate.DateTime = obj.ResumeDate
                txtNote.Text = obj.Note
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = obj.EmployeeName
            Else
                dtpResumeDate.DateTime = Today
                Me.Text = Res.GetRes("[New]", "")
            End If
            ShowLeave()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the employee and the dates of the leave (those known); a saved return keeps its leave.
    ''' </summary>
    Private Sub ShowLeave()
        txtEmployee.Text = If(lv Is Nothing, "", lv.EmployeeName)
        dtpFrom.EditValue = If(lv Is Nothing OrElse lv.FromDate = Date.MinValue, Nothing, CObj(lv.FromDate))
        dtpTo.EditValue = If(lv Is Nothing OrElse lv.ToDate = Date.MinValue, Nothing, CObj(lv.ToDate))
        btnSelectLeave.Enabled = (_RecordId = -1)
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            Dim obj As New ResumeDuty With {.ResumeDutyId = _RecordId, .CompanyId = CurrentUser.CurrentCompany.CompanyId, .LeaveId = lv.LeaveId,
                .ResumeDate = dtpResumeDate.DateTime, .Note = txtNote.Text}
            Using s As New WCFServiceProvider
                _RecordId = s.channel.ResumeDutySave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If lv Is Nothing Then err.SetError(txtEmployee, Res.GetRes("RequiredField", ""))
        If dtpResumeDate.EditValue Is Nothing Then err.SetError(dtpResumeDate, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

#Region "EventHandlers"
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A leave that has its return already opens that return.
        If lv IsNot Nothing AndAlso lv.ResumeDutyId > 0 Then _RecordId = lv.ResumeDutyId
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        lv = Nothing
        txtNote.Text = ""
        ShowLeave()
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    ''' <summary>
    ''' Picks the leave among those whose employee has not resumed duty.
    ''' </summary>
    Private Sub btnSelectLeave_Click(sender As Object, e As EventArgs) Handles btnSelectLeave.Click
        Using frm As New NonResumedLeavesFrm With {.ForQuickBrowse = True}
            If frm.ShowDialog = DialogResult.OK Then
                lv = frm.obj
                ShowLeave()
            End If
        End Using
    End Sub
#End Region

End Class
