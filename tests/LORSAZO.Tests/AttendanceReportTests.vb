Imports System.IO
Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.HR

''' <summary>
''' Attendance from the main window: punches migrated from the attendance device's file (HR-26) and listed (HR-27),
''' the attendance report's days, lateness and post to P&amp;D (HR-28), a day entered by hand from it (HR-29), and the
''' civil-ID card read from the reader's file (HR-05).
''' </summary>
<Collection("Server")>
Public Class AttendanceReportTests

    ''' <summary>
    ''' Shift ids and check-status values as the server under test uses them; the asserts compare
    ''' against them directly.
    ''' </summary>
    Private Const MorningShift As Integer = 1, SplitShift As Integer = 2
    Private Const Late As Integer = 2, Early As Integer = 3, OnTime As Integer = 1
    Private ReadOnly fx As ServerFixture

    Public Sub New(fx As ServerFixture)
        Me.fx = fx
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>A new employee of the company on the shift, with a monthly salary of 930, enrolled to a new device id.</summary>
    Private Shared Function NewEmployee(ShiftId As Integer, ByRef DeviceId As String) As Integer
        ' Eight characters of a new GUID give each employee its own device id, so punches in the
        ' log can only match this employee.
        DeviceId = "D" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using s As New WCFReference.WCFServiceProvider
            ' EmployeeId -1 creates the employee; the contract's 930 is the monthly salary the P&D
            ' deduction is worked from.
            Dim id = s.channel.EmployeeSave(New Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .ShiftId = ShiftId,
                .EmployeeName = "Att " & DeviceId, .Contracts = New List(Of EmployeeContract) From {New EmployeeContract With {.TransTypeId = 1, .Amount = 930D}}}, PublicMdl.CurrentUser.UserId)
            ' Migration moves only punches of enrolled device ids, which is why the UNKNOWN line
            ' in MigrateMarch is left out.
            s.channel.PunchEnrollmentSave(New PunchEnrollment With {.EnrollmentId = -1, .EmployeeId = id, .DeviceID = DeviceId, .EnrollmentDate = Now}, PublicMdl.CurrentUser.UserId)
            Return id
        End Using
    End Function

    ''' <summary>Writes the device's log and migrates it from the Punch Migration window; returns the window.</summary>
    Private Function Migrate(ParamArray Lines() As String) As PunchMigrationFrm
        ' The server reads the device's log from its own folder; without the file migration fails,
        ' as PunchMigration_ReportsADeviceThatCantBeRead checks.
        File.WriteAllLines(Path.Combine(fx.ServerFolder, "AttendanceDevice.txt"), Lines)
        Dim frm = CType(OpenFromDrawer("PunchMigrationFrm"), PunchMigrationFrm)
        Using w As New DialogWatcher
            frm.btnMigrate.PerformClick()
        End Using
        Return frm
    End Function

    ''' <summary>
    ''' In March 2032 (the 1st a Monday): the morning-shift employee (8-16) is 10 minutes late on the 1st, 10 early in
    ''' and 30 after on the 2nd, absent on the 3rd; the split-shift employee (8-12, 16-20) is 5 late and 10 early in
    ''' the second period of the 1st.
    ''' </summary>
    Private Function MigrateMarch(ByRef Morning As Integer, ByRef SplitOne As Integer) As PunchMigrationFrm
        Dim d1 As String = Nothing, d2 As String = Nothing
        Morning = NewEmployee(MorningShift, d1)
        SplitOne = NewEmployee(SplitShift, d2)
        ' Eight lines belong to the two enrolled ids and one to an id no employee is enrolled to.
        Return Migrate(d1 & ",2032-03-01 08:10", d1 & ",2032-03-01 16:00", d1 & ",2032-03-02 07:50", d1 & ",2032-03-02 16:30",
                       d2 & ",2032-03-01 08:00", d2 & ",2032-03-01 12:00", d2 & ",2032-03-01 16:05", d2 & ",2032-03-01 19:50", "UNKNOWN,2032-03-01 08:00")
    End Function

    Private Shared Function Refresh(frm As AttendanceReportFrm, Tab As DevExpress.XtraTab.XtraTabPage) As List(Of Attendance)
        frm.tabControl.SelectedTabPage = Tab
        frm.dtpFrom.DateTime = New Date(2032, 3, 1)
        frm.dtpTo.DateTime = New Date(2032, 3, 5)
        frm.btnRefresh.PerformClick()
        ' The grid is the first control on the tab; only data rows are read, handles 0 up to
        ' DataRowCount - 1.
        Dim v = CType(CType(Tab.Controls(0), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
        Return Enumerable.Range(0, v.DataRowCount).Select(Function(h) CType(v.GetRow(h), Attendance)).ToList()
    End Function

    Private Shared Function Day(Rows As List(Of Attendance), EmployeeId As Integer, d As Integer) As Attendance
        ' Single fails the test when an employee has no row, or more than one, for that day.
        Return Rows.Single(Function(x) x.EmployeeId = EmployeeId AndAlso x.WKDate.Date = New Date(2032, 3, d))
    End Function

    Private Shared Function StatusId(Code As String) As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' Looks the id up by code on the server instead of assuming it.
            Return s.channel.AttendanceStatusList(False).Single(Function(x) x.StatusCode = Code).StatusId
        End Using
    End Function

    <Fact>
    Public Sub PunchMigration_MovesTheDevicePunchesOfEnrolledEmployeesOnce_AndTheyAreListed()
        Dim morning, splitOne As Integer
        Dim frm = MigrateMarch(morning, splitOne)
        ' Each migration run is a row; the last one is the run just made.
        Dim runs = frm.GridView1.DataRowCount
        ' Eight punches, not nine: the UNKNOWN line has no enrolled employee; the latest of them
        ' is 16:30 on the 2nd.
        Assert.Equal(8, CInt(frm.GridView1.GetRowCellValue(runs - 1, "PunchCount")))
        Assert.Equal(New Date(2032, 3, 2, 16, 30, 0), CDate(frm.GridView1.GetRowCellValue(runs - 1, "LastPunch")))
        Using w As New DialogWatcher
            frm.btnMigrate.PerformClick()
        End Using
        ' Migrating the same file again adds no row, so punches already moved are not moved twice.
        Assert.Equal(runs, frm.GridView1.DataRowCount)
        frm.Close()

        Dim report = CType(OpenFromDrawer("AttendanceReportFrm"), AttendanceReportFrm)
        Dim punches = Refresh(report, report.tabPunches)
        ' All four punches of the split-shift employee on the 1st are listed.
        Assert.Equal(4, punches.Where(Function(x) x.EmployeeId = splitOne).Count())
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim lst = CType(f, PunchesListReportFrm)
                                                          Assert.Equal(2, lst.grdvPunches.DataRowCount)
                                                          Assert.Equal(New Date(2032, 3, 2, 7, 50, 0), CDate(lst.grdvPunches.GetRowCellValue(0, "PunchTime")))
                                                          f.Close()
                                                      End Sub}
            ' Double-clicking the morning employee's 07:50 punch opens that employee's punches of
            ' the day, 07:50 and 16:30, hence two rows with 07:50 first.
            Ui.DoubleClickRow(report.grdvPunches, "PunchTime", New Date(2032, 3, 2, 7, 50, 0))
        End Using
        report.Close()
    End Sub

    <Fact>
    Public Sub AttendanceReport_ShowsTheDaysAndLateness_AndPostsTheSummaryToPD()
        Dim morning, splitOne As Integer
        MigrateMarch(morning, splitOne).Close()
        Dim frm = CType(OpenFromDrawer("AttendanceReportFrm"), AttendanceReportFrm)

        Dim days = Refresh(frm, frm.tabDetailed)
        Assert.True(frm.bndDetailedShift2.Visible)
        Dim first = Day(days, morning, 1)
        ' 08:10 against the 08:00 start is 10 late; 16:00 out is on time with no early minutes.
        Assert.Equal({Late, 10, OnTime, 0}, {first.CheckIn1Status, first.CheckIn1LateMin, first.CheckOut1Status, first.CheckOut1EarlyMin})
        Dim second = Day(days, morning, 2)
        ' 07:50 in is 10 minutes before the start and 16:30 out is 30 after the end.
        Assert.Equal({10, 30}, {second.CheckIn1ExtraMin, second.CheckOut1ExtraMin})
        ' No punches on the 3rd make it absent; the 5th, a Friday, is a weekend day with no
        ' minutes counted.
        Assert.Equal(StatusId("A"), Day(days, morning, 3).LeaveStatusId)
        Assert.Equal(StatusId("WE"), Day(days, morning, 5).LeaveStatusId)
        Assert.Equal(0, Day(days, morning, 5).Overall)
        Dim split = Day(days, splitOne, 1)
        ' The first period, 08:00 to 12:00, is on time; 16:05 is 5 late and 19:50 10 early for the
        ' 16-20 period.
        Assert.Equal({OnTime, Late, 5, Early, 10}, {split.CheckOut1Status, split.CheckIn2Status, split.CheckIn2LateMin, split.CheckOut2Status, split.CheckOut2EarlyMin})

        Dim summary = Refresh(frm, frm.tabSummary)
        Dim m = summary.Single(Function(x) x.EmployeeId = morning)
        ' 40 extra, 10 late and the 480 minutes of the 3rd and of the 4th lost.
        Assert.Equal({10, 10, 30, 40 - 10 - 960}, {m.CheckIn1LateMin, m.CheckIn1ExtraMin, m.CheckOut1ExtraMin, m.Overall})
        ' -930 minutes over the 480-minute shift is -1.9375 days, shown as -1.94.
        Assert.Equal(-1.94D, m.OverallDays)
        Assert.Contains(summary, Function(x) x.EmployeeId = splitOne AndAlso x.CheckOut2EarlyMin = 10)

        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            frm.btnPostToPD.PerformClick()
        End Using
        frm.Close()
        Using s As New WCFReference.WCFServiceProvider
            ' Looks for the posting dated the 5th, the last day of the report's range.
            Dim posted = s.channel.AdditionDeductionList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, New Date(2032, 3, 5), New Date(2032, 3, 5), -1, True, False).
                Cast(Of AdditionDeduction)().Single(Function(x) x.EmployeeId = morning)
            ' 930 over the 31 days of March is 30 a day; 930 minutes lost of a 480-minute shift.
            Assert.Equal(2, posted.ADTypeId)
            ' 30 a day times 930/480 = 1.9375 days gives 58.125; the unrounded days are used,
            ' since 30 times 1.94 would be 58.2.
            Assert.Equal(58.125D, posted.Amount)
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceEnteredByHand_FromTheReportsDay_TakesThePlaceOfItsPunches()
        Dim morning, splitOne As Integer
        MigrateMarch(morning, splitOne).Close()
        Dim frm = CType(OpenFromDrawer("AttendanceReportFrm"), AttendanceReportFrm)
        Dim days = Refresh(frm, frm.tabDetailed)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim att = CType(f, AttendanceFrm)
                                                          Assert.Equal(morning, att.qbEmployee.EditValue)
                                                          att.dtpCheckIn1.EditValue = New Date(2000, 1, 1, 8, 0, 0)
                                                          att.dtpCheckOut1.EditValue = New Date(2000, 1, 1, 15, 0, 0)
                                                          Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, att.DetailsBarCtl1.btnSaveClose.Visibility)
                                                          att.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ' Focuses the morning employee's row for the 3rd, the absent day; Enter opens it in
            ' AttendanceFrm for entry by hand.
            frm.grdvDetailed.FocusedRowHandle = Enumerable.Range(0, frm.grdvDetailed.DataRowCount).First(Function(h) CType(frm.grdvDetailed.GetRow(h), Attendance).Equals(Day(days, morning, 3)))
            Ui.PressKey(frm.grdDetailed, Keys.Enter)
        End Using
        Dim third = Day(CType(frm.grdDetailed.DataSource, List(Of Attendance)), morning, 3)
        Assert.True(third.AttendanceId > 0)
        ' The saved day has a record (id above 0), a leave status of -1 instead of absent's, and
        ' 15:00 out against the 16:00 end is 60 minutes early.
        Assert.Equal({-1, Early, 60}, {third.LeaveStatusId, third.CheckOut1Status, third.CheckOut1EarlyMin})
        frm.Close()
    End Sub

    <Fact>
    Public Sub PunchMigration_ReportsADeviceThatCantBeRead()
        Dim device = Path.Combine(fx.ServerFolder, "AttendanceDevice.txt")
        Dim ErrMsg As String = ""
        File.Delete(device)
        Using s As New WCFReference.WCFServiceProvider
            ' With no device file the server returns -1 and an error message; a line whose time
            ' can't be read also gives -1.
            Assert.Equal(-1, s.channel.MigratePunches(ErrMsg))
            Assert.Contains("No attendance device", ErrMsg)
            File.WriteAllText(device, "D1,not a time")
            Assert.Equal(-1, s.channel.MigratePunches(ErrMsg))
        End Using
        File.Delete(device)
    End Sub

    <Fact>
    Public Sub CIDReader_ReadsTheCardPutInTheReader()
        Try
            ' The reader stub keeps its card in CivilIdCard.txt in the working folder, and the
            ' window lists its single reader.
            Dim frm = CType(OpenFromDrawer("CIDReaderFrm"), CIDReaderFrm)
            Dim ctl = frm.CidReaderCtrl1
            Assert.Equal(1, ctl.ddlReaders.Properties.Items.Count)
            File.WriteAllLines("CivilIdCard.txt", {"CIVIL-NO=289010112345", "English_Name_Full=Test Holder"})
            ' Enter in the civil-ID box reads the card just written, filling in the number and
            ' logging the English name as the Latin name.
            Ui.PressKey(ctl.txtCivilIDNo, Keys.Enter)
            Assert.Equal("289010112345", ctl.txtCivilIDNo.Text)
            Assert.Contains("Latin Name: Test Holder", ctl.txtLog.Text)
            frm.Close()
        Finally
            ' Removes the card even when an assert fails, so no card is left in the reader for
            ' later runs.
            File.Delete("CivilIdCard.txt")
        End Try
    End Sub

End Class
