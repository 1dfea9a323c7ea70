' Shows leave plans on a DevExpress scheduler for a date range, filtered by org unit, project and
' job role. On load the form sets the range to the current calendar year and fills the three
' lookups, each with an "[Any]" entry. Refresh calls LoadData, which fetches records from the WCF
' service into lstData and binds them to SchedulerStorage2 through field mappings. Opening an
' appointment picks LeavePlanFrm or LeaveFrm by the sign of its Id, and an OK or Ignore result
' there, or OK from a new plan, reloads the data.
Imports DevExpress.XtraScheduler
Public Class LeavePlanCalendarFrm

    ''' <summary>
    ''' Holds the last list fetched by LoadData; it is the appointment storage's data source.
    ''' </summary>
    Private lstData As List(Of LORSAZO.Model.HR.LeavePlan)
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        Me.SplitContainerControl1.SetRTL
    End Sub
    Private Sub LocalizeMe()
        lblDepartment.SetRes("Department", ":")
        lblFrom.SetRes("From", ":")
        lblJobRole.SetRes("JobRole", ":")
        lblProject.SetRes("Project", ":")
        lblTo.SetRes("To", ":")
        btnNew.SetRes("New", "")
        btnRefresh.SetRes("Refresh", "")
    End Sub

    Private Sub LeavePlanCalendarFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The default range is the whole current year, from 1 January to 31 December.
        dtpFrom.DateTime = New Date(Today.Year, 1, 1)
        dtpTo.DateTime = New Date(Today.Year, 12, 31)
        dtpFrom.FormatAsDate
        dtpTo.FormatAsDate
        ddlOU.FillLookup(Model.Common.LookupTypeEnum.AdminOrgUnit, True, "[Any]", True, True, -1, -1, "")
        ddlProject.FillLookup(Model.Common.LookupTypeEnum.HRProject, True, "[Any]", True, True, -1, -1, "")
        ddlJobRole.FillLookup(Model.Common.LookupTypeEnum.HRJobRole, True, "[Any]", True, True, -1, -1, "")
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadData()
    End Sub

    Public Sub LoadData()
        Try
            SchedulerControl1.LimitInterval.Start = dtpFrom.DateTime
            ' The limit's end is pushed one day past the To date so the last day stays inside the
            ' interval, e.g. To 31 Dec gives an end of 1 Jan of the next year.
            SchedulerControl1.LimitInterval.End = dtpTo.DateTime.Date.AddDays(1)
            SchedulerControl1.Start = Today
            Using wcfProxy As New WCFReference.WCFServiceProvider
                ' The lookup values go through CInt, so an EditValue that cannot be converted
                ' throws and is reported by the Catch below.
                lstData = wcfProxy.channel.LeavePlanList(CurrentUser.CurrentCompany.CompanyId,
                                                            CurrentUser.UserId,
                                                           CInt(ddlOU.EditValue),
                                                           CInt(ddlProject.EditValue),
                                                           CInt(ddlJobRole.EditValue), dtpFrom.DateTime, dtpTo.DateTime)
            End Using

            ' Labels are rebuilt on each load; these three colours, in this order, are what the
            ' StatusId mapping below chooses among.
            SchedulerStorage2.Appointments.Labels.Clear()
            SchedulerStorage2.Appointments.Labels.Add(Color.Silver, "1")
            SchedulerStorage2.Appointments.Labels.Add(Color.Orange, "2")
            SchedulerStorage2.Appointments.Labels.Add(Color.Lime, "3")
            ' Clearing the source first drops the old appointments before the freshly fetched list
            ' is bound.
            SchedulerStorage2.Appointments.DataSource = Nothing
                SchedulerStorage2.Appointments.DataSource = lstData
            SchedulerStorage2.Appointments.Mappings.End = "ToDate"
            SchedulerStorage2.Appointments.Mappings.Start = "FromDate"
            SchedulerStorage2.Appointments.Mappings.Subject = "EmployeeName"
            ' LeavePlanId becomes the appointment Id that EditAppointmentFormShowing reads to
            ' choose an editor.
            SchedulerStorage2.Appointments.Mappings.AppointmentId = "LeavePlanId"
            SchedulerStorage2.Appointments.Mappings.Label = "StatusId"
            SchedulerStorage2.Appointments.Mappings.Description = "EmployeeName"
            SchedulerControl1.RefreshData()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub SchedulerControl1_InitAppointmentDisplayText(sender As Object, e As AppointmentDisplayTextEventArgs) Handles SchedulerControl1.InitAppointmentDisplayText
        ' Builds the subject, a line break and the span, e.g. "Name" then "[05,Mar-09,Mar]"; the
        ' description is blanked.
        e.Text = String.Format("{0}{1}[{2}-{3}]",
                               e.Appointment.Subject,
                               ControlChars.NewLine,
                               Format(e.Appointment.Start, "dd,MMM"),
                               Format(e.Appointment.End, "dd,MMM"))
        e.Description = ""
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Using frm As New LeavePlanFrm
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadData()
            End If
        End Using

    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Try
            ' Marking the event handled stops the scheduler's built-in edit form, so only the
            ' forms below open.
            e.Handled = True
            Dim objRecordId As Integer = 0
            ' An Id of 0 leaves objRecordId at 0, and then no form opens.
            If CInt(e.Appointment.Id) <> 0 Then objRecordId = CInt(e.Appointment.Id)

            If objRecordId > 0 Then
                Using frm As New LeavePlanFrm With {._RecordId = objRecordId}
                    e.DialogResult = frm.ShowDialog
                    ' OK and Ignore both reload, so the calendar reflects changes made in the
                    ' dialog.
                    If e.DialogResult = DialogResult.OK Then
                        LoadData()
                    ElseIf e.DialogResult = DialogResult.Ignore Then
                        LoadData()
                    End If
                End Using
            ElseIf objRecordId < 0 Then
                ' A negative Id marks a leave record: its negated value, e.g. -42 becomes 42, is
                ' opened in LeaveFrm as a vacation.
                Using frm As New LeaveFrm With {._RecordId = -objRecordId, .LeaveTypeId = Model.HR.hrLeaveType.hrVacation}
                    frm.DetailsBarCtl1.ListName = "hrVacation"
                    e.DialogResult = frm.ShowDialog
                    If e.DialogResult = DialogResult.OK Then
                        LoadData()
                    ElseIf e.DialogResult = DialogResult.Ignore Then
                        LoadData()
                    End If
                End Using
            End If

        Catch ex As Exception
            ' Errors from the dialogs or the reload are reported here instead of reaching the
            ' scheduler.
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub
End Class
