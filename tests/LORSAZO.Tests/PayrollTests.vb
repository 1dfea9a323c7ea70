Imports System.ServiceModel
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports LORSAZO
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' Payroll jobs from the main window: the monthly payroll (generate from the contracts, save, lock, post), leave pay,
''' settlements and their prints, project payroll and costing, sales insurance and the indemnity calculator; then the
''' payroll rules they rest on.
''' </summary>
<Collection("Server")>
Public Class PayrollTests

    ''' <summary>
    ''' As in the other server tests, xUnit builds the class anew for each test, so this runs before
    ''' every test. The Server fixture is shared through the collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Saves a new employee (id -1) of the current company and returns the id the server gives it.
    ''' Contract is read in pairs, transaction type then amount, so (1, 500, 2, 120) adds a type 1
    ''' line of 500 and a type 2 line of 120. An odd count reads past the end of the array and
    ''' throws. As the tests use them, type 1 is the basic salary, type 2 an allowance and type 3 a
    ''' deduction.
    ''' </summary>
    Private Shared Function NewEmployee(Name As String, JoiningDate As Date, PolicyId As Integer, ParamArray Contract() As Decimal) As Integer
        Dim e As New Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .EmployeeName = Name,
            .JoiningDate = JoiningDate, .PolicyId = PolicyId, .Contracts = New List(Of EmployeeContract)}
        ' Step 2 walks the pairs. The type is held in the Decimal array and converted with CInt.
        For i As Integer = 0 To Contract.Length - 1 Step 2
            e.Contracts.Add(New EmployeeContract With {.TransTypeId = CInt(Contract(i)), .Amount = Contract(i + 1)})
        Next
        Using s As New WCFServiceProvider
            Return s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>
    ''' Six hex characters of a new GUID are added to names so each run's records differ from those
    ''' of earlier runs.
    ''' </summary>
    Private Shared Function Tag() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 6)
    End Function

    ''' <summary>Gives the employee annual leave of the days a year.</summary>
    Private Shared Sub GiveAnnualLeave(EmployeeId As Integer, Days As Integer)
        ' The employee is read, changed and saved whole, so the save keeps the fields the test
        ' does not touch.
        Using s As New WCFServiceProvider
            Dim e = s.channel.EmployeeRow(EmployeeId)
            e.AnnualLeaveDays = Days
            s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
    End Sub

    ''' <summary>The employees' payroll of the month generated, saved and locked.</summary>
    Private Shared Sub LockMonth(Month As Date, ParamArray EmployeeIds() As Integer)
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        ' Each employee's row is generated and saved before the month is saved and locked, because
        ' PayrollSave into a locked month faults. Single requires the generation for one employee
        ' id to return exactly one row.
        Using s As New WCFServiceProvider
            For Each id In EmployeeIds
                s.channel.PayrollSave(s.channel.PayrollGenerate(company, uid, Month.Year, Month.Month, id).Single(), company, Month.Year, Month.Month, uid)
            Next
            s.channel.PayrollMonthSave(company, Month.Year, Month.Month)
            s.channel.PayrollMonthLock(company, Month.Year, Month.Month, True)
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyPayroll_GeneratesFromTheContractsByWorkingDays_SavesAndLocksTheMonth()
        ' March has 31 days, which is the denominator of the working days checked below.
        Dim month As New Date(2031, 3, 1)
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Three employees: one in service all month with 500 basic and 120 allowance, one joining
        ' on the 17th with 310, and one joining the month after.
        Dim full = NewEmployee("Full month " & tag, New Date(2020, 1, 1), 0, 1, 500D, 2, 120D)
        Dim joined = NewEmployee("Joined 17th " & tag, New Date(2031, 3, 17), 0, 1, 310D)
        Dim later = NewEmployee("Joins April " & tag, New Date(2031, 4, 1), 0, 1, 400D)

        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = month
        ' The generate options dialog is accepted as soon as it opens.
        Using w As New DialogWatcher With {.Handler = Sub(f) CType(f, PayrollGenerateOptionsFrm).btnOK.PerformClick()}
            frm.btnGeneratePayroll.PerformClick()
        End Using
        Dim v = frm.grdvPayroll
        Dim h = Ui.FocusRow(v, "EmployeeId", full)
        ' For the full month, 500 + 120 = 620 net, and the type 2 amount sits in column tt_2.
        Assert.Equal(620D, CDec(v.GetRowCellValue(h, "NetSalary")))
        Assert.Equal(120D, CDec(v.GetRowCellValue(h, "tt_2")))
        h = Ui.FocusRow(v, "EmployeeId", joined)
        ' Joining on the 17th leaves days 17 to 31, which is 15 of 31. So 310 × 15 / 31 = 150
        ' appears in the type 1 column tt_1.
        Assert.Equal("15/31", v.GetRowCellValue(h, "WorkingDaysDisplay"))
        Assert.Equal(150D, CDec(v.GetRowCellValue(h, "tt_1")))
        ' An employee who joins after the month has no row, and -1 is read as no match.
        Assert.Equal(-1, Ui.FocusRow(v, "EmployeeId", later))

        Using w As New DialogWatcher
            frm.btnLock.PerformClick()
        End Using
        ' Once the month is locked, the window offers Unlock and hides Save.
        Assert.Equal(BarItemVisibility.Always, frm.btnUnLock.Visibility)
        Assert.Equal(BarItemVisibility.Never, frm.btnSave.Visibility)
        Using s As New WCFServiceProvider
            Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' The server agrees with the window. The month is locked, the saved row keeps the
            ' prorated 150 and has its net in words, and saving that row again into the locked
            ' month is refused with a fault.
            Assert.True(s.channel.PayrollMonthRow(company, -1, 2031, 3).IsLocked)
            Dim saved = s.channel.PayrollList(company, PublicMdl.CurrentUser.UserId, 2031, 3).Single(Function(x) x.EmployeeId = joined)
            Assert.Equal(150D, saved.NetSalary)
            Assert.False(String.IsNullOrEmpty(saved.NetSalaryInWords))
            Assert.ThrowsAny(Of FaultException)(Sub() s.channel.PayrollSave(saved, company, 2031, 3, PublicMdl.CurrentUser.UserId))
        End Using

        ' A locked month is not generated again: the grid keeps the saved payroll.
        Using w As New DialogWatcher
            ' Exactly one window must appear and close during the click. Afterwards the grid must
            ' still hold the full-month employee's saved row.
            frm.btnGeneratePayroll.PerformClick()
            Assert.Equal(1, w.Closed.Count)
        End Using
        Assert.True(Ui.FocusRow(v, "EmployeeId", full) >= 0)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MonthlyPayroll_PaysTheLockedMonthsBalancesAsHRPayments_ThenUnpostsThem()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim id = NewEmployee("Posted " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2020, 1, 1), 0, 1, 450D)
        Using s As New WCFServiceProvider
            ' The month is generated, saved and locked directly on the server, the same steps as
            ' LockMonth, for an employee on a 450 basic salary.
            s.channel.PayrollSave(s.channel.PayrollGenerate(company, PublicMdl.CurrentUser.UserId, 2031, 7, id).Single(), company, 2031, 7, PublicMdl.CurrentUser.UserId)
            s.channel.PayrollMonthSave(company, 2031, 7)
            s.channel.PayrollMonthLock(company, 2031, 7, True)
        End Using
        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = New Date(2031, 7, 1)
        ' The watcher answers Yes while the window is refreshed, posted and unposted.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            frm.btnRefresh.PerformClick()
            Dim h = Ui.FocusRow(frm.grdvPayroll, "EmployeeId", id)
            ' Before posting, the whole 450 net is the balance. Posting to HR payments pays it
            ' (paid 450, balance 0), and Unpost All brings the balance back to 450. The row is
            ' looked up again after each click.
            Assert.Equal(450D, CDec(frm.grdvPayroll.GetRowCellValue(h, "Balance")))
            frm.btnPostToHRPayments.PerformClick()
            h = Ui.FocusRow(frm.grdvPayroll, "EmployeeId", id)
            Assert.Equal(450D, CDec(frm.grdvPayroll.GetRowCellValue(h, "PaidAmount")))
            Assert.Equal(0D, CDec(frm.grdvPayroll.GetRowCellValue(h, "Balance")))
            frm.btnUnPostAll.PerformClick()
            h = Ui.FocusRow(frm.grdvPayroll, "EmployeeId", id)
            Assert.Equal(450D, CDec(frm.grdvPayroll.GetRowCellValue(h, "Balance")))
        End Using
        Using s As New WCFServiceProvider
            ' No HR payment for the employee may remain on the server once the posting is undone.
            Assert.DoesNotContain(s.channel.HRPaymentList(company, PublicMdl.CurrentUser.UserId, Date.MinValue, Date.MinValue, True, False).Cast(Of HRPayment), Function(p) p.EmployeeId = id)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub SettlementJob_CalculatesIndemnityLeaveAndLastMonth_SavesSubmitsAndRollsBack()
        ' The employee is on 400 basic and 120 allowance, 520 in all, from the first day of
        ' service to a last working date five and a half years later.
        Dim id = NewEmployee("Leaver " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2015, 1, 1), 0, 1, 400D, 2, 120D)
        Dim settlementId As Integer
        Dim lst As ListCtl = CType(OpenFromDrawer("HRSettlement"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, HRSettlementFrm)
                                                          frm.qbEmployee.EditValue = id
                                                          frm.dtpLastWorkingDate.DateTime = New Date(2020, 6, 22)
                                                          ' Leaves are left out, so the net is the indemnity
                                                          ' plus the last month's pay, and the saved
                                                          ' settlement has no leave amount.
                                                          frm.chkIncludeLeavesSettlement.Checked = False
                                                          frm.btnCalculate.PerformClick()
                                                          ' Counting both ends, service lasts 2000 days: 1826
                                                          ' over the five whole years (one of them a leap
                                                          ' year) and 174 up to the 22nd of June. The first
                                                          ' 1825 days earn 75 indemnity days and the other 175
                                                          ' earn 175 × 30 / 365 ≈ 14.384. At the 520 / 26 = 20
                                                          ' daily rate, that comes to about 1787.671.
                                                          Assert.Equal(2000D, frm.txtNetCalendarDays.Value)
                                                          Assert.Equal(Math.Round((75D + 175D * 30 / 365) * 520 / 26, 3), frm.txtFinalIndemnitySettlement.Value)
                                                          ' June's pay to the 22nd: 520 for 22 of 30 days.
                                                          Assert.Equal(Math.Round(400D * 22 / 30, 3) + Math.Round(120D * 22 / 30, 3), CType(frm.grdSettlementItem.DataSource, List(Of HRSettlementItem)).Sum(Function(i) i.Amount))
                                                          ' 400 × 22 / 30 = 293.333 and 120 × 22 / 30 = 88, so
                                                          ' 381.333 is added to the indemnity.
                                                          Assert.Equal(frm.txtFinalIndemnitySettlement.Value + 381.333D, frm.txtNetToPay.Value)
                                                          ' Saving gives the record id. After Submit,
                                                          ' Calculate is disabled; Rollback makes Submit
                                                          ' available again, and the second Submit leaves the
                                                          ' settlement submitted for the server checks below.
                                                          frm.DetailsBarCtl1.btnSave.PerformClick()
                                                          settlementId = frm._RecordId
                                                          frm.btnSubmit.PerformClick()
                                                          Assert.False(frm.btnCalculate.Enabled)
                                                          frm.btnRollback.PerformClick()
                                                          Assert.True(frm.btnSubmit.Enabled)
                                                          frm.btnSubmit.PerformClick()
                                                          frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Assert.True(Ui.FocusRow(lst.grdView, "SettlementId", settlementId) >= 0)
        Using s As New WCFServiceProvider
            Dim saved = s.channel.HRSettlementRow(settlementId)
            ' The submitted settlement has status 2 and keeps a leave amount of 0 because leaves
            ' were excluded. It can no longer be saved.
            Assert.Equal(2, saved.StatusId)
            Assert.Equal(0D, saved.FinalLeavesSettlement)
            Assert.ThrowsAny(Of FaultException)(Sub() s.channel.HRSettlementSave(saved, PublicMdl.CurrentUser.UserId))
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub SalesInsuranceJob_CollectsTheRequiredInsuranceFromIncentivesThenSalary_AndCoversTheIncentive()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim id = NewEmployee("Seller " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2020, 1, 1), 0, 1, 1000D)
        Dim incentiveId As Integer
        Using s As New WCFServiceProvider
            ' The project requires 500 of sales insurance, and at most 10% of salary may be taken
            ' for it in a month. The employee earns 1000 and has a 300 incentive in the month.
            Dim project As New PRProject With {.ProjectId = -1, .CompanyId = company, .ProjectName = "Retail", .IsActive = True, .SalesInsuranceRequired = 500D, .SalesInsuranceMaxSalaryDeductionPerc = 10D}
            Dim projectId = s.channel.PRProjectSave(project, PublicMdl.CurrentUser.UserId)
            incentiveId = s.channel.PRSalesIncentiveSave(New PRSalesIncentive With {.SalesIncentiveId = -1, .CompanyId = company, .ProjectId = projectId, .IncentiveDate = New Date(2031, 8, 5), .Note = "August",
                .SalesIncentiveItems = New List(Of PRSalesIncentiveItem) From {New PRSalesIncentiveItem With {.EmployeeId = id, .EmployeeName = "Seller", .Amount = 300D}}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("PRSalesInsurance"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PRSalesInsuranceFrm)
                                                          frm.dtpPayrollMonth.DateTime = New Date(2031, 8, 1)
                                                          ' The incentive is marked as associated in the
                                                          ' window's own list before Calculate is clicked.
                                                          CType(frm.grdSalesIncentives.DataSource, List(Of PRSalesIncentive)).Single(Function(x) x.SalesIncentiveId = incentiveId).IsAssociated = True
                                                          frm.btnCalculate.PerformClick()
                                                          Dim item = CType(frm.grdData.DataSource, List(Of PRSalesInsuranceItem)).Single()
                                                          ' Of the 500 still required, the 300 incentive is
                                                          ' taken first. The other 200 is limited to 10% of
                                                          ' 1000, so 100 comes from salary and 400 is
                                                          ' collected this month.
                                                          Assert.Equal(500D, item.Remaining)
                                                          Assert.Equal(300D, item.CurrentMonthDeduction)
                                                          Assert.Equal(100D, item.CurrentMonthSalaryDeduction)
                                                          Assert.Equal(400D, item.CurrentMonthPayment)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Using s As New WCFServiceProvider
            ' Once saved, the incentive is no longer pending, and an insurance exists for that
            ' month.
            Assert.DoesNotContain(s.channel.PRSalesIncentiveListPending(company, -1), Function(x) x.SalesIncentiveId = incentiveId)
            Assert.True(s.channel.PRSalesInsuranceIsExists(-1, 2031, 8))
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub SalesInsuranceJob_SavedThenPostedFromTheSameWindowIsPosted()
        ' The id stays -1 unless the handler runs and saves.
        Dim id As Integer = -1
        Dim lst As ListCtl = CType(OpenFromDrawer("PRSalesInsurance"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PRSalesInsuranceFrm)
                                                          frm.dtpPayrollMonth.DateTime = New Date(2034, 2, 1)
                                                          ' A month with no incentives is saved, which gives
                                                          ' the record id, and is then posted from the same
                                                          ' window.
                                                          frm.DetailsBarCtl1.btnSave.PerformClick()
                                                          id = frm._RecordId
                                                          frm.DetailsBarCtl1.btnPost.PerformClick()
                                                          ' The form is closed only if posting has not already
                                                          ' closed it.
                                                          If frm.Visible Then frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Using s As New WCFServiceProvider
            Assert.True(s.channel.PRSalesInsuranceRow(id).IsPosted)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub LeaveJob_PayOpensTheLeavesHRPayment_ProvisionAdjustmentSettlesWithoutOne()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        ' The employee earns 520 and gets 30 days of annual leave a year, enough for the two
        ' five-day leaves below.
        Dim name = "On leave " & Tag()
        Dim id = NewEmployee(name, New Date(2020, 1, 1), 0, 1, 520D)
        GiveAnnualLeave(id, 30)
        Dim paidLeave, settledLeave As Integer
        Dim lst As ListCtl = CType(OpenFromDrawer("AnnualLeave"), ListFrm).ListCtl1
        ' Each leave runs from the given day to four days later, which is five days counting both
        ' ends.
        Dim fill = Sub(frm As LeaveFrm, From As Date)
                       frm.qbEmployee.EditValue = id
                       frm.dtpFrom.DateTime = From
                       frm.dtpTo.DateTime = From.AddDays(4)
                   End Sub
        ' The watcher answers Yes. The handler also sees the HR payment window that Pay opens from
        ' inside the leave; there it checks the 100 and the employee, then saves.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes, .Handler = Sub(f)
                                                                                 If TypeOf f Is HRPaymentFrm Then
                                                                                     Dim pay = CType(f, HRPaymentFrm)
                                                                                     Assert.Equal(100D, pay.txtAmount.Value)
                                                                                     Assert.Equal(id, pay.qbEmployee.EditValue)
                                                                                     pay.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                                                     Return
                                                                                 End If
                                                                                 Dim frm = CType(f, LeaveFrm)
                                                                                 ' Sunday to Thursday: five working days at 520 over 26 days.
                                                                                 fill(frm, New Date(2033, 3, 6))
                                                                                 ' 520 / 26 = 20 a working day, so five days make
                                                                                 ' 100.
                                                                                 Assert.Equal(100D, frm.txtTotalAmount.Value)
                                                                                 ' Pay stays disabled until Pay ASAP is checked.
                                                                                 Assert.False(frm.btnPay.Enabled)
                                                                                 frm.chkPayASAP.Checked = True
                                                                                 frm.btnPay.PerformClick()
                                                                                 ' After Pay, the leave has a record id and is marked
                                                                                 ' paid.
                                                                                 paidLeave = frm._RecordId
                                                                                 Assert.True(frm.chkIsPaid.Checked)
                                                                                 ' The preview's text must name the employee and the
                                                                                 ' leave type.
                                                                                 frm.DetailsBarCtl1.btnPreview.PerformClick()
                                                                                 Dim page = PreviewedText()
                                                                                 Assert.Contains(name, page)
                                                                                 Assert.Contains("AnnualLeave", page)
                                                                                 frm.Close()
                                                                             End Sub}
            lst.btnNew.PerformClick()
        End Using
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes, .Handler = Sub(f)
                                                                                 Dim frm = CType(f, LeaveFrm)
                                                                                 ' The next leave, a week later, is settled by a
                                                                                 ' provision adjustment only, and no payment window
                                                                                 ' is handled.
                                                                                 fill(frm, New Date(2033, 3, 13))
                                                                                 frm.btnProvisionAdjustmentOnly.PerformClick()
                                                                                 settledLeave = frm._RecordId
                                                                                 frm.Close()
                                                                             End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            ' Only the first leave has an HR payment: 100, referring back to it as hrLeave. The
            ' adjusted leave has none, yet both leaves are paid, and neither left an in-advance
            ' payment in that month.
            Dim payments = s.channel.HRPaymentList(company, uid, Date.MinValue, Date.MinValue, True, False).Cast(Of HRPayment).Where(Function(p) p.EmployeeId = id).ToList()
            Assert.Equal(100D, payments.Single(Function(p) p.RefName = "hrLeave" AndAlso p.RefId = paidLeave).Amount)
            Assert.DoesNotContain(payments, Function(p) p.RefId = settledLeave)
            Assert.True(s.channel.LeaveRow(paidLeave).IsPaid)
            Assert.True(s.channel.LeaveRow(settledLeave).IsPaid)
            Assert.DoesNotContain(s.channel.InAdvancePayments(company, uid, New Date(2033, 3, 1), New Date(2033, 3, 31)), Function(x) x.EmployeeId = id)
        End Using
    End Sub

    <Fact>
    Public Sub SettlementJob_TermsRecalculate_PrintsTheSettlementAndTheArabicLetter()
        Dim name = "Printed leaver " & Tag()
        ' A single 520 basic salary gives a daily rate of 520 / 26 = 20 again, with 30 days of
        ' annual leave to settle.
        Dim id = NewEmployee(name, New Date(2015, 1, 1), 0, 1, 520D)
        GiveAnnualLeave(id, 30)
        Dim lst As ListCtl = CType(OpenFromDrawer("HRSettlement"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, HRSettlementFrm)
                                                          frm.qbEmployee.EditValue = id
                                                          ' A changed date calculates again, without Calculate.
                                                          frm.dtpLastWorkingDate.DateTime = New Date(2020, 6, 22)
                                                          ' The service span matches the other settlement
                                                          ' test: 2000 calendar days.
                                                          Assert.Equal(2000D, frm.txtNetCalendarDays.Value)
                                                          ' With leaves included, their amount is positive.
                                                          ' Unchecking the box must set it to 0 and lower the
                                                          ' net by exactly that amount.
                                                          Dim leaves = frm.txtFinalLeavesSettlement.Value, net = frm.txtNetToPay.Value
                                                          Assert.True(leaves > 0)
                                                          frm.chkIncludeLeavesSettlement.Checked = False
                                                          Assert.Equal(0D, frm.txtFinalLeavesSettlement.Value)
                                                          Assert.Equal(net - leaves, frm.txtNetToPay.Value)
                                                          ' Printing the settlement saves it first, so the
                                                          ' record id is positive. The preview shows the name
                                                          ' and the net formatted with three decimals.
                                                          frm.btnSettlementPrint.PerformClick()
                                                          Assert.True(frm._RecordId > 0)
                                                          Dim page = PreviewedText()
                                                          Assert.Contains(name, page)
                                                          Assert.Contains(frm.txtNetToPay.Value.ToString("N3"), page)
                                                          ' The Arabic settlement letter must carry its Arabic
                                                          ' wording and the employee's name.
                                                          frm.btnPrintSettlementLetterAr.PerformClick()
                                                          page = PreviewedText()
                                                          Assert.Contains("مخالصة", page)
                                                          Assert.Contains(name, page)
                                                          frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
    End Sub

    ''' <summary>Runs Drive on the payroll voucher once the voucher window shows it, gives its open lines an account and saves it.</summary>
    Private Shared Sub SaveVoucher(f As Form, Drive As Action(Of VoucherFrm))
        ' Used as a watcher handler, this calls itself through a 50 ms Windows Forms timer until
        ' the voucher grid has a data source. The timer's Tick runs on the UI thread, disposes the
        ' timer and retries. Once the voucher is shown, Drive runs its checks, every line still
        ' without an account (RefId -1) is given account 7, and the voucher is saved.
        Dim frm = CType(f, VoucherFrm)
        If frm.grdVhrItem.DataSource Is Nothing Then
            ' Its Load yields to the message loop before it shows the voucher: try again shortly.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   t.Dispose()
                                   SaveVoucher(f, Drive)
                               End Sub
            t.Start()
            Return
        End If
        Drive(frm)
        For h = 0 To frm.grdView.DataRowCount - 1
            If CInt(frm.grdView.GetRowCellValue(h, "RefId")) = -1 Then frm.grdView.SetRowCellValue(h, "RefId", 7)
        Next
        frm.btnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub LockedMonth_PostsToTheLedgerAndToTheOutstanding()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        ' A has 500 basic, 100 allowance and a 50 deduction, for a net of 550. B has 300 basic.
        Dim a = NewEmployee("Ledger A " & Tag(), New Date(2020, 1, 1), 0, 1, 500D, 2, 100D, 3, 50D)
        Dim b = NewEmployee("Ledger B " & Tag(), New Date(2020, 1, 1), 0, 1, 300D)
        LockMonth(New Date(2031, 11, 1), a, b)
        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = New Date(2031, 11, 1)
        ' Both Post to GL and Post to Outstanding open a voucher window, and SaveVoucher runs the
        ' same checks on each.
        Using w As New DialogWatcher With {.Handler = Sub(f) SaveVoucher(f, Sub(v)
                                                                                 Dim lines = v.Vhr.VhrItems
                                                                                 ' The basic salaries and the allowance to debit; the deduction and the nets to credit.
                                                                                 Assert.Equal({800D, 100D}, lines.Where(Function(l) l.Debit > 0).Select(Function(l) l.Debit).OrderByDescending(Function(x) x).ToArray())
                                                                                 ' The basics 500 + 300 = 800 make one debit and A's
                                                                                 ' allowance of 100 another. A's net of 500 + 100 −
                                                                                 ' 50 = 550 is credited to A as account type 2, and
                                                                                 ' total debits must equal total credits.
                                                                                 Assert.Equal(550D, lines.Single(Function(l) l.AccountTypeId = 2 AndAlso l.RefId = a).Credit)
                                                                                 Assert.Equal(lines.Sum(Function(l) l.Debit), lines.Sum(Function(l) l.Credit))
                                                                             End Sub)}
            frm.btnRefresh.PerformClick()
            frm.btnPostToGL.PerformClick()
            frm.btnPostToOutstanding.PerformClick()
        End Using
        frm.Close()
        Using s As New WCFServiceProvider
            ' Both vouchers are found by the source hrPayroll and the month's number, dated on the
            ' month's last day.
            Dim vouchers = s.channel.VhrList(company, uid, New Date(2031, 11, 30), New Date(2031, 11, 30), False).Cast(Of Model.Finance.Voucher).Where(Function(v) v.SourceName = "hrPayroll" AndAlso v.SourceNo = "2031-11").ToList()
            Assert.Equal(2, vouchers.Count)
            ' Only the voucher posted to the outstanding leaves the net salaries due.
            Dim due = s.channel.SettlementInvoice("hrEmployee", a, False).Single()
            Assert.Equal(550D, due.DueAmount)
            ' The outstanding voucher was posted second, so it has the larger id. A owes 550 from
            ' it and B owes 300.
            Assert.Equal(vouchers.Max(Function(v) v.VhrId), due.VhrId)
            Assert.Equal(300D, s.channel.SettlementInvoice("hrEmployee", b, False).Single().DueAmount)
        End Using
    End Sub

    <Fact>
    Public Sub LockedMonth_StatisticsParetoAndTheReportsOutstandingBalancesAndSponsoredTransfer()
        Dim a = NewEmployee("Owed A " & Tag(), New Date(2020, 1, 1), 0, 1, 450D)
        Dim b = NewEmployee("Owed B " & Tag(), New Date(2020, 1, 1), 0, 1, 250D)
        Using s As New WCFServiceProvider
            ' B is made sponsored with a work permit salary of 200. A stays unsponsored.
            Dim e = s.channel.EmployeeRow(b)
            e.IsSponsored = True
            e.WorkPermitSalary = 200D
            s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
        LockMonth(New Date(2031, 12, 1), a, b)
        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = New Date(2031, 12, 1)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The statistics widget must hold exactly one chart.
                                                          Dim chart = CType(f, PayrollStatisticsFrm).LorsazoWidget1.Controls.OfType(Of DevExpress.XtraCharts.ChartControl).Single()
                                                          ' The bars by status, largest first, and the running total over them.
                                                          Assert.Equal(2, chart.Series.Count)
                                                          ' The first cumulative value equals its own count,
                                                          ' and the last equals the number of rows in the
                                                          ' payroll grid. Both sides are converted with CDec
                                                          ' so Assert.Equal compares two Decimals rather than
                                                          ' an Integer with a Decimal.
                                                          Dim rows = CType(chart.DataSource, DataTable).Rows
                                                          Assert.Equal(rows(0)("Count"), rows(0)("Cumulative"))
                                                          Assert.Equal(CDec(frm.grdvPayroll.DataRowCount), CDec(rows(rows.Count - 1)("Cumulative")))
                                                          f.Close()
                                                      End Sub}
            frm.btnRefresh.PerformClick()
            frm.btnStatistics.PerformClick()
        End Using
        frm.Close()
        Dim rpt = CType(OpenFromDrawer("XXXPayrollReportsFrm"), XXXPayrollReportsFrm)
        rpt.dtpFromWKMonth.DateTime = New Date(2031, 12, 1)
        rpt.dtpToWKMonth.DateTime = New Date(2031, 12, 1)
        Using w As New DialogWatcher
            ' Each tab's refresh is clicked with that tab selected, all under one watcher.
            rpt.XtraTabControl1.SelectedTabPage = rpt.tabOutstandingBalances
            rpt.btnRefreshEmployeeStatementSummary.PerformClick()
            rpt.XtraTabControl1.SelectedTabPage = rpt.tabSponsoredDischarged
            rpt.btnRefresh.PerformClick()
        End Using
        Dim owed = CType(rpt.grdStatementSummary.DataSource, List(Of Payroll))
        ' A still owes the whole 450 net as statement balance, and B's earning is 250.
        Assert.Equal(450D, owed.Single(Function(x) x.EmployeeId = a).StatementBalance)
        Assert.Equal(250D, owed.Single(Function(x) x.EmployeeId = b).Earning)
        Dim transfer = CType(rpt.grdBankLetter.DataSource, List(Of EmployeeMini))
        ' The sponsored transfer lists B at the 200 work permit salary and leaves out A, who is
        ' not sponsored.
        Assert.Equal(200D, transfer.Single(Function(x) x.EmployeeId = b).WorkPermitSalary)
        Assert.DoesNotContain(transfer, Function(x) x.EmployeeId = a)
        rpt.Close()
    End Sub

    <Fact>
    Public Sub ProjectPayrollJob_PaysTheSheetAtTheRolesRates_AndCostsTheProjectWithTheContractShare()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        ' May has 31 days.
        Dim month As New Date(2032, 5, 1)
        Dim a = NewEmployee("Site A " & Tag(), New Date(2020, 1, 1), 0, 1, 600D)
        Dim b = NewEmployee("Site B " & Tag(), New Date(2020, 1, 1), 0, 1, 400D)
        Dim projectId, roleId As Integer
        Dim roleName = "Promoter " & Tag()
        Using s As New WCFServiceProvider
            Dim e = s.channel.EmployeeRow(b)
            e.CCTypeId = 1
            s.channel.EmployeeSave(e, uid)
            roleId = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .CompanyId = company, .JobRoleName = roleName}, uid)
            ' In this project the role pays 310 a month, 5 per day present, 2 per target unit and
            ' 10 per achievement unit.
            projectId = s.channel.PRProjectSave(New PRProject With {.ProjectId = -1, .CompanyId = company, .ProjectName = "Mall " & Tag(), .IsActive = True,
                .JobRoles = New System.ComponentModel.BindingList(Of PRProjectJobRole) From {New PRProjectJobRole With {.JobRoleId = roleId, .JobRoleName = roleName, .MonthlySalary = 310D, .AttSalary = 5D, .TarSalary = 2D, .AchSalary = 10D}}}, uid)
            ' A holds the role all month at 50%. B holds it from the 16th at 100%.
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = a, .ProjectId = projectId, .JobRoleId = roleId, .FromDate = New Date(2031, 1, 1), .CCPerc = 50D},
                New PREmployeeJobRole With {.EmployeeId = b, .ProjectId = projectId, .JobRoleId = roleId, .FromDate = New Date(2032, 5, 16), .CCPerc = 100D}}, uid)
            ' A: four days present with a target of 3 each and an achievement of 2; B: one day present with a target of 1.
            Dim days = Enumerable.Range(1, 4).Select(Function(d) New PRCalDay With {.EmployeeId = a, .JobRoleId = roleId, .WKDayNum = d, .AttStatusId = 10, .TarQuantity = 3D}).ToList()
            days.Add(New PRCalDay With {.EmployeeId = b, .JobRoleId = roleId, .WKDayNum = 20, .AttStatusId = 10, .TarQuantity = 1D})
            s.channel.PRCalDaySave(projectId, 2032, 5, days, uid)
            ' The achievement of 2 is set on A's month row after the days are saved.
            Dim ach = s.channel.PRCalMonthList(projectId, 2032, 5, a).Single()
            ach.AchQuantity = 2D
            s.channel.PRCalMonthSave(projectId, 2032, 5, New List(Of PRCalMonth) From {ach}, uid)
        End Using
        ' The cache is cleared before the window opens, because its project picker must offer the
        ' project saved just above.
        Lookups.ClearCache()
        Dim frm = CType(OpenFromDrawer("ProjectsPayrollFrm"), ProjectsPayrollFrm)
        frm.ddlProject.EditValue = projectId
        frm.dtpWKMonth.DateTime = month
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            frm.btnGeneratePayroll.PerformClick()
        End Using
        Dim lines = CType(frm.grdPayroll.DataSource, List(Of PayrollProject))
        ' A: the month at 310, 4 days at 5, 12 targets at 2, 2 achievements at 10; B: 16 of 31 days, 1 day, 1 target.
        Assert.Equal(310D + 20D + 24D + 20D, lines.Single(Function(x) x.EmployeeId = a).NetSalary)
        ' For B, 310 × 16 / 31 = 160 covers the 16th to the 31st, plus 5 for the day present and 2
        ' for the one target.
        Assert.Equal(160D + 5D + 2D, lines.Single(Function(x) x.EmployeeId = b).NetSalary)
        frm.Close()

        ' The costing works on the month after it is generated, saved and locked, so that is done
        ' first.
        LockMonth(month, a, b)
        Dim cost = CType(OpenFromDrawer("ProjectCostingFrm"), ProjectCostingFrm)
        cost.dtpWKMonth.EditValue = month
        cost.lstProjects.CheckIds(New List(Of Integer) From {projectId})
        ' With the contract salary included, A costs 374 + 50% of the 600 contract = 674. B costs
        ' only the 167 from the sheet.
        cost.chkIncludeContractSalary.Checked = True
        cost.btnRefresh.PerformClick()
        Dim rows = CType(cost.PivotGridControl1.DataSource, List(Of PREmployeeJobRole))
        ' Half of A's salary goes to the project; B is costed to the unit alone.
        Assert.Equal(374D + 300D, rows.Single(Function(x) x.EmployeeId = a).NetSalary)
        Assert.Equal(167D, rows.Single(Function(x) x.EmployeeId = b).NetSalary)
        cost.Close()
    End Sub

    <Fact>
    Public Sub SalesInsuranceDue_PaysTheCollectedInsuranceBackAfterThePaybackDays_AndReversesIt()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        ' A 1000 salary caps the salary share of the insurance at 100 a month.
        Dim id = NewEmployee("Left seller " & Tag(), New Date(2020, 1, 1), 0, 1, 1000D)
        Using s As New WCFServiceProvider
            Dim projectId = s.channel.PRProjectSave(New PRProject With {.ProjectId = -1, .CompanyId = company, .ProjectName = "Kiosk " & Tag(), .IsActive = True,
                .SalesInsuranceRequired = 500D, .SalesInsuranceMaxSalaryDeductionPerc = 10D, .SalesInsurancePaybackDays = 30D}, uid)
            Dim roleId = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .CompanyId = company, .JobRoleName = "Seller " & Tag()}, uid)
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = id, .ProjectId = projectId, .JobRoleId = roleId, .FromDate = New Date(2033, 1, 1), .ToDate = New Date(2033, 2, 28)}}, uid)
            Dim incentive = s.channel.PRSalesIncentiveSave(New PRSalesIncentive With {.SalesIncentiveId = -1, .CompanyId = company, .ProjectId = projectId, .IncentiveDate = New Date(2033, 1, 5),
                .SalesIncentiveItems = New List(Of PRSalesIncentiveItem) From {New PRSalesIncentiveItem With {.EmployeeId = id, .EmployeeName = "Left seller", .Amount = 300D}}}, uid)
            ' Collected in January: the 300 incentive and 100 of the salary.
            s.channel.PRSalesInsuranceSave(New PRSalesInsurance With {.SalesInsuranceId = -1, .CompanyId = company, .WKYear = 2033, .WKMonth = 1, .IsPosted = True,
                .SalesInsuranceItems = s.channel.PRSalesInsuranceItemCalculate(company, CStr(incentive), 2033, 1)}, uid)
        End Using
        Dim frm = CType(OpenFromDrawer("SalesInsuranceDueFrm"), SalesInsuranceDueFrm)
        ' row gives Nothing when the employee has no line. added reads the employee's April
        ' additions and deductions from the server.
        Dim row = Function() CType(frm.grdData.DataSource, List(Of PRSalesInsuranceItem)).SingleOrDefault(Function(x) x.EmployeeId = id)
        Dim added = Function()
                        Using s As New WCFServiceProvider
                            Return s.channel.AdditionDeductionList(company, uid, New Date(2033, 4, 1), New Date(2033, 4, 30), 0, True, False).Cast(Of AdditionDeduction).Where(Function(x) x.EmployeeId = id).ToList()
                        End Using
                    End Function
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            ' The role ended on 28 February; the 30 payback days end on 30 March.
            frm.dtpAtDate.DateTime = New Date(2033, 3, 25)
            ' On the 25th the payback days are not yet over, so there is no line.
            frm.btnCalculate.PerformClick()
            Assert.Null(row())
            frm.dtpAtDate.DateTime = New Date(2033, 3, 31)
            frm.btnCalculate.PerformClick()
            ' From the 31st the insurance is due, and the 400 collected is shown as text with
            ' three decimals.
            Assert.Equal("400.000", row().PreviousPeriod)
            frm.dtpPayrollMonth.DateTime = New Date(2033, 4, 1)
            frm.grdvData.SelectRow(Ui.FocusRow(frm.grdvData, "EmployeeId", id))
            ' Posting to the April payroll removes the line from the due list and adds one April
            ' addition of 400.
            frm.btnPost.PerformClick()
            Assert.Null(row())
            Assert.Equal(400D, added().Single().Amount)
            ' With posted lines shown, the line is back as paid. Unpost makes it unpaid, and after
            ' the watcher closes the April addition is gone.
            frm.chkWithPosted.Checked = True
            frm.btnCalculate.PerformClick()
            Assert.True(row().IsPaid)
            frm.grdvData.SelectRow(Ui.FocusRow(frm.grdvData, "EmployeeId", id))
            frm.btnUnPost.PerformClick()
            Assert.False(row().IsPaid)
        End Using
        Assert.Empty(added())
        frm.Close()
    End Sub

    <Fact>
    Public Sub SalesInsuranceDue_RefusesToReverseAPaymentPostedToALockedMonth_WhileThePickerShowsAnother()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId, uid = PublicMdl.CurrentUser.UserId
        Dim id = NewEmployee("Paid seller " & Tag(), New Date(2020, 1, 1), 0, 1, 1000D)
        Dim projectName = "Stall " & Tag()
        Using s As New WCFServiceProvider
            Dim projectId = s.channel.PRProjectSave(New PRProject With {.ProjectId = -1, .CompanyId = company, .ProjectName = projectName, .IsActive = True, .SalesInsuranceRequired = 500D}, uid)
            Dim roleId = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .CompanyId = company, .JobRoleName = "Seller " & Tag()}, uid)
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = id, .ProjectId = projectId, .JobRoleId = roleId, .FromDate = New Date(2036, 1, 1), .ToDate = New Date(2036, 2, 28)}}, uid)
            ' 400 of insurance is collected in January and posted to April's payroll, and April is
            ' then locked.
            s.channel.PRSalesInsuranceSave(New PRSalesInsurance With {.SalesInsuranceId = -1, .CompanyId = company, .WKYear = 2036, .WKMonth = 1, .IsPosted = True,
                .SalesInsuranceItems = New List(Of PRSalesInsuranceItem) From {New PRSalesInsuranceItem With {.EmployeeId = id, .ProjectName = projectName, .CurrentMonthPayment = 400D}}}, uid)
            s.channel.PRSalesInsuranceItemPost(CStr(id), 2036, 4)
        End Using
        LockMonth(New Date(2036, 4, 1), id)
        Dim frm = CType(OpenFromDrawer("SalesInsuranceDueFrm"), SalesInsuranceDueFrm)
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            ' The picker shows May, not April, yet unposting must still be refused because the
            ' payment went to the locked April.
            frm.dtpAtDate.DateTime = New Date(2036, 5, 1)
            frm.chkWithPosted.Checked = True
            frm.btnCalculate.PerformClick()
            frm.dtpPayrollMonth.DateTime = New Date(2036, 5, 1)
            frm.grdvData.SelectRow(Ui.FocusRow(frm.grdvData, "EmployeeId", id))
            frm.btnUnPost.PerformClick()
        End Using
        ' Refused: the payment is still listed as paid.
        Assert.Contains(CType(frm.grdData.DataSource, List(Of PRSalesInsuranceItem)), Function(x) x.EmployeeId = id AndAlso x.IsPaid)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ViolationReports_EachReportTypeIsPreparedByTheServer()
        Dim id = NewEmployee("Warned " & Tag(), New Date(2020, 1, 1), 0, 1, 300D)
        Dim frm = CType(OpenFromDrawer("ViolationReportsFrm"), ViolationReportsFrm)
        Using w As New DialogWatcher
            ' The employee is chosen under a watcher, and its lookup text must then begin with the
            ' name.
            frm.qbEmployee.EditValue = id
        End Using
        Assert.StartsWith("Warned", frm.qbEmployee.QBText)
        ' The signatory is picked by name from the drop-down's own list.
        frm.ddlSignatory.EditValue = CType(frm.ddlSignatory.Properties.DataSource, List(Of Model.Common.Lookup)).Single(Function(x) x.LookupName = "HR Manager").LookupId
        For Each t In {1, 2, 3}
            frm.rdoReportType.EditValue = t
            Using w As New DialogWatcher
                ' Each report type is previewed under its own watcher, and PreviewedText then
                ' reads that preview.
                frm.btnPrintPreview.PerformClick()
            End Using
            Dim page = PreviewedText()
            ' Every type carries the company name. Only the type 3 letter is checked for the
            ' employee and the signatory.
            Assert.Contains(PublicMdl.CurrentUser.CurrentCompany.CompanyName, page)
            ' The letter goes to the chosen employee and is signed by the chosen signatory.
            If t = 3 Then Assert.Contains("Warned", page)
            If t = 3 Then Assert.Contains("HR Manager", page)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub Payroll_DeductionsAreCappedAtThePolicysMaximumShareOfTheEarnings()
        Dim name As String = "Capped " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The policy caps monthly deductions at 25% of the earnings and fixes the month at 30
        ' working days.
        Dim policy As New PolicyGeneral With {.PolicyId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .PolicyName = name, .MaxMonthlyDeductionPerc = 25D, .WorkingDaysCalendarFixed = 30}
        Using s As New WCFServiceProvider
            s.channel.PolicyGeneralSave(policy, PublicMdl.CurrentUser.UserId)
            ' The policy's id is found again by its unique name in the company's policy list.
            policy = s.channel.PolicyGeneralList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False).Cast(Of PolicyGeneral).Single(Function(x) x.PolicyName = name)
        End Using
        Dim id = NewEmployee("Capped deduction", New Date(2020, 1, 1), policy.PolicyId, 1, 400D, 3, 300D)
        Using s As New WCFServiceProvider
            Dim p = s.channel.PayrollGenerate(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, 2031, 2, id).Single()
            ' February still counts 30 working days under the fixed calendar. The 300 deduction is
            ' capped at 25% of 400 = 100, leaving 300 net.
            Assert.Equal(30, p.MonthWorkingDays)
            Assert.Equal(400D, p.TotalEarning)
            Assert.Equal(100D, p.TotalDeduction)
            Assert.Equal(300D, p.NetSalary)
        End Using
    End Sub

    <Fact>
    Public Sub IndemnityCalculator_FirstFiveYearsThenTheRestAtTheHigherRate_NetOfUnpaidLeave()
        Dim frm = CType(OpenFromDrawer("IndemnityCalcFrm"), IndemnityCalcFrm)
        Dim rows = Function() CType(frm.grdData.DataSource, List(Of IndCalc))
        ' A gross of 520 gives 520 / 26 = 20 a day.
        frm.txtGrossBasicSalary.Value = 520D
        frm.dtpJoiningDate.DateTime = New Date(2024, 1, 1)
        frm.dtpTillDate.DateTime = New Date(2024, 5, 25)
        frm.btnCalculate.PerformClick()
        ' The first span counts 31 + 29 + 31 + 30 + 25 = 146 days with both ends, a leap February
        ' included. That gives 146 × 15 / 365 = 6 indemnity days, and 6 × 20 = 120. The second
        ' row, beyond five years, is empty.
        Assert.Equal(146, rows()(0).CalDays)
        Assert.Equal(6D, rows()(0).IndDays)
        Assert.Equal(120D, rows()(0).IndProvision)
        Assert.Equal(0, rows()(1).CalDays)

        frm.dtpJoiningDate.DateTime = New Date(2015, 1, 1)
        frm.dtpTillDate.DateTime = New Date(2020, 6, 22)
        frm.txtUnpaidLeaves.Value = 10D
        frm.btnCalculate.PerformClick()
        ' 2000 calendar days less 10 unpaid leave days leaves 1990. The first 1825 earn 75 days,
        ' and the remaining 165 earn 165 × 30 / 365, compared to six decimals.
        Assert.Equal(2000D, CDec(frm.txtCalendarDays.Value))
        Assert.Equal(1990D, CDec(frm.txtNETCalDays.Value))
        Assert.Equal(1825, rows()(0).CalDays)
        Assert.Equal(75D, rows()(0).IndDays)
        Assert.Equal(165, rows()(1).CalDays)
        Assert.Equal(Math.Round(165D * 30 / 365, 6), Math.Round(rows()(1).IndDays, 6))
        frm.Close()
    End Sub

    <Fact>
    Public Sub BankLetterFromPayroll_ListsTheSavedNetSalariesWithTheEmployeesIBAN()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim id = NewEmployee("Bank letter " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2020, 1, 1), 0, 1, 700D)
        Using s As New WCFServiceProvider
            ' The IBAN is saved on the employee, then May's payroll is generated and saved without
            ' locking.
            Dim e = s.channel.EmployeeRow(id)
            e.BankIBAN = "KW81CBKU0000000000001234560101"
            s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
            Dim p = s.channel.PayrollGenerate(company, PublicMdl.CurrentUser.UserId, 2031, 5, id).Single()
            s.channel.PayrollSave(p, company, 2031, 5, PublicMdl.CurrentUser.UserId)
        End Using
        Dim frm = CType(OpenFromDrawer("BankLetterFromPayrollFrm"), BankLetterFromPayrollFrm)
        frm.dtpWKMonth.DateTime = New Date(2031, 5, 1)
        Using w As New DialogWatcher
            frm.btnRefresh.PerformClick()
        End Using
        ' The letter lists the saved 700 net and the IBAN exactly as stored.
        Dim line = CType(frm.grdBankLetter.DataSource, List(Of EmployeeMini)).Single(Function(x) x.EmployeeId = id)
        Assert.Equal(700D, line.NetSalary)
        Assert.Equal("KW81CBKU0000000000001234560101", line.BankIBAN)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HRPaymentJob_DrawerListNewPaymentSaved()
        Dim id = NewEmployee("Paid " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2020, 1, 1), 0, 1, 300D)
        Dim lst As ListCtl = CType(OpenFromDrawer("HRPayment"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, HRPaymentFrm)
                                                          ' A blank save must be refused with validation
                                                          ' errors. The employee and 75 are then set, and the
                                                          ' second save closes the window.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Assert.True(frm.err.HasErrors)
                                                          frm.qbEmployee.EditValue = id
                                                          frm.txtAmount.Value = 75D
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h = Ui.FocusRow(lst.grdView, "EmployeeId", id)
        Assert.True(h >= 0)
        Using s As New WCFServiceProvider
            Dim p = s.channel.HRPaymentRow(CInt(lst.grdView.GetRowCellValue(h, "HRPaymentId")))
            Assert.Equal(75D, p.Amount)
            ' The date was never set in the form, yet the saved payment is dated today.
            Assert.Equal(Today, p.PaymentDate.Date)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub EmployeeSettlementReport_IndemnityByServiceLessUnpaidLeave_AtTheContractsDailyRate()
        Dim id = NewEmployee("Settled " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2015, 1, 1), 0, 1, 400D, 2, 120D)
        Dim frm = CType(OpenFromDrawer("EmployeeSettlementReportFrm"), EmployeeSettlementReportFrm)
        frm.dtpAtDate.DateTime = New Date(2020, 6, 22)
        Using w As New DialogWatcher
            frm.btnRefresh.PerformClick()
        End Using
        Dim row = CType(frm.grdMain.DataSource, List(Of EmployeeMini)).Single(Function(x) x.EmployeeId = id)
        ' At the given date the 400 + 120 employee has 2000 calendar days and no unpaid leave to
        ' subtract. 75 + 175 × 30 / 365 ≈ 89.38 shows as 89 indemnity days, and the full indemnity
        ' at 20 a day is about 1787.671.
        Assert.Equal(2000, row.CalendarDays)
        Assert.Equal(89, row.IndemnityDays)
        Assert.Equal(Math.Round((75D + 175D * 30 / 365) * 520 / 26, 3), row.FullIndemnity)
        frm.Close()
    End Sub

End Class
