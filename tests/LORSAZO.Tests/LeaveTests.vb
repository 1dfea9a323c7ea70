Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR

''' <summary>
''' Leave requests (HR-17): the annual leave list of the drawer opens the leave form, whose dates give the leave's days
''' (Friday the weekend, Saturday the rest day, stored holidays), saved and read back, and shown on the leave planner;
''' the rules of the days and of the employee's annual balance.
''' </summary>
<Collection("Server")>
Public Class LeaveTests

    ''' <summary>The employees of the seed: the first has no leave terms, the second joined on 1 Jan 2020 with 30 days a
    ''' year, an opening balance of 5 and at most 60 days carried.</summary>
    Private Const EmployeeId As Integer = 1
    Private Const TermsEmployeeId As Integer = 2

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>A Sunday of this year (the lists' default period), away from the planner tests' periods.</summary>
    Private Shared Function ThisYearsSunday() As Date
        Dim d As New Date(Today.Year, If(Today.Month >= 4, 1, 11), 1)
        While d.DayOfWeek <> DayOfWeek.Sunday
            d = d.AddDays(1)
        End While
        Return d
    End Function

    Private Shared Function NewLeave(Employee As Integer, Type As hrLeaveType, FromDate As Date, ToDate As Date) As Leave
        Return New Leave With {.LeaveId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .EmployeeId = Employee, .LeaveTypeId = Type,
                               .FromDate = FromDate, .ToDate = ToDate, .LeaveStatusId = 2}
    End Function

    <Fact>
    Public Sub AnnualLeaveJob_DatesGiveTheDays_SavedLeaveReopensAndShowsOnThePlanner()
        Dim start = ThisYearsSunday()
        Dim lst As ListCtl = CType(OpenFromDrawer("AnnualLeave"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, LeaveFrm)
                                                          Assert.True(frm.ddlLeaveType.Properties.ReadOnly)
                                                          frm.qbEmployee.EditValue = EmployeeId
                                                          frm.dtpFrom.DateTime = start
                                                          frm.dtpTo.DateTime = start.AddDays(11)
                                                          Assert.Equal(12D, frm.txtCalendarDays.Value)
                                                          Assert.Equal(1D, frm.txtWeekends.Value)
                                                          Assert.Equal(1D, frm.txtRestDays.Value)
                                                          Assert.Equal(10D, frm.txtLeaveDays.Value)
                                                          Assert.Equal(12, frm.grdvLeaveDays.DataRowCount)
                                                          ' The first employee has no balance, so the days are unpaid.
                                                          Assert.Equal(10D, frm.txtUnPaid.Value)
                                                          frm.txtContactInfo.Text = "+965 5555 0000"
                                                          frm.tabs.SelectedTabPage = frm.tabExpenses
                                                          Assert.Equal(10D, frm.txtBTLeaveDays.Value)
                                                          frm.txtBTPerDiem.Value = 15
                                                          frm.txtBTTicket.Value = 120
                                                          frm.txtBTAdvancedPayment.Value = 100
                                                          Assert.Equal(270D, frm.txtTotalExpenses.Value)
                                                          Assert.Equal(170D, frm.txtBTDue.Value)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
            Assert.Empty(w.Errors)
        End Using
        Dim h = Ui.FocusRow(lst.grdView, "FromDate", start)
        Assert.True(h >= 0)
        Dim id = CInt(lst.grdView.GetRowCellValue(h, "LeaveId"))

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, LeaveFrm)
                                                          Assert.Equal(EmployeeId, frm.qbEmployee.EditValue)
                                                          Assert.Equal(start.AddDays(11), frm.dtpTo.DateTime)
                                                          Assert.Equal(10D, frm.txtLeaveDays.Value)
                                                          Assert.Equal(12, frm.grdvLeaveDays.DataRowCount)
                                                          Assert.Equal("+965 5555 0000", frm.txtContactInfo.Text)
                                                          Assert.Equal(270D, frm.txtTotalExpenses.Value)
                                                          f.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "LeaveId", id)
            Assert.Empty(w.Errors)
        End Using
        lst.ParentForm.Close()

        Dim cal = CType(OpenFromDrawer("LeavePlanCalendarFrm"), LeavePlanCalendarFrm)
        cal.dtpFrom.DateTime = start.AddDays(-5)
        cal.dtpTo.DateTime = start.AddDays(20)
        cal.btnRefresh.PerformClick()
        Dim vacation = cal.SchedulerStorage2.Appointments.Items.Single(Function(a) CInt(a.Id) = -id)
        Assert.Equal(start, vacation.Start)

        ' A double-click on the vacation's bar opens the leave for any leave type, saved under the vacation permissions.
        Dim opened As Integer = -1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, LeaveFrm)
                                                          opened = frm._RecordId
                                                          Assert.False(frm.ddlLeaveType.Properties.ReadOnly)
                                                          Assert.Equal(CInt(hrLeaveType.AnnualLeave), CInt(frm.ddlLeaveType.EditValue))
                                                          Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, frm.DetailsBarCtl1.btnSaveClose.Visibility)
                                                          frm.txtNote.Text = "Seen on the planner"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            cal.SchedulerControl1.Start = start
            cal.SchedulerControl1.Refresh()
            Dim dayWidth As Integer = cal.SchedulerControl1.Views.TimelineView.Scales.Last(Function(x) x.Enabled).Width
            For y As Integer = 0 To cal.SchedulerControl1.Height Step 5
                Ui.DoubleClickAt(cal.SchedulerControl1, dayWidth + dayWidth \ 2, y)
                If opened <> -1 Then Exit For
            Next
            Assert.Empty(w.Errors)
        End Using
        Assert.Equal(id, opened)
        cal.Close()
        Using s As New WCFReference.WCFServiceProvider
            Assert.Equal("Seen on the planner", s.channel.LeaveRow(id).Note)
        End Using
    End Sub

    <Fact>
    Public Sub LeaveDays_HolidaysAndDaysOffAreNotLeaveDays_AndTheResumeDateIsTheNextWorkingDay()
        Using s As New WCFReference.WCFServiceProvider
            ' Tuesday 4 March 2025 is a holiday; Thursday 6 March ends the leave, so work resumes on Sunday 9 March.
            s.channel.HolidaySave(New Holiday With {.HolidayId = -1, .HolidayName = "Test holiday", .FromDate = #3/4/2025#, .ToDate = #3/4/2025#}, PublicMdl.CurrentUser.UserId)
            Dim l = s.channel.LeaveCalculate(NewLeave(TermsEmployeeId, hrLeaveType.SickLeave, #2/28/2025#, #3/6/2025#))
            Assert.Equal(7, l.LeaveCalendarDays)
            Assert.Equal(1, l.Weekends)
            Assert.Equal(1, l.RestDays)
            Assert.Equal(1, l.Holidays)
            Assert.Equal(4, l.LeaveTotalDays)
            Assert.Equal(#3/9/2025#, l.SupposedResumeDate)
            Dim holiday = l.LeaveDays.Single(Function(d) d.WKDate = #3/4/2025#)
            Assert.True(holiday.IsNonWorkingDay)
            Assert.Equal("Test holiday", holiday.RBLeaveType)
            ' A sick leave is paid and leaves the annual balance as it was.
            Assert.Equal(4, l.PaidDays)
            Assert.Equal(l.NetBalance, l.NewBalance)
        End Using
    End Sub

    <Fact>
    Public Sub AnnualBalance_EarnedLessEarlierLeaves_CappedAndLost_PaysOnlyWhatItCovers()
        Dim UserId = PublicMdl.CurrentUser.UserId
        Using s As New WCFReference.WCFServiceProvider
            ' Early in 2021 the balance is the opening 5 and a year's earning, under the most carried.
            Dim early = s.channel.LeaveCalculate(NewLeave(TermsEmployeeId, hrLeaveType.AnnualLeave, #1/3/2021#, #1/3/2021#))
            Assert.Equal(5D + Math.Round(CDec((#1/3/2021# - #1/1/2020#).Days) * 30D / 365D, 2), early.Balance)
            Assert.Equal(0D, early.LostBalance)
            Assert.Equal(early.Balance - 1, early.NewBalance)

            ' By June 2025 more than 60 days are due: the rest is lost.
            Dim june = NewLeave(TermsEmployeeId, hrLeaveType.AnnualLeave, #6/1/2025#, #6/5/2025#)
            Dim before = s.channel.LeaveCalculate(june)
            Assert.True(before.Balance > 60D)
            Assert.Equal(before.Balance - 60D, before.LostBalance)
            Assert.Equal(60D, before.NetBalance)

            ' An earlier annual leave's paid days come off the balance; deleted, they come back.
            Dim earlier = s.channel.LeaveSave(NewLeave(TermsEmployeeId, hrLeaveType.AnnualLeave, #5/4/2025#, #5/8/2025#), UserId)
            Assert.Equal(before.Balance - 5D, s.channel.LeaveCalculate(june).Balance)
            Dim overlap = Assert.ThrowsAny(Of System.ServiceModel.FaultException)(Sub() s.channel.LeaveSave(NewLeave(TermsEmployeeId, hrLeaveType.SickLeave, #5/8/2025#, #5/10/2025#), UserId))
            Assert.Equal("The employee already has a leave in this period.", overlap.Message)
            Dim msg As String = ""
            s.channel.DeleteOrRestoreRow(ListType.AnnualLeave, 0, "LeaveId", earlier, msg, True)
            Assert.Equal(before.Balance, s.channel.LeaveCalculate(june).Balance)

            ' Thirteen working weeks are more than the 60 days of net balance: the rest is unpaid.
            Dim longLeave = s.channel.LeaveCalculate(NewLeave(TermsEmployeeId, hrLeaveType.AnnualLeave, #6/1/2025#, #8/28/2025#))
            Assert.Equal(65, longLeave.LeaveTotalDays)
            Assert.Equal(60, longLeave.PaidDays)
            Assert.Equal(5, longLeave.UnPaidDays)
            Assert.Equal(0D, longLeave.NewBalance)
            Dim unpaid = NewLeave(TermsEmployeeId, hrLeaveType.AnnualLeave, #6/1/2025#, #6/5/2025#)
            unpaid.IsUnPaidLeave = True
            Assert.Equal(0, s.channel.LeaveCalculate(unpaid).PaidDays)
        End Using
    End Sub

End Class
