Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.HR

''' <summary>
''' The leave planner (HR-20): the timeline shows the company's leave plans of the chosen period, captioned by its
''' display-text handler; New and a double-click on a plan open the leave plan form, whose save the timeline shows.
''' </summary>
<Collection("Server")>
Public Class LeavePlanTests

    ' The employee of the seed.
    Private Const EmployeeId As Integer = 1
    ''' <summary>
    ''' Captions are built from this name, so it must match the seeded employee's name.
    ''' </summary>
    Private Const EmployeeName As String = "First Employee"

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' The expected caption is the name, a line break and the bracketed range, each date formatted
    ''' as day, comma, short month name.
    ''' </summary>
    Private Shared Function Caption(FromDate As Date, ToDate As Date) As String
        Return String.Format("{0}{1}[{2}-{3}]", EmployeeName, ControlChars.NewLine, Format(FromDate, "dd,MMM"), Format(ToDate, "dd,MMM"))
    End Function

    <Fact>
    Public Sub LeavePlanner_ShowsThePlansOfThePeriodAndOpensThePlanForm()
        Dim inside, outside As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' The first plan falls 2 to 5 days ahead, inside the −10 to 90 day window set below;
            ' the second falls 120 to 125 days ahead, outside it.
            inside = s.channel.LeavePlanSave(New LeavePlan With {.LeavePlanId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .EmployeeId = EmployeeId,
                                             .FromDate = Today.AddDays(2), .ToDate = Today.AddDays(5), .StatusId = 2}, PublicMdl.CurrentUser.UserId)
            outside = s.channel.LeavePlanSave(New LeavePlan With {.LeavePlanId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .EmployeeId = EmployeeId,
                                              .FromDate = Today.AddDays(120), .ToDate = Today.AddDays(125), .StatusId = 1}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim frm = CType(OpenFromDrawer("LeavePlanCalendarFrm"), LeavePlanCalendarFrm)
        Dim texts As New Dictionary(Of Integer, String)
        ' The handler records each appointment's text as the scheduler builds it, keyed by id; it
        ' is attached before the Refresh that raises it.
        AddHandler frm.SchedulerControl1.InitAppointmentDisplayText, Sub(sender, e) texts(CInt(e.Appointment.Id)) = e.Text
        frm.dtpFrom.DateTime = Today.AddDays(-10)
        frm.dtpTo.DateTime = Today.AddDays(90)
        frm.btnRefresh.PerformClick()
        ' After the refresh, the storage holds only the plans of the chosen period.
        Dim items = frm.SchedulerStorage2.Appointments.Items
        Assert.Contains(items, Function(a) CInt(a.Id) = inside)
        Assert.DoesNotContain(items, Function(a) CInt(a.Id) = outside)
        ' Refresh redraws the timeline, which raises the display-text event for the plans in view.
        frm.SchedulerControl1.Refresh()
        Assert.Equal(Caption(Today.AddDays(2), Today.AddDays(5)), texts(inside))

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim p = CType(f, LeavePlanFrm)
                                                          p.qbEmployee.EditValue = EmployeeId
                                                          Assert.Equal(EmployeeName, p.qbEmployee.QBText)
                                                          p.dtpFrom.DateTime = Today.AddDays(10)
                                                          p.dtpTo.DateTime = Today.AddDays(12)
                                                          p.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            frm.btnNew.PerformClick()
        End Using
        ' The new plan is found by its start date; Single fails if more than one stored
        ' appointment starts on that day.
        Dim added = frm.SchedulerStorage2.Appointments.Items.Single(Function(a) a.Start = Today.AddDays(10))
        Assert.Equal(Today.AddDays(12), added.End)
        ' The texts are cleared so that the caption read next comes from this redraw.
        texts.Clear()
        frm.SchedulerControl1.Refresh()
        Assert.Equal(Caption(Today.AddDays(10), Today.AddDays(12)), texts(CInt(added.Id)))

        ' A double-click on the first plan's bar (down the column of its second day) opens it.
        Dim opened As Integer = -1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim p = CType(f, LeavePlanFrm)
                                                          opened = p._RecordId
                                                          Assert.Equal(EmployeeName, p.qbEmployee.QBText)
                                                          p.dtpTo.DateTime = Today.AddDays(6)
                                                          p.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ' The width of the finest enabled scale is taken as one day's column.
            Dim dayWidth As Integer = frm.SchedulerControl1.Views.TimelineView.Scales.Last(Function(s) s.Enabled).Width
            ' The x position falls mid-column on the plan's second day, counted from the
            ' timeline's start; e.g. with a start ten days back, x = 13 × dayWidth + dayWidth \ 2.
            Dim x As Integer = (Today.AddDays(3) - frm.SchedulerControl1.Start.Date).Days * dayWidth + dayWidth \ 2
            ' The row of the bar isn't known, so the column is double-clicked every 5 pixels down
            ' until the plan form reports its record.
            For y As Integer = 0 To frm.SchedulerControl1.Height Step 5
                Ui.DoubleClickAt(frm.SchedulerControl1, x, y)
                If opened <> -1 Then Exit For
            Next
        End Using
        Assert.Equal(inside, opened)
        ' Moving the end date in the form and saving it shows up in the stored appointment's end.
        Assert.Equal(Today.AddDays(6), frm.SchedulerStorage2.Appointments.Items.Single(Function(a) CInt(a.Id) = inside).End)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LeavePlanList_KeepsThePlansOfTheProjectAndJobRoleEmployees()
        Dim UserId As Integer = PublicMdl.CurrentUser.UserId
        Dim CompanyId As Integer = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Using s As New WCFReference.WCFServiceProvider
            Dim ProjectId As Integer = s.channel.PRProjectSave(New PRProject With {.ProjectId = -1, .CompanyId = CompanyId, .ProjectName = "Planned project", .IsActive = True}, UserId)
            Dim JobRoleId As Integer = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .CompanyId = CompanyId, .JobRoleName = "Planned role"}, UserId)
            ' Employee 1 gets the new project and job role from today, and employee 2 gets
            ' neither.
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = EmployeeId, .ProjectId = ProjectId, .JobRoleId = JobRoleId, .FromDate = Today}}, UserId)
            Dim inProject = s.channel.LeavePlanSave(New LeavePlan With {.LeavePlanId = -1, .CompanyId = CompanyId, .EmployeeId = EmployeeId, .FromDate = Today.AddDays(200), .ToDate = Today.AddDays(201)}, UserId)
            Dim elsewhere = s.channel.LeavePlanSave(New LeavePlan With {.LeavePlanId = -1, .CompanyId = CompanyId, .EmployeeId = EmployeeId + 1, .FromDate = Today.AddDays(200), .ToDate = Today.AddDays(201)}, UserId)
            ' Each call lists the ids of the plans from 190 to 210 days ahead; -1 for the project
            ' or the job role applies no filter on it, as the unfiltered call shows.
            Dim planned = Function(Project As Integer, JobRole As Integer) s.channel.LeavePlanList(CompanyId, UserId, -1, Project, JobRole, Today.AddDays(190), Today.AddDays(210)).Select(Function(x) x.LeavePlanId).ToArray()
            Assert.Equal({inProject, elsewhere}, planned(-1, -1))
            Assert.Equal({inProject}, planned(ProjectId, -1))
            Assert.Equal({inProject}, planned(-1, JobRoleId))
            ' A project id with no employees assigned gives an empty list.
            Assert.Empty(planned(ProjectId + 1, -1))
        End Using
    End Sub

End Class
