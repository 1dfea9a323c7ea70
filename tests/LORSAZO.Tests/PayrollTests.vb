Imports System.ServiceModel
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports LORSAZO
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' Payroll jobs from the main window: the monthly payroll (generate from the contracts, save, lock) and the indemnity
''' calculator; then the payroll rules they rest on.
''' </summary>
<Collection("Server")>
Public Class PayrollTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    Private Shared Function NewEmployee(Name As String, JoiningDate As Date, PolicyId As Integer, ParamArray Contract() As Decimal) As Integer
        Dim e As New Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .EmployeeName = Name,
            .JoiningDate = JoiningDate, .PolicyId = PolicyId, .Contracts = New List(Of EmployeeContract)}
        For i As Integer = 0 To Contract.Length - 1 Step 2
            e.Contracts.Add(New EmployeeContract With {.TransTypeId = CInt(Contract(i)), .Amount = Contract(i + 1)})
        Next
        Using s As New WCFServiceProvider
            Return s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    <Fact>
    Public Sub MonthlyPayroll_GeneratesFromTheContractsByWorkingDays_SavesAndLocksTheMonth()
        Dim month As New Date(2031, 3, 1)
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim full = NewEmployee("Full month " & tag, New Date(2020, 1, 1), 0, 1, 500D, 2, 120D)
        Dim joined = NewEmployee("Joined 17th " & tag, New Date(2031, 3, 17), 0, 1, 310D)
        Dim later = NewEmployee("Joins April " & tag, New Date(2031, 4, 1), 0, 1, 400D)

        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = month
        Using w As New DialogWatcher With {.Handler = Sub(f) CType(f, PayrollGenerateOptionsFrm).btnOK.PerformClick()}
            frm.btnGeneratePayroll.PerformClick()
        End Using
        Dim v = frm.grdvPayroll
        Dim h = Ui.FocusRow(v, "EmployeeId", full)
        Assert.Equal(620D, CDec(v.GetRowCellValue(h, "NetSalary")))
        Assert.Equal(120D, CDec(v.GetRowCellValue(h, "tt_2")))
        h = Ui.FocusRow(v, "EmployeeId", joined)
        Assert.Equal("15/31", v.GetRowCellValue(h, "WorkingDaysDisplay"))
        Assert.Equal(150D, CDec(v.GetRowCellValue(h, "tt_1")))
        Assert.Equal(-1, Ui.FocusRow(v, "EmployeeId", later))

        Using w As New DialogWatcher
            frm.btnLock.PerformClick()
        End Using
        Assert.Equal(BarItemVisibility.Always, frm.btnUnLock.Visibility)
        Assert.Equal(BarItemVisibility.Never, frm.btnSave.Visibility)
        Using s As New WCFServiceProvider
            Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            Assert.True(s.channel.PayrollMonthRow(company, -1, 2031, 3).IsLocked)
            Dim saved = s.channel.PayrollList(company, PublicMdl.CurrentUser.UserId, 2031, 3).Single(Function(x) x.EmployeeId = joined)
            Assert.Equal(150D, saved.NetSalary)
            Assert.False(String.IsNullOrEmpty(saved.NetSalaryInWords))
            Assert.ThrowsAny(Of FaultException)(Sub() s.channel.PayrollSave(saved, company, 2031, 3, PublicMdl.CurrentUser.UserId))
        End Using

        ' A locked month is not generated again: the grid keeps the saved payroll.
        Using w As New DialogWatcher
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
            s.channel.PayrollSave(s.channel.PayrollGenerate(company, PublicMdl.CurrentUser.UserId, 2031, 7, id).Single(), company, 2031, 7, PublicMdl.CurrentUser.UserId)
            s.channel.PayrollMonthSave(company, 2031, 7)
            s.channel.PayrollMonthLock(company, 2031, 7, True)
        End Using
        Dim frm = CType(OpenFromDrawer("MonthlyPayrollFrm"), MonthlyPayrollFrm)
        frm.dtpWKMonth.DateTime = New Date(2031, 7, 1)
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            frm.btnRefresh.PerformClick()
            Dim h = Ui.FocusRow(frm.grdvPayroll, "EmployeeId", id)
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
            Assert.DoesNotContain(s.channel.HRPaymentList(company, PublicMdl.CurrentUser.UserId, Date.MinValue, Date.MinValue, True, False).Cast(Of HRPayment), Function(p) p.EmployeeId = id)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub SettlementJob_CalculatesIndemnityLeaveAndLastMonth_SavesSubmitsAndRollsBack()
        Dim id = NewEmployee("Leaver " & Guid.NewGuid().ToString("N").Substring(0, 6), New Date(2015, 1, 1), 0, 1, 400D, 2, 120D)
        Dim settlementId As Integer
        Dim lst As ListCtl = CType(OpenFromDrawer("HRSettlement"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, HRSettlementFrm)
                                                          frm.qbEmployee.EditValue = id
                                                          frm.dtpLastWorkingDate.DateTime = New Date(2020, 6, 22)
                                                          frm.chkIncludeLeavesSettlement.Checked = False
                                                          frm.btnCalculate.PerformClick()
                                                          Assert.Equal(2000D, frm.txtNetCalendarDays.Value)
                                                          Assert.Equal(Math.Round((75D + 175D * 30 / 365) * 520 / 26, 3), frm.txtFinalIndemnitySettlement.Value)
                                                          ' June's pay to the 22nd: 520 for 22 of 30 days.
                                                          Assert.Equal(Math.Round(400D * 22 / 30, 3) + Math.Round(120D * 22 / 30, 3), CType(frm.grdSettlementItem.DataSource, List(Of HRSettlementItem)).Sum(Function(i) i.Amount))
                                                          Assert.Equal(frm.txtFinalIndemnitySettlement.Value + 381.333D, frm.txtNetToPay.Value)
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
            Dim project As New PRProject With {.ProjectId = -1, .CompanyId = company, .ProjectName = "Retail", .IsActive = True, .SalesInsuranceRequired = 500D, .SalesInsuranceMaxSalaryDeductionPerc = 10D}
            Dim projectId = s.channel.PRProjectSave(project, PublicMdl.CurrentUser.UserId)
            incentiveId = s.channel.PRSalesIncentiveSave(New PRSalesIncentive With {.SalesIncentiveId = -1, .CompanyId = company, .ProjectId = projectId, .IncentiveDate = New Date(2031, 8, 5), .Note = "August",
                .SalesIncentiveItems = New List(Of PRSalesIncentiveItem) From {New PRSalesIncentiveItem With {.EmployeeId = id, .EmployeeName = "Seller", .Amount = 300D}}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("PRSalesInsurance"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PRSalesInsuranceFrm)
                                                          frm.dtpPayrollMonth.DateTime = New Date(2031, 8, 1)
                                                          CType(frm.grdSalesIncentives.DataSource, List(Of PRSalesIncentive)).Single(Function(x) x.SalesIncentiveId = incentiveId).IsAssociated = True
                                                          frm.btnCalculate.PerformClick()
                                                          Dim item = CType(frm.grdData.DataSource, List(Of PRSalesInsuranceItem)).Single()
                                                          Assert.Equal(500D, item.Remaining)
                                                          Assert.Equal(300D, item.CurrentMonthDeduction)
                                                          Assert.Equal(100D, item.CurrentMonthSalaryDeduction)
                                                          Assert.Equal(400D, item.CurrentMonthPayment)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Using s As New WCFServiceProvider
            Assert.DoesNotContain(s.channel.PRSalesIncentiveListPending(company, -1), Function(x) x.SalesIncentiveId = incentiveId)
            Assert.True(s.channel.PRSalesInsuranceIsExists(-1, 2031, 8))
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub Payroll_DeductionsAreCappedAtThePolicysMaximumShareOfTheEarnings()
        Dim name As String = "Capped " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim policy As New PolicyGeneral With {.PolicyId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .PolicyName = name, .MaxMonthlyDeductionPerc = 25D, .WorkingDaysCalendarFixed = 30}
        Using s As New WCFServiceProvider
            s.channel.PolicyGeneralSave(policy, PublicMdl.CurrentUser.UserId)
            policy = s.channel.PolicyGeneralList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False).Cast(Of PolicyGeneral).Single(Function(x) x.PolicyName = name)
        End Using
        Dim id = NewEmployee("Capped deduction", New Date(2020, 1, 1), policy.PolicyId, 1, 400D, 3, 300D)
        Using s As New WCFServiceProvider
            Dim p = s.channel.PayrollGenerate(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, 2031, 2, id).Single()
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
        frm.txtGrossBasicSalary.Value = 520D
        frm.dtpJoiningDate.DateTime = New Date(2024, 1, 1)
        frm.dtpTillDate.DateTime = New Date(2024, 5, 25)
        frm.btnCalculate.PerformClick()
        Assert.Equal(146, rows()(0).CalDays)
        Assert.Equal(6D, rows()(0).IndDays)
        Assert.Equal(120D, rows()(0).IndProvision)
        Assert.Equal(0, rows()(1).CalDays)

        frm.dtpJoiningDate.DateTime = New Date(2015, 1, 1)
        frm.dtpTillDate.DateTime = New Date(2020, 6, 22)
        frm.txtUnpaidLeaves.Value = 10D
        frm.btnCalculate.PerformClick()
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
        Assert.Equal(2000, row.CalendarDays)
        Assert.Equal(89, row.IndemnityDays)
        Assert.Equal(Math.Round((75D + 175D * 30 / 365) * 520 / 26, 3), row.FullIndemnity)
        frm.Close()
    End Sub

End Class
