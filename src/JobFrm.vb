' Edits one scheduled job in a DevExpress form and also starts, stops and restarts a job agent
' through a WCF service. On load the lookups and details bar are filled, then the record is read
' into the controls, then the agent status is read. Each edit to the schedule controls rebuilds a
' readable summary and copies the schedule into the shared job object. Saving validates the code
' and name, fills the object from the controls, works out the next run and sends the job to the
' service. The IsLoading flag keeps the summary logic quiet while controls are being filled.
Imports DevExpress.XtraEditors

Public Class JobFrm
    ''' <summary>
    ''' Holds -1 while the form shows a new, unsaved job; a save replaces it with the id the service
    ''' returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' The caller must set this before the form loads, because InitializeControls passes it to the
    ''' details bar.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' The job being edited; it is loaded or created in BindDataRow, and SetScheduleSummary and
    ''' Save write the control values back into it.
    ''' </summary>
    Private obj As Model.Utility.Job = Nothing
    ''' <summary>
    ''' Starts as True so that change events raised while lookups fill, before any job object
    ''' exists, do not reach SetScheduleSummary.
    ''' </summary>
    Private IsLoading As Boolean = True
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Resource texts are applied before the right-to-left layout calls that follow.
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
        grpSchedule.SetRTL
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub LocalizeMe()

        tabGeneral.SetRes("General")
        lblOccursAt.SetRes("OccursAt")
        lblRecursEvery.SetRes("RecursEvery")
        lblWeekDay.SetRes("WeekDay")
        lblDescription.SetRes("Description")
        lblJobCode.SetRes("Code")
        lblJobName.SetRes("Name")
        lblLastSuccessfullRun.SetRes("LastSuccessfullRun")
        lblNextRun.SetRes("NextRun")
        lblOccurs.SetRes("Occurs")
        grpSchedule.SetRes("Schedule")
        lblOrder.SetRes("Order")

    End Sub
    Private Sub InitializeControls()

        Try
            ddlFreqType.FillLookup(Model.Common.LookupTypeEnum.FreqTypes, False)
            ddlWeekdayId.FillLookup(Model.Common.LookupTypeEnum.WeekDays, False)
            ' The details bar gets the list control before LoadControl is given the record id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            dtpOccursAt.FormatAsTime()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Sub BindDataRow()

        Try
            ' Setting each control below raises its change event, and this flag makes those events
            ' skip the summary until every field is in place.
            IsLoading = True
            If _RecordId <> -1 Then
                Using WCFServiceProvider As New WCFReference.WCFServiceProvider
                    obj = WCFServiceProvider.channel.JobRow(_RecordId)
                End Using
                ' When the service returns nothing, the controls keep whatever they showed before.
                If obj IsNot Nothing Then
                    txtJobCode.Text = obj.JobCode
                    txtJobName.Text = obj.JobName
                    txtDescription.Text = obj.Description
                    txtSortNo.Value = obj.SortNo
                    txtLastSuccessfullRun.Text = Format(obj.LastSuccessfullRun, GetDateTimeFormat())
                    txtNextRun.Text = Format(obj.NextRun, GetDateTimeFormat())
                    ddlFreqType.EditValue = CInt(obj.FreqTypeId)
                    ' Called directly so the unit label and the visible controls match the loaded
                    ' frequency; its summary step returns early because IsLoading is still True.
                    ddlFreqType_EditValueChanged(Nothing, Nothing)
                    txtRecursEvery.EditValue = obj.RecursEvery
                    dtpOccursAt.SetTime(obj.OccursAt)
                    ddlWeekdayId.EditValue = obj.WeekDayId
                    txtMonthDay.EditValue = obj.MonthDay
                    chkIsEnabled.Checked = obj.IsEnabled
                    chkForAdhoc.Checked = obj.ForAdhoc
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Text = obj.JobName
                End If
            Else 'New record
                obj = New Model.Utility.Job
                ' A new job defaults to a daily schedule at 08:00.
                ddlFreqType.EditValue = 3
                ddlWeekdayId.EditValue = 1
                dtpOccursAt.EditValue = New TimeSpan(8, 0, 0)
                Text = Res.GetRes("[New]")
            End If
            ' Cleared before the summary is built, because SetScheduleSummary returns an empty
            ' string while the flag is set.
            IsLoading = False
            SetScheduleSummary()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Function Save() As Boolean

        Try
            If Not IsValidForm() Then Return False
            obj.JobId = _RecordId
            obj.JobCode = txtJobCode.Text
            obj.JobName = txtJobName.Text
            obj.Description = txtDescription.Text
            obj.SortNo = txtSortNo.Value
            obj.FreqTypeId = ddlFreqType.EditValue
            obj.RecursEvery = txtRecursEvery.EditValue
            obj.OccursAt = dtpOccursAt.GetTime
            obj.WeekDayId = ddlWeekdayId.EditValue
            obj.MonthDay = txtMonthDay.EditValue
            ' A new job stamps the last run as now; every save works out the next run from now with
            ' the schedule just entered.
            If _RecordId = -1 Then obj.LastSuccessfullRun = Now
            obj.NextRun = obj.NextScheduleDateTime(Now)
            obj.IsEnabled = chkIsEnabled.Checked
            obj.ForAdhoc = chkForAdhoc.Checked
            Using WCFServiceProvider As New WCFReference.WCFServiceProvider
                _RecordId = WCFServiceProvider.channel.JobSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try

    End Function
    Private Function IsValidForm() As Boolean

        err.ClearErrors()
        ' Both required fields are checked before returning, so the user sees every missing field
        ' at once.
        If txtJobName.Text = "" Then
            err.SetError(txtJobName, Res.GetRes("RequiredField"))
        End If
        If txtJobCode.Text = "" Then
            err.SetError(txtJobCode, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors

    End Function
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InitializeControls()
        BindDataRow()
        CheckStatus()

    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged

        _RecordId = RecordId
        BindDataRow()

    End Sub
    ''' <summary>
    ''' Success goes back to the details bar through the ByRef argument.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save

        e.Succeded = Save()
        ' After a save-and-new, only the id and caption are reset; the controls keep their values,
        ' so the next save creates another job from them.
        If e.Succeded And e.SaveAndNew Then Reset()

    End Sub
    Private Sub Reset


        _RecordId = -1
        Text = Res.GetRes("[New]")

    End Sub
    Private Sub ddlFreqType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlFreqType.EditValueChanged

        ' Codes 1 to 5 mean minutes, hours, days, weeks and months, as the label texts show; any
        ' other value matches no branch and leaves the controls as they were.
        Select Case CInt(ddlFreqType.EditValue)
            Case 1
                lblOccursEvery.Text = "minute(s)"
                lblWeekDay.Visible = False
                ddlWeekdayId.Visible = False
                txtMonthDay.Visible = False
                dtpOccursAt.Visible = False
                lblOccursAt.Visible = False
            Case 2
                lblOccursEvery.Text = "hour(s)"
                lblWeekDay.Visible = False
                ddlWeekdayId.Visible = False
                txtMonthDay.Visible = False
                dtpOccursAt.Visible = False
                lblOccursAt.Visible = False
            Case 3
                lblOccursEvery.Text = "day(s)"
                lblWeekDay.Visible = False
                ddlWeekdayId.Visible = False
                txtMonthDay.Visible = False
                dtpOccursAt.Visible = True
                lblOccursAt.Visible = True
            Case 4
                lblOccursEvery.Text = "week(s)"
                lblWeekDay.Visible = True
                ddlWeekdayId.Visible = True
                txtMonthDay.Visible = False
                ' The weekday label is shared: it reads "Week Day:" for weekly jobs and "Month
                ' Day:" for monthly ones.
                lblWeekDay.Text = "Week Day:"
                dtpOccursAt.Visible = True
                lblOccursAt.Visible = True
            Case 5
                lblOccursEvery.Text = "month(s)"
                lblWeekDay.Visible = True
                ddlWeekdayId.Visible = False
                txtMonthDay.Visible = True
                lblWeekDay.Text = "Month Day:"
                dtpOccursAt.Visible = True
                lblOccursAt.Visible = True
        End Select
        SetScheduleSummary()
    End Sub
    Public Function SetScheduleSummary() As String

        If IsLoading Then Return ""
        Dim summary As String = String.Empty
        ' For example, a weekly job every 2 weeks gives "Occurs every 2 week(s)", then " on " plus
        ' the weekday text, then " at 08:00 AM".
        summary = String.Format("Occurs every {0} {1}", txtRecursEvery.Value, lblOccursEvery.Text)

        If CInt(ddlFreqType.EditValue) = 4 Then
            summary &= " on " & ddlWeekdayId.Text
        ElseIf CInt(ddlFreqType.EditValue) = 5 Then
            summary &= String.Format(" on day {0} of that month ", txtMonthDay.Value)
        End If
        ' Only daily, weekly and monthly jobs have a time of day; minute and hour jobs have none
        ' in their summary.
        If CInt(ddlFreqType.EditValue) > 2 Then
            summary &= " at " & FormatTimeSpan(dtpOccursAt.GetTime)
        End If

        ' The schedule is copied into the job object on each edit, so it holds the current values
        ' even before Save runs.
        obj.FreqTypeId = ddlFreqType.EditValue
        obj.RecursEvery = txtRecursEvery.EditValue
        obj.OccursAt = dtpOccursAt.GetTime
        obj.WeekDayId = ddlWeekdayId.EditValue
        obj.MonthDay = txtMonthDay.EditValue
        obj.NextScheduleDateTime(Now)

        txtSummary.Text = summary
        Return summary

    End Function
    Private Function FormatTimeSpan(t As TimeSpan) As String

        ' Adding the time span to today's midnight gives a DateTime for the 12-hour format, so
        ' 13:30 shows as "01:30 PM" in an English culture.
        Return (Today() + t).ToString("hh:mm tt")

    End Function
    Private Sub txtRecursEvery_EditValueChanged(sender As Object, e As EventArgs) Handles txtRecursEvery.EditValueChanged

        SetScheduleSummary()

    End Sub
    Private Sub dtpOccursAt_EditValueChanged(sender As Object, e As EventArgs) Handles dtpOccursAt.EditValueChanged

        SetScheduleSummary()
    End Sub
    Private Sub ddlWeekdayId_EditValueChanged(sender As Object, e As EventArgs) Handles ddlWeekdayId.EditValueChanged

        SetScheduleSummary()
    End Sub
    Private Sub txtMonthDay_EditValueChanged(sender As Object, e As EventArgs) Handles txtMonthDay.EditValueChanged

        SetScheduleSummary()

    End Sub
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        Dim rt As String
        Using WCFServiceProvider As New WCFReference.WCFServiceProvider
            rt = WCFServiceProvider.channel.LORSAZOAgentStart()
        End Using
        ' The service answers "Done" on success; any other text is its message and is shown as a
        ' warning.
        If rt <> "Done" Then
            XtraMessageBox.Show(rt, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' The status label is read again so it shows the agent's state after the action.
        CheckStatus()

    End Sub
    Private Sub CheckStatus()

        Using WCFServiceProvider As New WCFReference.WCFServiceProvider
            ' Read on load and again after start, stop or restart.
            lblStatus.Text = WCFServiceProvider.channel.LORSAZOAgentStatus()
        End Using

    End Sub
    Private Sub btnRestart_Click(sender As Object, e As EventArgs) Handles btnRestart.Click

        Dim rt As String
        Using WCFServiceProvider As New WCFReference.WCFServiceProvider
            rt = WCFServiceProvider.channel.LORSAZOAgentReStart()
        End Using
        ' As with start, any reply other than "Done" is shown to the user.
        If rt <> "Done" Then
            XtraMessageBox.Show(rt, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        CheckStatus()

    End Sub
    Private Sub btnStopService_Click(sender As Object, e As EventArgs) Handles btnStopService.Click

        Dim rt As String
        Using WCFServiceProvider As New WCFReference.WCFServiceProvider
            rt = WCFServiceProvider.channel.LORSAZOAgentStop()
        End Using
        ' A failed stop shows the service's message, and the status below is refreshed either way.
        If rt <> "Done" Then
            XtraMessageBox.Show(rt, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        CheckStatus()

    End Sub
End Class
