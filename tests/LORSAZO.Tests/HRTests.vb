Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR

''' <summary>
''' HR: the employee master file and the setup it rests on, from the main window's drawer.
''' </summary>
<Collection("Server")>
Public Class HRTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the session call runs before
    ''' every test; the fixture is the shared one of the "Server" collection, whose tests xUnit does
    ''' not run in parallel with each other.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Saves a new OU named "Sales" and a new Position named "Clerk" for the current user's company
    ''' and returns their ids as {OU id, position id}. Every test reads ids(0) as the OU and ids(1)
    ''' as the position, so that order must not change. The tests pass -1 as the id of a record the
    ''' server has not stored yet and use the returned value as its id.
    ''' </summary>
    Private Shared Function NewOUAndPosition() As Integer()
        ' Each helper opens its own service provider in a Using block, so it is disposed as soon
        ' as the saves return.
        Using s As New WCFReference.WCFServiceProvider
            Dim ou = s.channel.OUSave(New OU With {.OUId = -1, .OUName = "Sales", .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .IsActive = True}, PublicMdl.CurrentUser.UserId)
            Dim pos = s.channel.PositionSave(New Position With {.PositionId = -1, .PositionName = "Clerk", .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
            Return {ou, pos}
        End Using
    End Function

    <Fact>
    Public Sub EmployeeJob_NewEmployeeSavedFromTheListAndReopened()
        ' A fresh OU and position for this run, so the ids asserted after the save can only have
        ' come from this test's form input.
        Dim ids = NewOUAndPosition()
        ' The "N" format gives 32 hex digits without dashes, and the first 12 make an id number
        ' that differs from run to run; it is also the key used to find the saved row in the list.
        Dim idNo As String = Guid.NewGuid().ToString("N").Substring(0, 12)
        ' OpenFromDrawer returns the drawer's list window; the test works through its ListCtl,
        ' whose New button opens an empty employee form.
        Dim lst As ListCtl = CType(OpenFromDrawer("Employee"), ListFrm).ListCtl1
        ' The handler must be registered before btnNew is clicked, which is why the click sits
        ' inside the Using; the watcher hands it the EmployeeFrm that the click opens.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, EmployeeFrm)
                                                          frm.txtFirst.Text = "Sara"
                                                          frm.txtSecond.Text = "Ali"
                                                          frm.txtIdNumber.Text = idNo
                                                          frm.txtMobileNo.Text = "99887766"
                                                          frm.qbOUId.EditValue = ids(0)
                                                          frm.qbPosition.EditValue = ids(1)
                                                          frm.dtpJoiningDate.DateTime = New Date(2026, 3, 1)
                                                          ' The sponsored box is checked here so that the
                                                          ' reopened form can be checked for an enabled
                                                          ' sponsored-from date.
                                                          frm.chkIsSponsored.Checked = True
                                                          frm.txtWorkPermitSalary.Value = 450
                                                          ' Save & close stores the record and closes the
                                                          ' dialog, which lets btnNew's click return to the
                                                          ' test.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' FocusRow gives the handle of the first row whose IdNumber matches, or a negative value
        ' when none does; a handle of 0 or more shows that the list refreshed after the dialog
        ' closed.
        Dim h As Integer = Ui.FocusRow(lst.grdView, "IdNumber", idNo)
        Assert.True(h >= 0)
        ' The list's name column is expected to join first and second name with one space: "Sara"
        ' and "Ali" give "Sara Ali".
        Assert.Equal("Sara Ali", lst.grdView.GetRowCellValue(h, "EmployeeName"))
        ' The grid only gives the id; the stored values are read back from the service so the
        ' asserts test what was saved, not what the grid shows.
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "EmployeeId"))
        Dim e As Employee
        Using s As New WCFReference.WCFServiceProvider
            e = s.channel.EmployeeRow(id)
        End Using
        Assert.Equal(ids(0), e.OUId)
        Assert.Equal(ids(1), e.PositionId)
        Assert.Equal(New Date(2026, 3, 1), e.JoiningDate)
        Assert.Equal(450D, e.WorkPermitSalary)
        ' The form never sets a company, so the stored CompanyId has to come from the logged-in
        ' user's current company.
        Assert.Equal(PublicMdl.CurrentUser.CurrentCompany.CompanyId, e.CompanyId)

        ' A second watcher for the double-click below; it only reads the reopened form and closes
        ' it without saving, so the stored record stays as checked above.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, EmployeeFrm)
                                                          Assert.Equal(idNo, frm.txtIdNumber.Text)
                                                          Assert.Equal("99887766", frm.txtMobileNo.Text)
                                                          Assert.Equal(ids(1), frm.qbPosition.EditValue)
                                                          Assert.True(frm.chkIsSponsored.Checked)
                                                          ' On reopening, a checked sponsored box must leave
                                                          ' the sponsored-from date editable.
                                                          Assert.True(frm.dtpSponsoredFrom.Enabled)
                                                          frm.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "EmployeeId", id)
        End Using
        ' Closing the ListCtl's parent window leaves no list open for the next test.
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub EmployeeWithoutIdNumberIsNotSavedAndTheFormStaysOpen()
        Dim ids = NewOUAndPosition()
        ' A unique first name, so the not-listed check below cannot be satisfied or spoiled by
        ' rows left by earlier runs.
        Dim name As String = "NoId" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Set inside the handler lambda and read after the watcher is disposed.
        Dim stayedOpen As Boolean = False
        Dim lst As ListCtl = CType(OpenFromDrawer("Employee"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, EmployeeFrm)
                                                          frm.txtFirst.Text = name
                                                          frm.qbOUId.EditValue = ids(0)
                                                          frm.qbPosition.EditValue = ids(1)
                                                          ' No id number was entered, so this save is expected
                                                          ' to be refused.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          ' Visible is read right after the click: a refused
                                                          ' save leaves the form shown, a successful one would
                                                          ' have closed it.
                                                          stayedOpen = frm.Visible
                                                          ' The test closes the unsaved form itself; otherwise
                                                          ' the dialog would stay open and btnNew's click
                                                          ' would not return.
                                                          frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Assert.True(stayedOpen)
        ' -1 from FocusRow means no row has this first name, so nothing reached the server.
        Assert.Equal(-1, Ui.FocusRow(lst.grdView, "FirstName", name))
        lst.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Stores a minimal employee straight through the service, with first name "Omar" and only the
    ''' given id number, OU, position and company set; returns the new EmployeeId for tests that
    ''' need an existing employee without going through the form.
    ''' </summary>
    Private Shared Function SavedEmployee(ids As Integer(), IdNumber As String) As Integer
        Using s As New WCFReference.WCFServiceProvider
            Return s.channel.EmployeeSave(New Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .FirstName = "Omar", .IdNumber = IdNumber, .OUId = ids(0), .PositionId = ids(1)}, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>Opens the listed employee from the Employee list and lets the handler drive its form and the dialogs it opens.</summary>
    Private Shared Sub OnEmployeeForm(id As Integer, Handler As Action(Of Form))
        ' Opens a new employee list window for each call and closes it again at the end, so the
        ' caller only supplies the handler.
        Dim lst As ListCtl = CType(OpenFromDrawer("Employee"), ListFrm).ListCtl1
        ' The caller's handler is passed on unchanged, so it sees the employee form and the
        ' dialogs opened from it and has to branch on the form's type.
        Using w As New DialogWatcher With {.Handler = Handler}
            ' Double-clicking the row whose EmployeeId matches opens that employee's details form.
            Ui.DoubleClickRow(lst.grdView, "EmployeeId", id)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub PortalRegistration_FromTheEmployeeFormJoinsANewUserOnce()
        Dim ids = NewOUAndPosition()
        Dim idNo As String = Guid.NewGuid().ToString("N").Substring(0, 12)
        ' The email is built from the unique id number, so no earlier run can have registered it.
        Dim email As String = idNo & "@example.com"
        ' The employee exists before the form opens, so the registration works on a stored record.
        Dim id = SavedEmployee(ids, idNo)
        OnEmployeeForm(id, Sub(f)
                               If TypeOf f Is EmployeeFrm Then
                                   Dim frm = CType(f, EmployeeFrm)
                                   frm.txtEmail.Text = email
                                   frm.tabMain.SelectedTabPage = frm.tabEmploymentInfo
                                   ' The click opens PortalRegistrationFrm, which the ElseIf
                                   ' branch below answers by pressing Register; when PerformClick
                                   ' returns, the new user id is expected in qbUserId and is
                                   ' stored with the employee by the save & close that follows.
                                   frm.btnPortalRegister.PerformClick()
                                   Assert.True(frm.qbUserId.EditValue > 0)
                                   frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                               ElseIf TypeOf f Is PortalRegistrationFrm Then
                                   CType(f, PortalRegistrationFrm).btnRegister.PerformClick()
                               Else
                                   ' Any other form is closed at once so it cannot hold up the
                                   ' test.
                                   f.Close()
                               End If
                           End Sub)
        Using s As New WCFReference.WCFServiceProvider
            ' The stored employee must carry the user id the registration created.
            Assert.True(s.channel.EmployeeRow(id).UserId > 0)
            ' Registering again with the same email and id number must answer RetNo 101, and with
            ' an id number no employee has RetNo 102; the two codes tell the cases apart and show
            ' that the first registration is not repeated.
            Assert.Equal(101, s.channel.EmployeePortalRegister(email, idNo).RetNo)
            Assert.Equal(102, s.channel.EmployeePortalRegister(email, "no such id").RetNo)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeCompany_MovesTheEmployeeToTheChosenCompany()
        Dim ids = NewOUAndPosition()
        Dim id = SavedEmployee(ids, Guid.NewGuid().ToString("N").Substring(0, 12))
        Dim other As Integer
        Using s As New WCFReference.WCFServiceProvider
            ' A second company to move the employee into; CompanyeSave returns its new id.
            other = s.channel.CompanyeSave(New Company With {.CompanyId = -1, .CompanyName = "Branch Co"}, PublicMdl.CurrentUser.UserId)
        End Using
        ' Set by the handler after the change dialog has returned.
        Dim closed As Boolean = False
        OnEmployeeForm(id, Sub(f)
                               If TypeOf f Is EmployeeFrm Then
                                   Dim frm = CType(f, EmployeeFrm)
                                   frm.tabMain.SelectedTabPage = frm.tabEmploymentInfo
                                   ' The click opens EmployeeChangeCompanyFrm, handled by the
                                   ' ElseIf branch; after its OK the employee form is expected to
                                   ' have closed itself, which Not frm.Visible records.
                                   frm.btnChangeCompany.PerformClick()
                                   closed = Not frm.Visible
                                   ' The test only closes the form when the change left it open,
                                   ' so a failing run does not leave it behind.
                                   If Not closed Then frm.Close()
                               ElseIf TypeOf f Is EmployeeChangeCompanyFrm Then
                                   Dim dlg = CType(f, EmployeeChangeCompanyFrm)
                                   ' The dialog must open already set to the employee it was
                                   ' called from.
                                   Assert.Equal(id, dlg.qbEmployee.EditValue)
                                   dlg.ddlCompany.EditValue = other
                                   dlg.btnOK.PerformClick()
                               Else
                                   f.Close()
                               End If
                           End Sub)
        Assert.True(closed)
        Using s As New WCFReference.WCFServiceProvider
            Dim e = s.channel.EmployeeRow(id)
            Assert.Equal(other, e.CompanyId)
            ' Moving to another company must keep the employee's OU as it was.
            Assert.Equal(ids(0), e.OUId)
        End Using
    End Sub

    <Fact>
    Public Sub HRPolicyJob_SavedFromTheListKeepsTheDeductionAsAFractionAndReopens()
        Dim name As String = "Policy " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim lst As ListCtl = CType(OpenFromDrawer("PolicyGeneral"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PolicyGeneralFrm)
                                                          frm.txtName.Text = name
                                                          ' Leave days and the deduction percentage are typed
                                                          ' as whole numbers in the form.
                                                          frm.txtAnnualLeaveDays.Value = 30
                                                          ' 25 is entered as a percent; the server is expected
                                                          ' to hold 0.25 (25 / 100) and the reopened form to
                                                          ' show 25 again.
                                                          frm.txtMaxMonthlyDeductionPerc.Value = 25
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h As Integer = Ui.FocusRow(lst.grdView, "PolicyName", name)
        Assert.True(h >= 0)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "PolicyId"))
        Using s As New WCFReference.WCFServiceProvider
            ' The policy is read back by its id; the -1 argument is passed as the tests use it.
            Dim p = s.channel.PolicyGeneralRow(id, -1)
            ' The stored deduction is the fraction 0.25, not 25.
            Assert.Equal(0.25D, p.MaxMonthlyDeductionPerc)
            Assert.Equal(30D, p.AnnualLeaveDays)
        End Using
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PolicyGeneralFrm)
                                                          Assert.Equal(name, frm.txtName.Text)
                                                          ' Reopening converts back to a percent: 0.25 × 100 =
                                                          ' 25.
                                                          Assert.Equal(25D, frm.txtMaxMonthlyDeductionPerc.Value)
                                                          frm.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "PolicyId", id)
        End Using
        lst.ParentForm.Close()
    End Sub

    ''' <summary>A new record of the drawer's list, filled and saved through its details form; returns its id from the list.</summary>
    Private Shared Function NewFromList(Of F As Form)(Code As String, Fill As Action(Of F), NameField As String, Name As String) As Integer
        ' Works for any drawer list that opens a details form from its New button; F is the type
        ' the caller's fill action expects.
        Dim lst As ListCtl = CType(OpenFromDrawer(Code), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(frm)
                                                          Fill(CType(frm, F))
                                                          ' F is only known to be a Form, so the save bar is
                                                          ' found by name with a search of nested controls;
                                                          ' First throws when the form has no DetailsBarCtl
                                                          ' named "DetailsBarCtl1".
                                                          frm.Controls.Find("DetailsBarCtl1", True).OfType(Of DetailsBarCtl).First().btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        ' The saved record is looked up by the caller's name column and value, since the new id is
        ' not known yet.
        Dim h As Integer = Ui.FocusRow(lst.grdView, NameField, Name)
        ' The message names the drawer code so a failure shows which of several lists missed the
        ' record.
        Assert.True(h >= 0, Code & ": the saved record is not listed")
        ' GetValueMember is given the type of the row's object and names its key column, so one
        ' helper reads the id from any list without knowing that column.
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, ListHelper.GetValueMember(lst.grdView.GetRow(h).GetType())))
        ' The list is closed before returning, so each call starts with a fresh list.
        lst.ParentForm.Close()
        Return id
    End Function

    <Fact>
    Public Sub SetupJobs_PositionAllowanceJobRoleViolationFormTypeTemplateAndJobPostSaveFromTheirLists()
        ' One provider serves all the read-backs; each record is saved through its form and the
        ' stored field is then checked.
        Using s As New WCFReference.WCFServiceProvider
            Dim id = NewFromList(Of PositionFrm)("Position", Sub(f) f.txtName.Text = "Driver", "PositionName", "Driver")
            Assert.Equal("Driver", s.channel.PositionRow(id).PositionName)
            ' The allowance form also takes a reference and an amount; 120 is read back as 120D.
            id = NewFromList(Of MGRPAllowanceFrm)("MgrpAllowance", Sub(f)
                                                                      f.txtName.Text = "Housing"
                                                                      f.txtReference.Text = "H-1"
                                                                      f.txtAmount.Value = 120
                                                                  End Sub, "AllowanceName", "Housing")
            Assert.Equal(120D, s.channel.MGRPAllowanceRow(id).Amount)
            id = NewFromList(Of PRJobRoleFrm)("PRJobRole", Sub(f)
                                                              f.txtName.Text = "Guard"
                                                              ' The job role's contract salary editor takes a
                                                              ' decimal EditValue rather than a numeric Value.
                                                              f.txtContractMonthlySalary.EditValue = 450D
                                                          End Sub, "JobRoleName", "Guard")
            Assert.Equal(450D, s.channel.PRJobRoleRow(id).ContractMonthlySalary)
            id = NewFromList(Of ViolationTypeFrm)("ViolationType", Sub(f) f.txtName.Text = "Late", "TypeName", "Late")
            Assert.Equal("Late", s.channel.ViolationTypeRow(id).TypeName)
            id = NewFromList(Of HRFormTypeFrm)("HRFormType", Sub(f) f.txtTypeName.Text = "Salary certificate", "TypeName", "Salary certificate")
            Assert.Equal("Salary certificate", s.channel.HRFormTypeRow(id).TypeName)
            id = NewFromList(Of ContractTemplateFrm)("ContractTemplate", Sub(f)
                                                                        f.txtName.Text = "Standard"
                                                                        ' A template needs a report file name as well as its
                                                                        ' name.
                                                                        f.txtFileName.Text = "hrContractStandardRpt"
                                                                    End Sub, "TemplateName", "Standard")
            Assert.Equal("Standard", s.channel.ContractTemplateRow(id).TemplateName)
            id = NewFromList(Of JobPostFrm)("JobPost", Sub(f) f.txtJobPostTitle.Text = "Accountant", "JobPostTitle", "Accountant")
            ' The job post is read back with an empty string as the second argument.
            Assert.Equal("Accountant", s.channel.JobPostRow(id, "").JobPostTitle)
        End Using
    End Sub

    <Fact>
    Public Sub JobPost_SaveAndNewGivesTheNextPostingItsOwnCode()
        ' Two unique titles, because each is later found in the list by title.
        Dim titles = {Ui.Unique("Accountant"), Ui.Unique("Cashier")}
        Dim lst As ListCtl = CType(OpenFromDrawer("JobPost"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, JobPostFrm)
                                                          frm.txtJobPostTitle.Text = titles(0)
                                                          ' Save & new stores the first posting and leaves the
                                                          ' same form open on a new, empty record; the second
                                                          ' title is typed into that record and save & close
                                                          ' stores it.
                                                          frm.DetailsBarCtl1.btnSaveNew.PerformClick()
                                                          frm.txtJobPostTitle.Text = titles(1)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim codes As New List(Of String)
        Using s As New WCFReference.WCFServiceProvider
            ' Each title is found in the list and its stored JobPostGUID is read back.
            For Each t In titles
                Dim h As Integer = Ui.FocusRow(lst.grdView, "JobPostTitle", t)
                Assert.True(h >= 0, t & " is not listed")
                codes.Add(s.channel.JobPostRow(CInt(lst.grdView.GetRowCellValue(h, "JobPostId")), "").JobPostGUID)
            Next
        End Using
        lst.ParentForm.Close()
        ' The codes must differ, so save & new gave the second posting its own code rather than
        ' reusing the first one's.
        Assert.NotEqual(codes(0), codes(1))
    End Sub

    <Fact>
    Public Sub CandidateJob_SavedFromTheListThenConvertedToAnEmployeeOnce()
        Dim ids = NewOUAndPosition()
        Dim idNo As String = Guid.NewGuid().ToString("N").Substring(0, 12)
        ' The name ends with the unique id number so the list row is unique; the convert step is
        ' later expected to put only "Huda", its first word, in the first-name box.
        Dim name As String = "Huda Karim " & idNo
        Dim lst As ListCtl = CType(OpenFromDrawer("Candidate"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, CandidateFrm)
                                                          frm.txtCandidateName.Text = name
                                                          frm.txtIdNumber.Text = idNo
                                                          ' 700 is read back as the stored BasicSalary.
                                                          frm.txtBasicSalary.Value = 700
                                                          frm.qbOUId.EditValue = ids(0)
                                                          frm.qbPosition.EditValue = ids(1)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h As Integer = Ui.FocusRow(lst.grdView, "CandidateName", name)
        Assert.True(h >= 0)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "CandidateId"))
        Using s As New WCFReference.WCFServiceProvider
            Assert.Equal(700D, s.channel.CandidateRow(id).BasicSalary)
        End Using

        ' Set by the handler when the convert button is disabled after use.
        Dim converted As Boolean = False
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is CandidateFrm Then
                                                              Dim frm = CType(f, CandidateFrm)
                                                              frm.XtraTabControl1.SelectedTabPage = frm.tabDraftContract
                                                              ' The click opens an EmployeeFrm filled from the
                                                              ' candidate, handled by the ElseIf branch which
                                                              ' saves it; once it returns, a disabled convert
                                                              ' button shows the candidate cannot be converted
                                                              ' twice.
                                                              frm.btnConvertToEmployee.PerformClick()
                                                              converted = Not frm.btnConvertToEmployee.Enabled
                                                              frm.Close()
                                                          ElseIf TypeOf f Is EmployeeFrm Then
                                                              Dim frm = CType(f, EmployeeFrm)
                                                              ' Only the first word of the candidate name, "Huda",
                                                              ' reaches the first-name box.
                                                              Assert.Equal("Huda", frm.txtFirst.Text)
                                                              Assert.Equal(idNo, frm.txtIdNumber.Text)
                                                              Assert.Equal(ids(1), frm.qbPosition.EditValue)
                                                              ' The save & close button must be shown on the
                                                              ' employee form opened from the candidate.
                                                              Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, frm.DetailsBarCtl1.btnSaveClose.Visibility)
                                                              ' Saving here stores the employee and links it to
                                                              ' the candidate.
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Else
                                                              f.Close()
                                                          End If
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "CandidateId", id)
        End Using
        Assert.True(converted)
        Using s As New WCFReference.WCFServiceProvider
            ' The candidate is expected to point at the employee its conversion created.
            Dim EmployeeId = s.channel.CandidateRow(id).EmployeeId
            Assert.True(EmployeeId > 0)
            Assert.Equal(idNo, s.channel.EmployeeRow(EmployeeId).IdNumber)
            ' The employee keeps the candidate's OU and id number.
            Assert.Equal(ids(0), s.channel.EmployeeRow(EmployeeId).OUId)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub EmployeeJobRoles_ANewEmployeeShowsNoOtherEmployeesRoles()
        Dim ids = NewOUAndPosition()
        Dim id = SavedEmployee(ids, Guid.NewGuid().ToString("N").Substring(0, 12))
        Using s As New WCFReference.WCFServiceProvider
            ' One job role row is saved straight through the service; its JobRoleId and ProjectId
            ' are fixed values, and only EmployeeId ties it to this test's employee.
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {New PREmployeeJobRole With {.EmployeeId = id, .JobRoleId = 3, .ProjectId = 2, .CCPerc = 100, .FromDate = Today}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Employee"), ListFrm).ListCtl1
        Dim counts As New List(Of Integer)
        ' Each opened employee form adds its job-role grid's row count to counts and is closed
        ' unsaved.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          counts.Add(CType(f, EmployeeFrm).PREmployeeJobRoleCtl1.grdView.DataRowCount)
                                                          f.Close()
                                                      End Sub}
            ' The new form opens first and the saved employee second, so counts holds the empty
            ' form's count at index 0.
            lst.btnNew.PerformClick()
            Ui.DoubleClickRow(lst.grdView, "EmployeeId", id)
        End Using
        ' {0, 1}: a new employee shows no rows at all, and the saved employee shows only the one
        ' role saved for it.
        Assert.Equal({0, 1}, counts.ToArray())
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub PRProjectJob_ANewProjectKeepsTheJobRolePickedInItsRow_WhichCountsTheProjectsEmployees()
        ' Both names are unique so the project and the role can each be found by name.
        Dim name = Unique("Airport site"), role = Unique("Guard")
        Dim roleId As Integer
        Using s As New WCFReference.WCFServiceProvider
            roleId = s.channel.PRJobRoleSave(New PRJobRole With {.JobRoleId = -1, .JobRoleName = role, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("PRProject"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' F1 in the project's grid opens a ListFrm picker;
                                                          ' when the role is listed it is focused and Select
                                                          ' takes it into the row, otherwise the picker is
                                                          ' closed and the row stays without a role.
                                                          If TypeOf f Is ListFrm Then
                                                              Dim qb = CType(f, ListFrm).ListCtl1
                                                              If Ui.FocusRow(qb.grdView, "JobRoleName", role) < 0 Then f.Close() : Return
                                                              qb.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, PRProjectFrm)
                                                          frm.txtName.Text = name
                                                          ' The F1 press opens the picker handled above; the
                                                          ' chosen role fills row 0, whose salary is set next.
                                                          Ui.PressGridKey(frm.grdView, Keys.F1)
                                                          frm.grdView.SetRowCellValue(0, "MonthlySalary", 450D)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
            ' Errors is checked before the watcher is disposed, so anything it collected from the
            ' handler fails the test here.
            Assert.Empty(w.Errors)
        End Using
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "ProjectName", name), "ProjectId"))
        Using s As New WCFReference.WCFServiceProvider
            ' Employee 1 is assigned to the new project with the new role, so the project's role
            ' row should count one employee.
            s.channel.PREmployeeJobRoleSave(New System.ComponentModel.BindingList(Of PREmployeeJobRole) From {
                New PREmployeeJobRole With {.EmployeeId = 1, .ProjectId = id, .JobRoleId = roleId, .FromDate = Today}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim roles As New List(Of PRProjectJobRole)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim v = CType(f, PRProjectFrm).grdView
                                                          ' Copies the object behind each data row; the form
                                                          ' is then closed without saving.
                                                          roles.AddRange(Enumerable.Range(0, v.DataRowCount).Select(Function(h) CType(v.GetRow(h), PRProjectJobRole)))
                                                          f.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "ProjectId", id)
        End Using
        ' Single requires exactly one role row, and it must hold the picked role, salary 450 and
        ' an employee count of 1.
        Assert.Equal({roleId, 450, 1}, {roles.Single().JobRoleId, CInt(roles.Single().MonthlySalary), roles.Single().EmployeesCount})
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub SalesIncentiveJob_ANewIncentiveWithoutItemsIsSavedAndReopens()
        Dim note = Unique("August")
        Dim lst As ListCtl = CType(OpenFromDrawer("PRSalesIncentive"), ListFrm).ListCtl1
        Dim opened As New List(Of String)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' TryCast lets any other form through to be closed,
                                                          ' so only the incentive form is driven.
                                                          Dim frm = TryCast(f, PRSalesIncentiveFrm)
                                                          If frm Is Nothing Then f.Close() : Return
                                                          ' The note the form opened with: empty for the new
                                                          ' incentive, the saved note when it is reopened.
                                                          opened.Add(frm.txtNote.Text)
                                                          frm.txtNote.Text = note
                                                          ' Validate is pressed before saving, with no items
                                                          ' entered.
                                                          frm.btnValidate.PerformClick()
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          ' The test closes the form only when the save left
                                                          ' it open.
                                                          If frm.Visible Then frm.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
            ' The second open finds the saved incentive by its note and runs the same handler on
            ' it.
            Ui.DoubleClickRow(lst.grdView, "Note", note)
            Assert.Empty(w.Errors)
        End Using
        ' {"", note}: the new form started empty and the reopened one shows the saved note.
        Assert.Equal({"", note}, opened.ToArray())
        lst.ParentForm.Close()
    End Sub

End Class
