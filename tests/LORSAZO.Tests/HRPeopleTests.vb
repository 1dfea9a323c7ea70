Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' HR people from the main window's drawer: an employee duplicated from the details bar, a candidate's draft contract
''' and job offer, an employee's bank account change, and the checks that saving a leave shows.
''' </summary>
<Collection("Server")>
Public Class HRPeopleTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Read on each use, so every save and list call targets the current user's current company.
    ''' </summary>
    Private Shared ReadOnly Property CompanyId As Integer
        Get
            Return PublicMdl.CurrentUser.CurrentCompany.CompanyId
        End Get
    End Property

    Private Shared Function NewId() As String
        ' The first ten hex digits of a GUID keep names and id numbers distinct across test runs.
        Return Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>An employee of a new unit (and position), stored as the form stores one.</summary>
    Private Shared Function SavedEmployee(e As Employee, Optional OUId As Integer = 0) As Integer
        Using s As New WCFServiceProvider
            ' An OUId of 0 creates a fresh active unit; passing an existing OUId places several
            ' employees in the same unit, as the leave test does.
            If OUId = 0 Then OUId = s.channel.OUSave(New OU With {.OUId = -1, .OUName = "Unit " & NewId(), .CompanyId = CompanyId, .IsActive = True}, PublicMdl.CurrentUser.UserId)
            ' These fields are overwritten on the caller's object, so whatever EmployeeId,
            ' CompanyId or OUId it held is ignored.
            e.EmployeeId = -1 : e.CompanyId = CompanyId : e.OUId = OUId
            ' A new position is saved on every call, even when the unit is reused.
            e.PositionId = s.channel.PositionSave(New Position With {.PositionId = -1, .PositionName = "Officer", .CompanyId = CompanyId}, PublicMdl.CurrentUser.UserId)
            ' The id returned by EmployeeSave is handed back, so callers can open and reload this
            ' employee.
            Return s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>Opens the record of the drawer's list and lets the handler drive its form and the dialogs it opens.</summary>
    Private Shared Sub OnRecordForm(Code As String, KeyField As String, id As Integer, Handler As Action(Of Form))
        Dim lst As ListCtl = CType(OpenFromDrawer(Code), ListFrm).ListCtl1
        ' The handler only runs for forms that open while the watcher is alive, which covers the
        ' double click.
        Using w As New DialogWatcher With {.Handler = Handler}
            Ui.DoubleClickRow(lst.grdView, KeyField, id)
        End Using
        ' The list form is closed after the watcher has been disposed.
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub EmployeeDuplicate_FromTheDetailsBarSavesANewEmployeeWithTheJobAndContractButNotThePerson()
        ' The copy gets its own id number so it can be picked out of the employee list afterwards.
        Dim idNo = NewId(), copyIdNo = NewId()
        ' One contract and one child are saved with the original, so the duplicate can show which
        ' lists it keeps and which it leaves out.
        Dim id = SavedEmployee(New Employee With {.FirstName = "Nada", .IdNumber = idNo,
            .Contracts = New List(Of EmployeeContract) From {New EmployeeContract With {.TransTypeId = 1, .Amount = 800D}},
            .Children = New List(Of EmployeeChild) From {New EmployeeChild With {.ChildName = "Lina"}}})
        ' Any form other than the employee form is closed without being used.
        OnRecordForm("Employee", "EmployeeId", id, Sub(f)
                                                       If TypeOf f Is EmployeeFrm Then
                                                           Dim frm = CType(f, EmployeeFrm)
                                                           Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, frm.DetailsBarCtl1.btnDuplicate.Visibility)
                                                           frm.DetailsBarCtl1.btnDuplicate.PerformClick()
                                                           ' After duplication the id number is blank, the
                                                           ' children grid is empty and the single contract row
                                                           ' remains.
                                                           Assert.Equal("", frm.txtIdNumber.Text)
                                                           Assert.Equal(0, frm.grdvChildren.DataRowCount)
                                                           Assert.Equal(1, frm.grdvContract.DataRowCount)
                                                           frm.txtFirst.Text = "Huda"
                                                           frm.txtIdNumber.Text = copyIdNo
                                                           frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                       Else
                                                           f.Close()
                                                       End If
                                                   End Sub)
        Using s As New WCFServiceProvider
            Dim all = s.channel.EmployeeList(CompanyId, -1, -1, False, False).Cast(Of Employee)().ToList()
            Dim original = s.channel.EmployeeRow(id)
            ' Single fails if the copy was saved more than once or not at all.
            Dim copy = all.Single(Function(x) x.IdNumber = copyIdNo)
            Assert.NotEqual(id, copy.EmployeeId)
            Assert.Equal("Huda", copy.EmployeeName)
            Assert.Equal(original.OUId, copy.OUId)
            Assert.Equal(800D, copy.Contracts.Single().Amount)
            Assert.Empty(copy.Children)
            ' These checks show that duplicating left the original's id number and child as they
            ' were.
            Assert.Equal(idNo, original.IdNumber)
            Assert.Equal("Lina", original.Children.Single().ChildName)
        End Using
    End Sub

    <Fact>
    Public Sub CandidatePrints_TheDraftContractAndTheJobOfferShowTheCandidate()
        ' The report definition has two text objects: one bound to the employee's name and one to
        ' GrossBasicSalaryEn.
        Const Definition As String = "<Report><ReportPage Name=""Contract""><ReportTitleBand Height=""60"">" &
            "<TextObject Name=""Party"" Left=""0"" Top=""0"" Width=""600"" Height=""20"" Text=""Party: [Employee.EmployeeName]""/>" &
            "<TextObject Name=""Gross"" Left=""0"" Top=""20"" Width=""600"" Height=""20"" Text=""Gross: [GrossBasicSalaryEn]""/>" &
            "</ReportTitleBand></ReportPage></Report>"
        Dim name = "Rami Fares " & NewId()
        Dim templateId, id As Integer
        Using s As New WCFServiceProvider
            ' The template's FileName is the same name the definition is saved under on the next
            ' line, which links the template to that report.
            templateId = s.channel.ContractTemplateSave(New ContractTemplate With {.TemplateId = -1, .CompanyId = CompanyId, .TemplateName = "Draft", .FileName = "hrDraftContractRpt"}, PublicMdl.CurrentUser.UserId)
            s.channel.SaveFastReport("hrDraftContractRpt", "", Encoding.UTF8.GetBytes(Definition))
            ' A basic salary of 600 plus 50 in allowances comes to 650, which the draft contract
            ' shows as "Six Hundred Fifty Kuwaiti Dinar Only".
            id = s.channel.CandidateSave(New Candidate With {.CandidateId = -1, .CompanyId = CompanyId, .CandidateName = name, .BasicSalary = 600D, .Allowances = 50D,
                                                             .OfferPosition = "Driver"}, PublicMdl.CurrentUser.UserId)
        End Using
        ' Filled in print order: index 0 holds the draft contract's text and index 1 the job
        ' offer's.
        Dim pages As New List(Of String)
        OnRecordForm("Candidate", "CandidateId", id, Sub(f)
                                                         Dim frm = CType(f, CandidateFrm)
                                                         ' The draft contract tab is shown and the saved
                                                         ' template picked before that tab's print button is
                                                         ' pressed.
                                                         frm.XtraTabControl1.SelectedTabPage = frm.tabDraftContract
                                                         frm.ddlContractTemplate.EditValue = templateId
                                                         frm.btnContractPrint.PerformClick()
                                                         ' The previewed text is captured right after each
                                                         ' print click, so each entry belongs to the print
                                                         ' just made.
                                                         pages.Add(PreviewedText())
                                                         frm.XtraTabControl1.SelectedTabPage = frm.tabJobOffer
                                                         ' The job offer is printed from its own tab, and its
                                                         ' text should name the candidate and the offered
                                                         ' position.
                                                         frm.btnPrintJobOffer.PerformClick()
                                                         pages.Add(PreviewedText())
                                                         frm.Close()
                                                     End Sub)
        Assert.Contains("Party: " & name, pages(0))
        Assert.Contains("Gross: Six Hundred Fifty Kuwaiti Dinar Only", pages(0))
        Assert.Contains("Dear " & name & ",", pages(1))
        Assert.Contains("the position of Driver", pages(1))
    End Sub

    <Fact>
    Public Sub BankAccountChange_KeepsTheNewAccountAndShowsItAsHistory()
        ' The employee starts with an IBAN and with bank clearance needed.
        Dim id = SavedEmployee(New Employee With {.FirstName = "Fahad", .IdNumber = NewId(), .BankIBAN = "KW00NBK0001", .IsBankClearanceNeeded = True})
        ' One handler serves both changes. It builds the IBAN from the history grid's row count,
        ' and because + binds tighter than &, 0 rows give "KW99KFH000" & 2 = "KW99KFH0002" and 1
        ' row gives "KW99KFH0003". The note records the same count.
        Dim change As Action(Of Form) = Sub(f)
                                            If TypeOf f Is EmployeeFrm Then
                                                Dim frm = CType(f, EmployeeFrm)
                                                frm.tabMain.SelectedTabPage = frm.tabEmploymentInfo
                                                ' The button sits on the employment info tab. Its
                                                ' dialog is handled by the branch below, and then
                                                ' the employee form is saved and closed.
                                                frm.btnBankAccountChange.PerformClick()
                                                frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                            ElseIf TypeOf f Is EmployeeBankAccountChangeFrm Then
                                                Dim dlg = CType(f, EmployeeBankAccountChangeFrm)
                                                dlg.txtBankIBAN.Text = "KW99KFH000" & dlg.GridView2.DataRowCount + 2
                                                dlg.txtNote.Text = "moved " & dlg.GridView2.DataRowCount
                                                ' Ticking the received box is what the next check
                                                ' expects to clear IsBankClearanceNeeded.
                                                dlg.chkBankClearanceReceived.Checked = True
                                                dlg.btnOK.PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub
        OnRecordForm("Employee", "EmployeeId", id, change)
        Dim e As Employee
        Using s As New WCFServiceProvider
            e = s.channel.EmployeeRow(id)
            Assert.Equal("KW99KFH0002", e.BankIBAN)
            Assert.False(e.IsBankClearanceNeeded)
            ' The first change leaves one history row, holding the note written when the grid was
            ' still empty.
            Assert.Equal("moved 0", e.BankAccounts.Single().Note)
            ' A second change needs the bank's clearance again; its dialog shows the first as history.
            e.IsBankClearanceNeeded = True
            ' The flag is restored straight through the service, without opening a form.
            s.channel.EmployeeSave(e, PublicMdl.CurrentUser.UserId)
        End Using
        OnRecordForm("Employee", "EmployeeId", id, change)
        Using s As New WCFServiceProvider
            e = s.channel.EmployeeRow(id)
        End Using
        Assert.Equal("KW99KFH0003", e.BankIBAN)
        ' Both IBANs are kept, oldest first, so the second change added history and kept the
        ' first.
        Assert.Equal({"KW99KFH0002", "KW99KFH0003"}, e.BankAccounts.Select(Function(x) x.BankIBAN).ToArray())
    End Sub

    ''' <summary>A Sunday well in the future, apart from the other tests' leaves.</summary>
    Private Shared Function Sunday(Year As Integer) As Date
        ' Starts at 1 March and steps forward at most six days to reach the first Sunday of March.
        Dim d As New Date(Year, 3, 1)
        While d.DayOfWeek <> DayOfWeek.Sunday
            d = d.AddDays(1)
        End While
        Return d
    End Function

    <Fact>
    Public Sub LeaveSave_ShowsTheColleaguesOverlappingDays_AndAsksAboutEarlierLeavesStillInProgress()
        Dim name = "Checks " & NewId()
        Using s As New WCFServiceProvider
            ' The policy turns on the colleague-conflict display and allows future leaves; both
            ' employees below are given it.
            s.channel.PolicyGeneralSave(New PolicyGeneral With {.PolicyId = -1, .CompanyId = CompanyId, .PolicyName = name, .ShowConflictWithColleagues = True, .AllowFutureLeaves = True}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim policyId As Integer
        Using s As New WCFServiceProvider
            ' The save's return value is not used; the policy is found again by its unique name,
            ' and Single fails if that name matches more than one policy.
            policyId = s.channel.PolicyGeneralList(CompanyId, False).Cast(Of PolicyGeneral).Single(Function(x) x.PolicyName = name).PolicyId
        End Using
        Dim colleague = SavedEmployee(New Employee With {.FirstName = "Colleague", .IdNumber = NewId(), .PolicyId = policyId})
        Dim OUId As Integer
        Using s As New WCFServiceProvider
            OUId = s.channel.EmployeeRow(colleague).OUId
        End Using
        ' The applicant is placed in the colleague's unit, so the two count as colleagues.
        Dim id = SavedEmployee(New Employee With {.FirstName = "Applicant", .IdNumber = NewId(), .PolicyId = policyId}, OUId)
        Dim d = Sunday(2033)
        Using s As New WCFServiceProvider
            ' The colleague is away Sunday to Thursday; the applicant's earlier leave has no resume duty yet.
            For Each l In {New Leave With {.EmployeeId = colleague, .FromDate = d, .ToDate = d.AddDays(4)}, New Leave With {.EmployeeId = id, .FromDate = d.AddDays(-30), .ToDate = d.AddDays(-28)}}
                ' Both leaves are saved as annual leave with LeaveStatusId 2.
                l.LeaveId = -1 : l.CompanyId = CompanyId : l.LeaveTypeId = hrLeaveType.AnnualLeave : l.LeaveStatusId = 2
                s.channel.LeaveSave(l, PublicMdl.CurrentUser.UserId)
            Next
        End Using
        ' Each list gets one entry every time its dialog opens; two save attempts should give two
        ' entries in each.
        Dim conflicts As New List(Of Integer), earlier As New List(Of Integer)
        Dim lst As ListCtl = CType(OpenFromDrawer("AnnualLeave"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is LeaveFrm Then
                                                              Dim frm = CType(f, LeaveFrm)
                                                              frm.qbEmployee.EditValue = id
                                                              ' The applicant asks for d+2 (Tuesday) to d+8 (the
                                                              ' next Monday). The colleague is away d to d+4, so
                                                              ' they overlap from d+2 to d+4.
                                                              frm.dtpFrom.DateTime = d.AddDays(2)
                                                              frm.dtpTo.DateTime = d.AddDays(8)
                                                              ' Answered No, the leave is not saved and the form stays open.
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                              Assert.True(frm.Visible)
                                                              ' The second attempt goes through, because the
                                                              ' earlier-leave dialog is answered Yes this time.
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          ElseIf TypeOf f Is LeaveConflictFrm Then
                                                              conflicts.Add(CType(f, LeaveConflictFrm).grdvLeaveDays.DataRowCount)
                                                              f.Close()
                                                          ElseIf TypeOf f Is LeavesInFutureOrPastFrm Then
                                                              Dim frm = CType(f, LeavesInFutureOrPastFrm)
                                                              earlier.Add(frm.GridView1.DataRowCount)
                                                              ' The first time the dialog shows it is answered No
                                                              ' and the second time Yes, which leads to the form
                                                              ' staying open and then to the save.
                                                              If earlier.Count = 1 Then frm.btnNo.PerformClick() Else frm.btnYes.PerformClick()
                                                          Else
                                                              f.Close()
                                                          End If
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
        ' Tuesday to Thursday of the colleague's leave overlap.
        Assert.Equal({3, 3}, conflicts.ToArray())
        ' Each time, the earlier-leave dialog lists one row: the applicant's leave from d-30 to
        ' d-28.
        Assert.Equal({1, 1}, earlier.ToArray())
        Using s As New WCFServiceProvider
            ' The applicant's leaves are listed for d to d+10, and Single shows that exactly one
            ' was saved, starting on the Tuesday.
            Dim saved = s.channel.LeaveList(CompanyId, -1, hrLeaveType.None, d, d.AddDays(10), False).Cast(Of Leave).Where(Function(x) x.EmployeeId = id).ToList()
            Assert.Equal(d.AddDays(2), saved.Single().FromDate)
        End Using
    End Sub

End Class
