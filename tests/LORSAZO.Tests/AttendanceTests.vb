Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.HR

''' <summary>
''' Attendance setup and the project timesheet: holidays (HR-10) and attendance statuses (HR-24) from their lists,
''' and a project's month of daily statuses (HR-33), whose empty days the server fills from the employee's job
''' role and the holidays, and whose save follows the payroll lock.
''' </summary>
<Collection("Server")>
Public Class AttendanceTests

    ''' <summary>
    ''' The employee with this id gets a job role on each new project, and the punch enrollment test
    ''' gives a device to it, so an employee with this id must exist on the server.
    ''' </summary>
    Private Const EmployeeId As Integer = 1
    ''' <summary>
    ''' These are status ids that the grid cells and saved days are compared with. The server fills
    ''' empty sheet days with them, so they must match the statuses it holds.
    ''' </summary>
    Private Const Present As Integer = 10, Holiday As Integer = 20, OutOfRole As Integer = 30, Absent As Integer = 40

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this call runs before every test.
    ''' The fixture is only taken so that the tests share the server collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    Private Shared Function NewName(Prefix As String) As String
        ' This gives names like "Project 1a2b3c4d", using the first eight hex digits of a new
        ' Guid. Runs against the same server then don't clash on the names that the lists and
        ' grids are searched by.
        Return Prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A new project whose job role the seeded employee holds from the day given on.</summary>
    Private Shared Function NewProject(FromDate As Date) As Integer
        Dim UserId As Integer = PublicMdl.CurrentUser.UserId, CompanyId As Integer = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Using s As New WCFReference.WCFServiceProvider
            ' An id of -1 is given for records not saved yet. Each save returns the id that the
            ' next call links to.
            Dim ProjectId As Integer = s.channel.PRProjectSave(New PRProject With {.ProjectId = -1, .CompanyId = CompanyId, .ProjectName = NewName("Project"), .IsActive = True}, UserId)
            Dim JobRoleId As Integer = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .CompanyId = CompanyId, .JobRoleName = NewName("Guard")}, UserId)
            ' The role starts on FromDate, and the sheet tests rely on that date. Days before it
            ' come back as OutOfRole, and later days come back as Absent unless they are holidays.
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = EmployeeId, .ProjectId = ProjectId, .JobRoleId = JobRoleId, .FromDate = FromDate}}, UserId)
            ' The project lists of the forms are read afresh, as in a new session.
            Lookups.ClearCache()
            ' The cache was cleared before returning, so a form opened after this call lists the
            ' new project.
            Return ProjectId
        End Using
    End Function

    ''' <summary>
    ''' The project and month are set before Refresh because the refresh loads the grid for what the
    ''' two pickers hold.
    ''' </summary>
    Private Shared Function OpenSheet(ProjectId As Integer, Month As Date) As PRProjectsSheetFrm
        Dim frm = CType(OpenFromDrawer("PRProjectsSheetFrm"), PRProjectsSheetFrm)
        frm.ddlProject.EditValue = ProjectId
        frm.dtpWKMonth.EditValue = Month
        ' The form is returned still open, and the caller must close it.
        frm.btnRefresh.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub HolidayJob_DrawerListFormSaveKeepsItsProjects()
        ' The project is made before the list opens so that the holiday form's project list
        ' already holds it.
        Dim ProjectId As Integer = NewProject(Today)
        Dim lst As ListCtl = CType(OpenFromDrawer("Holiday"), ListFrm).ListCtl1
        Dim name As String = NewName("National day")
        ' The handler fills the dialog that New opens, and Save and Close ends that dialog.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, HolidayFrm)
                                                          frm.txtName.Text = name
                                                          ' The holiday runs over two days, and the later date
                                                          ' must come back as the saved ToDate.
                                                          frm.dtpFrom.DateTime = New Date(2031, 2, 25)
                                                          frm.dtpTo.DateTime = New Date(2031, 2, 26)
                                                          frm.lstProjects.CheckIds(New List(Of Integer) From {ProjectId})
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' A handle below zero means the name was not found in the list after the save.
        Dim h As Integer = Ui.FocusRow(lst.grdView, "HolidayName", name)
        Assert.True(h >= 0)
        Using s As New WCFReference.WCFServiceProvider
            ' The stored record is fetched by the id that the grid row holds, so its project links
            ' are checked as the server keeps them.
            Dim saved = s.channel.HolidayRow(CInt(lst.grdView.GetRowCellValue(h, "HolidayId")))
            Assert.Equal(New Date(2031, 2, 26), saved.ToDate.Date)
            ' The one checked project must come back as the only linked id.
            Assert.Equal({ProjectId}, saved.ProjectIds.ToArray())
        End Using
        ' Closing the drawer's list window here keeps later tests from finding it open.
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub AttendanceStatusJob_DrawerListFormSaveAndReopen()
        Dim lst As ListCtl = CType(OpenFromDrawer("AttendanceStatus"), ListFrm).ListCtl1
        Dim name As String = NewName("Sick")
        ' The first watcher fills a new status and saves it. The second watcher checks what the
        ' reopened form shows.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AttendanceStatusFrm)
                                                          frm.txtName.Text = name
                                                          frm.txtStatusCode.Text = "S"
                                                          ' This value is checked on the server record at the
                                                          ' end, not in the form.
                                                          frm.txtProjectsAttendanceValue.Value = 0.5D
                                                          frm.clrBackColor.Color = Drawing.Color.Red
                                                          frm.chkIsUnPaidLeaveDay.Checked = True
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h As Integer = Ui.FocusRow(lst.grdView, "StatusName", name)
        Assert.True(h >= 0)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "StatusId"))
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AttendanceStatusFrm)
                                                          ' The sample label must show the status code typed
                                                          ' in, "S", and the saved colour must come back as
                                                          ' the same ARGB value.
                                                          Assert.Equal("S", frm.lblSample.Text)
                                                          Assert.Equal(Drawing.Color.Red.ToArgb(), frm.clrBackColor.Color.ToArgb())
                                                          Assert.True(frm.chkIsUnPaidLeaveDay.Checked)
                                                          f.Close()
                                                      End Sub}
            ' Double-clicking the row opens the saved status in the form again.
            Ui.DoubleClickRow(lst.grdView, "StatusId", id)
        End Using
        Using s As New WCFReference.WCFServiceProvider
            Assert.Equal(0.5D, s.channel.AttendanceStatusRow(id).ProjectsAttendanceValue)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub PunchEnrollmentJob_TheDeviceIsGivenToTheEmployeeChosen()
        ' The unique device text lets the form's field confirm that the opened record is this one.
        Dim device As String = NewName("Device")
        Dim id As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' The enrollment is saved with no employee. The form then gives it one.
            id = s.channel.PunchEnrollmentSave(New PunchEnrollment With {.EnrollmentId = -1, .DeviceID = device, .EnrollmentDate = Now}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("PunchEnrollment"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PunchEnrollmentFrm)
                                                          Assert.Equal(device, frm.txtDeviceId.Text)
                                                          ' The employee is chosen through the lookup's
                                                          ' EditValue, as a selection would set it.
                                                          frm.qbEmployee.EditValue = EmployeeId
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "EnrollmentId", id)
        End Using
        Using s As New WCFReference.WCFServiceProvider
            ' The record is read back by its id, and it must carry both the chosen employee and
            ' the unchanged device.
            Dim saved = s.channel.PunchEnrollmentRow(id, -1, "")
            Assert.Equal(EmployeeId, saved.EmployeeId)
            Assert.Equal(device, saved.DeviceID)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub ProjectSheet_FillsTheMonthFromRoleAndHolidaysAndSavesTheStatusesSet()
        ' The project's role starts on May 10 and a holiday falls on May 12. So day 9 comes back
        ' OutOfRole, day 11 comes back Absent, and day 12 comes back Holiday.
        Dim month As New Date(2031, 5, 1)
        Dim ProjectId As Integer = NewProject(New Date(2031, 5, 10))
        Using s As New WCFReference.WCFServiceProvider
            s.channel.HolidaySave(New Holiday With {.HolidayId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .HolidayName = NewName("Holiday"),
                                  .FromDate = New Date(2031, 5, 12), .ToDate = New Date(2031, 5, 12), .ProjectIds = New List(Of Integer) From {ProjectId}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim frm = OpenSheet(ProjectId, month)
        Dim v = frm.grdvCalDay
        ' Only the seeded employee holds a role on the new project, so the sheet has one row.
        Assert.Equal(1, v.DataRowCount)
        Assert.Equal(OutOfRole, CInt(v.GetRowCellValue(0, "att_9")))
        Assert.Equal(Absent, CInt(v.GetRowCellValue(0, "att_11")))
        Assert.Equal(Holiday, CInt(v.GetRowCellValue(0, "att_12")))
        ' The total is 1 with the filled statuses. Turning day 11 to Present raises it to 2, as
        ' asserted below.
        Assert.Equal(1D, CDec(v.GetRowCellValue(0, "AttTotal")))

        v.FocusedRowHandle = 0
        v.SetRowCellValue(0, "att_11", Present)
        ' The tar_ column of a day is saved as that day's TarQuantity, checked as 7 below.
        v.SetRowCellValue(0, "tar_11", 7)
        Assert.Equal(2D, CDec(v.GetRowCellValue(0, "AttTotal")))
        ' The watcher closes the message that the save shows, and it fails the test if an error
        ' window appears.
        Using w As New DialogWatcher
            frm.btnSave.PerformClick()
        End Using
        frm.Close()
        ' The edits were saved before closing, so the close goes through and the form is disposed.
        Assert.True(frm.IsDisposed)

        Using s As New WCFReference.WCFServiceProvider
            ' Reading day 11 straight from the server checks both the status and the quantity as
            ' saved.
            Dim day11 = s.channel.PRCalDayList(ProjectId, 2031, 5, -1).Single(Function(x) x.WKDayNum = 11)
            Assert.Equal(Present, day11.AttStatusId)
            Assert.Equal(7D, day11.TarQuantity)
        End Using
    End Sub

    <Fact>
    Public Sub DraftSheet_IsKeptApartFromTheSheetAndResetEmptiesIt()
        ' The role starts on June 1, so day 3 of June is filled as Absent in the sheet.
        Dim ProjectId As Integer = NewProject(New Date(2031, 6, 1))
        Dim frm = CType(OpenFromDrawer("PRProjectsSheetTempFrm"), PRProjectsSheetTempFrm)
        frm.ddlProject.EditValue = ProjectId
        frm.dtpWKMonth.EditValue = New Date(2031, 6, 1)
        frm.btnRefresh.PerformClick()
        frm.grdvCalDay.FocusedRowHandle = 0
        frm.grdvCalDay.SetRowCellValue(0, "att_3", Present)
        Using w As New DialogWatcher
            frm.btnSave.PerformClick()
        End Using
        ' This gives day 3's status from the draft list when True and from the sheet's list when
        ' False.
        Dim day3 = Function(Draft As Boolean)
                       Using s As New WCFReference.WCFServiceProvider
                           If Draft Then Return s.channel.PRCalDayTempList(ProjectId, 2031, 6, -1).Single(Function(x) x.WKDayNum = 3).AttStatusId
                           Return s.channel.PRCalDayList(ProjectId, 2031, 6, -1).Single(Function(x) x.WKDayNum = 3).AttStatusId
                       End Using
                   End Function
        Assert.Equal(Present, day3(True))
        ' Saving the draft changes only the draft. The sheet still has the filled Absent for day
        ' 3.
        Assert.Equal(Absent, day3(False))

        ' Answering Yes confirms the reset question that Delete asks.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            frm.btnDelete.PerformClick()
        End Using
        ' After the reset, the draft's day 3 is filled again like an empty day, so it comes back
        ' Absent.
        Assert.Equal(Absent, day3(True))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DraftSheet_KeepsItsEditWhenTheMonthChangeIsCancelled()
        Dim ProjectId As Integer = NewProject(New Date(2031, 9, 1))
        Dim frm = CType(OpenFromDrawer("PRProjectsSheetTempFrm"), PRProjectsSheetTempFrm)
        frm.ddlProject.EditValue = ProjectId
        frm.dtpWKMonth.EditValue = New Date(2031, 9, 1)
        frm.btnRefresh.PerformClick()
        frm.grdvCalDay.FocusedRowHandle = 0
        frm.grdvCalDay.SetRowCellValue(0, "att_3", Present)
        ' Cancelling the question that the month change asks must leave both the month and the
        ' unsaved edit in place.
        Using w As New DialogWatcher With {.Answer = DialogResult.Cancel}
            frm.btnNexMonth.PerformClick()
        End Using
        Assert.Equal(New Date(2031, 9, 1), frm.dtpWKMonth.DateTime)
        Assert.Equal(Present, CInt(frm.grdvCalDay.GetRowCellValue(0, "att_3")))
        ' Answering No to the question on close lets the form close without saving the edit.
        Using w As New DialogWatcher With {.Answer = DialogResult.No}
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProjectSheet_OfALockedPayrollMonthCannotBeSaved()
        ' The year 2033 keeps this locked month apart from the months that the other sheet tests
        ' use.
        Dim ProjectId As Integer = NewProject(New Date(2033, 7, 1))
        Using s As New WCFReference.WCFServiceProvider
            s.channel.PayrollMonthLock(PublicMdl.CurrentUser.CurrentCompany.CompanyId, 2033, 7, True)
        End Using
        Dim frm = OpenSheet(ProjectId, New Date(2033, 7, 1))
        Assert.False(frm.btnSave.Enabled)
        Assert.False(frm.btnImport.Enabled)
        ' Save is enabled again as soon as the month picker moves to an unlocked month, with no
        ' refresh.
        frm.dtpWKMonth.EditValue = New Date(2033, 8, 1)
        Assert.True(frm.btnSave.Enabled)
        frm.Close()
    End Sub

End Class
