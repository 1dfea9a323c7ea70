Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFInterface

Partial Public Class EmployeeFrm

#Region " Public Fields "
    ''' <summary>
    ''' DetailsBarCtl1 receives this list control in InitializeControls, so it has to be assigned
    ''' before the form's Load runs.
    ''' </summary>
    Public lControl As ListCtl
#End Region

#Region " Custom Functions "
    ''' <summary>
    ''' Load calls this before BindDataRow so that each lookup already holds its items when the
    ''' record's ids are assigned. An exception is shown to the user and the remaining steps are
    ''' skipped.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            ddlTitle.FillLookup(LookupTypeEnum.Title)
            ddlIdType.FillLookup(LookupTypeEnum.CivilIdType)
            ddlPassportType.FillLookup(LookupTypeEnum.Passport)
            ddlNationality.FillLookup(LookupTypeEnum.Nationality)
            ddlSNationality.FillLookup(LookupTypeEnum.Nationality)
            ddlSIdType.FillLookup(LookupTypeEnum.CivilIdType)
            ' The governate list is limited to the current company's country. The area list is not
            ' filled here; ddlGovernate_EditValueChanged fills it once a governate is chosen.
            ddlGovernate.FillLookup(LookupTypeEnum.Governate, False, "", False, True, PublicMdl.CurrentUser.CurrentCompany.CountryId)
            ddlBank.FillLookup(LookupTypeEnum.CompanyBank)
            ddlShift.FillLookup(LookupTypeEnum.WorkingShift)
            ddlContractType.FillLookup(LookupTypeEnum.ContractType)
            ddlPolicy.FillLookup(LookupTypeEnum.PayrollPolicy)
            ddlCCProject.FillLookup(LookupTypeEnum.PRProject, False, "", False)
            ddlChildGender.FillLookup(LookupTypeEnum.Gender)
            ddlCIdType.FillLookup(LookupTypeEnum.CivilIdType)
            ddlCNationality.FillLookup(LookupTypeEnum.Nationality)
            ddlTransType.FillLookup(LookupTypeEnum.TransType)
            ' This runs before any record is bound, so it uses whatever contract type the editor
            ' holds at that point. ddlContractType_EditValueChanged refills the templates when the
            ' loaded type is assigned.
            ContractTemplates()

            PREmployeeJobRoleCtl1.ReferType = PREmployeeJobRoleCtl.RefType.Employee
            DocumentsCtrl1.RefName = "hrEmployee"
            DetailsBarCtl1.CurrentListControl = lControl
            ' The details bar is loaded with the same record id that BindDataRow is about to
            ' fetch. A value of -1 means a new record.
            DetailsBarCtl1.LoadControl(_RecordId)

            ' These four markers match the four fields that IsValidForm requires.
            txtFirst.SetReqField()
            txtIdNumber.SetReqField()
            qbOUId.SetReqField()
            qbPosition.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub ContractTemplates()
        ddlContractTemplate.FillContractTemplates(ddlContractType.EditValueInt)
    End Sub

    ''' <summary>
    ''' All error markers are cleared first, including ones set by the e-mail checks. An e-mail
    ''' error therefore never blocks a save.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtFirst.Text.Trim = "" Then err.SetError(txtFirst, PublicMdl.Res.GetRes("RequiredField"))
        If txtIdNumber.Text.Trim = "" Then err.SetError(txtIdNumber, PublicMdl.Res.GetRes("RequiredField"))
        ' A browse control reports -1 when nothing is picked, so -1 counts as missing.
        If qbOUId.EditValue = -1 Then err.SetError(qbOUId.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        If qbPosition.EditValue = -1 Then err.SetError(qbPosition.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        ' The cost-centre percentage check runs only when every required field is filled. On
        ' failure it opens the cost-centre tab, shows a warning and returns False at once.
        If Not err.HasErrors AndAlso Not PREmployeeJobRoleCtl1.IsValidCCPerc() Then
            tabMain.SelectedTabPage = tabCostCenter
            XtraMessageBox.Show(PublicMdl.Res.GetRes("CCPercMustBe100"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' The form must pass validation before anything is sent. A new Employee is then built from the
    ''' editors and saved through the service. After that come the job roles, the documents and the
    ''' candidate link, in that order. Any exception is shown and makes the method return False.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            ' Any cell still being edited in the children or contract grid is pushed into its list
            ' now, so the copies taken from obj below include it.
            grdvChildren.PostEditor() : grdvContract.PostEditor()

            Dim c As New Employee
            c.EmployeeId = _RecordId
            c.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            c.EmployeeNo = txtEmployeeNo.Text
            c.FileBoxNo = txtFileBoxNo.Text
            c.TitleId = ddlTitle.EditValueInt
            c.FirstName = txtFirst.Text : c.SecondName = txtSecond.Text : c.ThirdName = txtThird.Text
            c.FourthName = txtFourth.Text : c.FifthName = txtFifth.Text
            c.AltFirstName = txtAltFirst.Text : c.AltSecondName = txtAltSecond.Text : c.AltThirdName = txtAltThird.Text
            c.AltFourthName = txtAltFourth.Text : c.AltFifthName = txtAltFifth.Text
            c.IdTypeId = ddlIdType.EditValueInt
            c.IdNumber = txtIdNumber.Text.Trim
            c.IdExpiryDate = dtpIdExpiryDate.DateTime
            c.PassportNo = txtPassportNo.Text
            c.PassportIssueDate = dtpPassportIssueDate.DateTime
            c.PassportExpiryDate = dtpPassportExpiryDate.DateTime
            c.PassportTypeId = ddlPassportType.EditValueInt
            c.PassportRequired = chkPassportRequired.Checked
            c.ResidencyNo = txtResidencyNo.Text
            c.ResidencyEntranceDate = dtpResidencyEntranceDate.DateTime
            c.ResidencyJobTitle = txtResidencyJobTitle.Text
            c.AltResidencyJobTitle = txtAltResidencyJobTitle.Text
            c.NationalityId = ddlNationality.EditValueInt
            c.MobileNo = txtMobileNo.Text
            c.AltMobileNo = txtAltMobileNo.Text
            c.GenderId = rdoGender.EditValueInt
            c.DOB = dtpDOB.DateTime
            c.POB = txtPOB.Text
            c.BloodTypeId = ddlBloodType.EditValueInt
            c.Email = txtEmail.Text
            c.IsEmailVerified = obj IsNot Nothing AndAlso obj.IsEmailVerified AndAlso obj.Email = txtEmail.Text

            ' This is the reverse of BindDataRow's tab choice. Tab 0 stores type 1, and any other
            ' tab stores 2.
            c.AddressTypeId = If(tabAddress.SelectedTabPageIndex = 0, 1, 2)
            c.AddressLine1 = txtAddressLine1.Text : c.AddressLine2 = txtAddressLine2.Text
            c.GovernateId = ddlGovernate.EditValueInt : c.AreaId = ddlArea.EditValueInt
            c.BlockNo = txtBlock.Text : c.Street = txtStreet.Text : c.Jaddah = txtJaddah.Text
            c.Building = txtBuilding.Text : c.Floor = txtFloor.Text : c.Flat = txtFlat.Text
            c.ElectronicAddress = txtElectronicAddress.Text
            c.ReligionId = ddlReligion.EditValueInt

            c.UserId = qbUserId.EditValue
            c.ContractTypeId = ddlContractType.EditValueInt
            c.PolicyId = ddlPolicy.EditValueInt
            c.PositionId = qbPosition.EditValue
            c.OUId = qbOUId.EditValue
            c.EmploymentDate = dtpEmploymentDate.DateTime
            c.JoiningDate = dtpJoiningDate.DateTime
            c.IsNonWorking = chkIsNonWorking.Checked
            c.IsRotatingShift = chkIsRotatingShift.Checked
            c.ShiftId = ddlShift.EditValueInt
            c.IsAttendanceFree = chkAttendanceFree.Checked
            c.EducationLevelId = ddlEducationLevel.EditValueInt
            c.BankId = ddlBank.EditValueInt
            c.BankIBAN = txtBankIBAN.Text
            c.IsBankClearanceNeeded = chkIsBankClearanceNeeded.Checked

            c.MaritalStatusId = ddlMaritalStatus.EditValueInt
            c.SpouseFirstName = txtSpouseFirstName.Text : c.SpouseMiddleName = txtSpouseMiddleName.Text : c.SpouseLastName = txtSpouseLastName.Text
            c.SpouseDOB = dtpSpouseDOB.DateTime
            c.SpouseIsWork = chkSpouseIsWork.Checked
            c.SpouseIdTypeId = ddlSIdType.EditValueInt
            c.SpouseIdNumber = txtSIdNumber.Text
            c.SpouseNationalityId = ddlSNationality.EditValueInt
            c.DateOfMarriage = dtpDateOfMariage.DateTime
            c.ChildrenInFamily = txtChildrenInFamily.Value
            c.ChildrenOnCharge = txtChildrenOnCharge.Value

            c.Tag = txtTag.Text
            c.Note = txtNote.Text
            c.IsHold = chkIsHold.Checked
            c.HoldReason = txtHoldReason.Text
            c.Photo = PhotoCtl1.Photo

            c.OpeningGrossBasicSalary = txtOpeningGrossBasicSalary.Value
            c.OpeningLeaveBalance = txtOpeningLeaveBalance.Value
            c.PaidLeaveDays = txtPaidLeaveDays.Value
            c.UnPaidLeaveDays = txtUnPaidLeaveDays.Value
            c.PaidSickLeaves = txtPaidSickLeaves.Value
            c.IndemnityProvision = txtIndemnityProvision.Value
            c.LeavesProvision = txtLeavesProvision.Value
            c.IsSponsored = chkIsSponsored.Checked
            c.IsTempSponsored = chkIsTempSponsored.Checked
            c.TempSponsoredTo = dtpTempSponsoredTo.DateTime
            c.SponsoredFrom = dtpSponsoredFrom.DateTime
            c.SponsoredTo = dtpSponsoredTo.DateTime
            c.WorkPermitSalary = txtWorkPermitSalary.Value
            c.WithIndemnity = chkWithIndemnity.Checked
            c.WithLeaves = chkWithLeaves.Checked
            c.InheritAnnualLeaveDays = chkInheritAnnualLeaveDays.Checked
            c.AnnualLeaveDays = txtAnnualLeaveDays.Value
            c.CCTypeId = rdoCCTypeId.EditValueInt
            c.CompanyLicenseId = qbCompanyLicense.EditValue
            c.CCProjectId = ddlCCProject.EditValueInt
            c.IsSecured = chkIsSecured.Checked
            c.ContractIsSigned = chkContractIsSigned.Checked
            c.ActivateDailyContract = chkActivateDailyContract.Checked
            c.SendPayslip = chkSendPayslip.Checked
            c.InheritMaxAllowedVacationAccum = chkInheritMaxAllowedVacationAccum.Checked
            c.MaxAllowedVacationAccum = txtMaxAllowedVacationAccum.Value
            c.InheritMaxAllowedNegativeLeaveBalance = chkInheritMaxAllowedNegativeLeaveBalance.Checked
            c.MaxAllowedNegativeLeaveBalance = txtMaxAllowedNegativeLeaveBalance.Value
            c.IsNSS = chkIsNSS.Checked
            c.NSSSalary = txtNSSSalary.Value
            c.NSSStartDate = dtpNSSStartDate.DateTime
            c.IsMGRP = chkIsMGRP.Checked
            c.InheritNSSValues = chkInheritNSSValues.Checked
            c.NSSCompanyPerc = txtNSSCompanyPerc.Value
            c.NSSEmployeePerc = txtNSSEmployeePerc.Value
            c.ContractTemplateId = ddlContractTemplate.EditValueInt
            c.LeaveRequestWFProcessId = ddlLeaveRequestWFProcess.EditValueInt
            c.SickLeaveRequestWFProcessId = ddlSickLeaveRequest.EditValueInt
            c.ShortLeaveRequestWFProcessId = ddlShortLeaveRequest.EditValueInt
            c.ReportingTo = qbReportingTo.EditValue
            c.WithLifeInsurance = chkWithLifeInsurance.Checked
            c.LifeInsuranceSalary = txtLifeInsuranceSalary.Value
            c.MedicalInsuranceTypeId = ddlMedicalInsuranceType.EditValueInt
            c.MedicalInsuranceCoverageId = ddlMedicalInsuranceCoverage.EditValueInt
            c.SpouseMedicalInsuranceCoverageId = ddlSpouseMedicalInsuranceCoverage.EditValueInt

            ' The child lists are taken by reference from obj, which BindDataRow or NewRecordLists
            ' has set. Rows marked IsDeleted are still in these lists and go to the service with
            ' that flag.
            c.Children = obj.Children
            c.Contracts = obj.Contracts
            c.Custodies = obj.Custodies
            c.MGRPAllowances = obj.MGRPAllowances
            c.EmployeeHolds = obj.EmployeeHolds
            c.HasPayroll = obj.HasPayroll
            c.BankAccounts = obj.BankAccounts
            ' The history row has to be added before c.History is assigned. AddHistoryRow may
            ' create obj.History for the first time, and assigning first would send Nothing.
            AddHistoryRow(c)
            c.History = obj.History

            Using s As New WCFReference.WCFServiceProvider
                ' The service returns the stored id. For a new record this replaces -1, so later
                ' saves on this form update the same employee.
                _RecordId = s.channel.EmployeeSave(c, PublicMdl.CurrentUser.UserId)
            End Using
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            ' The employee is already stored when the job roles are saved. If they fail, this
            ' returns False, but _RecordId already holds the new id, so a retry updates the same
            ' employee.
            If Not PREmployeeJobRoleCtl1.SaveData() Then Return False
            DocumentsCtrl1.SaveDocs(_RecordId)
            ' The candidate this form was opened from gets the new employee's id.
            If objCandidate IsNot Nothing Then objCandidate.EmployeeId = _RecordId
            ' The flag is cleared so that the next save adds no further history row unless the
            ' contract changes again.
            ContractChanged = False
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>Opens as a new employee filled from the candidate, who gets the employee's id once it is saved.</summary>
    Friend Sub ConvertFrom(c As Candidate)
        ' This only stores the candidate. The editors are filled during Load by FillFromCandidate,
        ' and only for a new record, so this must be called before the form loads.
        objCandidate = c
    End Sub

    Private Sub FillFromCandidate()
        ' The name is split on spaces into at most five parts, and the fifth part keeps the rest.
        ' For example, "A B C D E F" gives A, B, C, D and "E F". A missing name gives no parts, so
        ' no box is filled.
        Dim Names = If(objCandidate.CandidateName, "").Split({" "c}, 5, StringSplitOptions.RemoveEmptyEntries)
        Dim Boxes = {txtFirst, txtSecond, txtThird, txtFourth, txtFifth}
        For i As Integer = 0 To Names.Length - 1
            Boxes(i).Text = Names(i)
        Next
        txtAltFirst.Text = objCandidate.AltCandidateName
        ddlTitle.EditValue = objCandidate.TitleId
        rdoGender.EditValue = objCandidate.GenderId
        ' Date.MinValue stands for no date, and then the editor is left as it is.
        If objCandidate.DOB <> Date.MinValue Then dtpDOB.DateTime = objCandidate.DOB
        ddlNationality.EditValue = objCandidate.NationalityId
        ddlIdType.EditValue = objCandidate.IdTypeId
        txtIdNumber.Text = objCandidate.IdNumber
        txtMobileNo.Text = objCandidate.MobileNo
        txtAltMobileNo.Text = objCandidate.AltMobileNo
        txtEmail.Text = objCandidate.Email
        ' A file box number of 0 or less leaves the box empty.
        txtFileBoxNo.Text = If(objCandidate.FileBoxNo > 0, CStr(objCandidate.FileBoxNo), "")
        ddlContractType.EditValue = objCandidate.ContractTypeId
        ddlPolicy.EditValue = objCandidate.PolicyId
        ddlShift.EditValue = objCandidate.ShiftId
        ddlContractTemplate.EditValue = objCandidate.ContractTemplateId
        ' Only positive ids are copied. Otherwise the browse control keeps -1 and IsValidForm
        ' reports the field as required.
        If objCandidate.OUId > 0 Then qbOUId.EditValue = objCandidate.OUId
        If objCandidate.PositionId > 0 Then qbPosition.EditValue = objCandidate.PositionId
        If objCandidate.JoiningDate <> Date.MinValue Then dtpJoiningDate.DateTime = objCandidate.JoiningDate
        chkInheritAnnualLeaveDays.Checked = objCandidate.InheritAnnualLeaveDays
        ' The inherit box is set first, so its CheckedChanged handler has already set whether the
        ' days editor is read-only.
        txtAnnualLeaveDays.Value = objCandidate.AnnualLeaveDays
    End Sub

    ''' <summary>
    ''' A verified address turns green and disables the verify button. Otherwise the colour is reset
    ''' to the default and the button is enabled again.
    ''' </summary>
    Private Sub SetEmailStatus(IsVerified As Boolean)
        btnEmailVerify.Enabled = Not IsVerified
        txtEmail.ForeColor = If(IsVerified, Color.Green, Color.Empty)
    End Sub

    Private Sub SetMedicalInsuranceReadOnly()
        ' A type id of 0 or less means no insurance, and then both coverage editors are locked.
        Dim NoInsurance = ddlMedicalInsuranceType.EditValueInt <= 0
        ddlMedicalInsuranceCoverage.ReadOnly = NoInsurance
        ddlSpouseMedicalInsuranceCoverage.ReadOnly = NoInsurance
    End Sub

    Private Sub EnableContractGrid(Enabled As Boolean)
        ' Turning editing off also stops Delete on the grid, because grdvRows_KeyDown checks this
        ' option.
        grdvContract.OptionsBehavior.Editable = Enabled
    End Sub
#End Region

#Region " Subs "
    ''' <summary>
    ''' The lookups are filled before the record is bound. A new record then gets empty lists, and a
    ''' candidate's values are applied last. IsLoading is cleared only at the end, so the handlers
    ''' that check it ignore every value set during loading.
    ''' </summary>
    Private Sub EmployeeFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
        If _RecordId = -1 Then NewRecordLists()
        If _RecordId = -1 AndAlso objCandidate IsNot Nothing Then FillFromCandidate()
        DocumentsCtrl1.RefId = _RecordId
        DocumentsCtrl1.BindData()
        IsLoading = False
    End Sub

    ''' <summary>A new employee starts with empty children, contract, custody, allowance and hold lists the grids can add to.</summary>
    Private Sub NewRecordLists()
        ' Fresh lists replace whatever obj held, and each grid is rebound. Without the rebinding
        ' the grids would keep showing the old lists.
        obj.Children = New List(Of EmployeeChild)
        obj.Contracts = New List(Of EmployeeContract)
        obj.Custodies = New List(Of EmployeeCustody)
        obj.MGRPAllowances = New List(Of MGRPAllowance)
        obj.EmployeeHolds = New List(Of EmployeeHold)
        grdChildren.DataSource = obj.Children
        grdContract.DataSource = obj.Contracts
        grdCustody.DataSource = obj.Custodies
        grdMGRPAllowance.DataSource = obj.MGRPAllowances
        grdHold.DataSource = obj.EmployeeHolds
    End Sub

    ''' <summary>
    ''' The details bar moved to another record, or to -1 for a new one. The form is reloaded, and a
    ''' new record gets empty lists.
    ''' </summary>
    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
        If _RecordId = -1 Then NewRecordLists()
    End Sub

    ''' <summary>
    ''' After a successful save and new, the form is reset to -1. BindDataRow then creates a blank
    ''' Employee and its lists are emptied.
    ''' </summary>
    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded AndAlso e.SaveAndNew Then
            _RecordId = -1
            BindDataRow()
            NewRecordLists()
        End If
    End Sub

    Private Sub ddlGovernate_EditValueChanged(sender As Object, e As EventArgs) Handles ddlGovernate.EditValueChanged
        ' The area list is refilled for the selected governate. BindDataRow calls this with
        ' Nothing for both arguments, which works because neither is read.
        ddlArea.FillLookup(LookupTypeEnum.Area, False, "", False, True, -1, ddlGovernate.EditValueInt)
    End Sub

    Private Sub chkIsSponsored_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsSponsored.CheckedChanged
        ' The sponsorship dates and the work permit salary can be edited only while the employee
        ' is sponsored.
        dtpSponsoredFrom.Enabled = chkIsSponsored.Checked
        dtpSponsoredTo.Enabled = chkIsSponsored.Checked
        txtWorkPermitSalary.Enabled = chkIsSponsored.Checked
    End Sub

    Private Sub chkIsTempSponsored_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsTempSponsored.CheckedChanged
        dtpTempSponsoredTo.Enabled = chkIsTempSponsored.Checked
    End Sub

    Private Sub chkWithLeaves_CheckedChanged(sender As Object, e As EventArgs) Handles chkWithLeaves.CheckedChanged
        chkInheritAnnualLeaveDays.Enabled = chkWithLeaves.Checked
        txtAnnualLeaveDays.Enabled = chkWithLeaves.Checked
    End Sub

    Private Sub chkInheritAnnualLeaveDays_CheckedChanged(sender As Object, e As EventArgs) Handles chkInheritAnnualLeaveDays.CheckedChanged
        ' An inherited value cannot be typed over. The same rule applies to the two limits below.
        txtAnnualLeaveDays.Properties.ReadOnly = chkInheritAnnualLeaveDays.Checked
    End Sub

    Private Sub chkInheritMaxAllowedVacationAccum_CheckedChanged(sender As Object, e As EventArgs) Handles chkInheritMaxAllowedVacationAccum.CheckedChanged
        txtMaxAllowedVacationAccum.Properties.ReadOnly = chkInheritMaxAllowedVacationAccum.Checked
    End Sub

    Private Sub chkInheritMaxAllowedNegativeLeaveBalance_CheckedChanged(sender As Object, e As EventArgs) Handles chkInheritMaxAllowedNegativeLeaveBalance.CheckedChanged
        txtMaxAllowedNegativeLeaveBalance.Properties.ReadOnly = chkInheritMaxAllowedNegativeLeaveBalance.Checked
    End Sub

    Private Sub chkIsHold_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsHold.CheckedChanged
        ' This mirrors the read-only rule that BindDataRow applies when loading.
        txtHoldReason.Properties.ReadOnly = Not chkIsHold.Checked
    End Sub

    ''' <summary>Org. unit (1) costs to the unit alone; projects (2) and both take the project and the job-role shares.</summary>
    Private Sub rdoCCTypeId_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoCCTypeId.SelectedIndexChanged
        ' For example, type 1 disables the project and job-role editors, while 2 or any other
        ' value enables them.
        Dim WithProjects = rdoCCTypeId.EditValueInt <> 1
        ddlCCProject.Enabled = WithProjects
        PREmployeeJobRoleCtl1.Enabled = WithProjects
    End Sub

    Private Sub chkWithLifeInsurance_CheckedChanged(sender As Object, e As EventArgs) Handles chkWithLifeInsurance.CheckedChanged
        txtLifeInsuranceSalary.Enabled = chkWithLifeInsurance.Checked
    End Sub

    Private Sub dtpJoiningDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpJoiningDate.EditValueChanged
        ' The flag is set only by edits made after loading, because IsLoading is True throughout
        ' Load.
        If Not IsLoading Then JoiningDateChanged = True
    End Sub

    Private Sub grdvContract_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdvContract.CellValueChanged
        ' Any cell edit in the contract grid counts as a contract change, so the next save adds a
        ' history row.
        ContractChanged = True
    End Sub

    ''' <summary>
    ''' This is attached with AddHandler in BindDataRow rather than with Handles, so filling the
    ''' form does not raise it.
    ''' </summary>
    Private Sub ddlMedicalInsuranceType_EditValueChanged(sender As Object, e As EventArgs)
        SetMedicalInsuranceReadOnly()
    End Sub

    Private Sub txtEmail_EditValueChanged(sender As Object, e As EventArgs) Handles txtEmail.EditValueChanged
        If IsLoading Then Return
        SetEmailStatus(obj IsNot Nothing AndAlso obj.IsEmailVerified AndAlso obj.Email = txtEmail.Text)
    End Sub

    ''' <summary>
    ''' The dialog starts with the employee's e-mail and id number. On OK, the user it returns is
    ''' linked through qbUserId.
    ''' </summary>
    Private Sub btnPortalRegister_Click(sender As Object, e As EventArgs) Handles btnPortalRegister.Click
        Using frm As New PortalRegistrationFrm
            frm.Email = txtEmail.Text
            frm.IdNumber = txtIdNumber.Text
            If frm.ShowDialog() = DialogResult.OK Then qbUserId.EditValue = frm.UserId
        End Using
    End Sub

    Private Sub btnChangeCompany_Click(sender As Object, e As EventArgs) Handles btnChangeCompany.Click
        ' Only a stored employee can be moved to another company. On OK this form closes.
        If _RecordId = -1 Then Return
        Using frm As New EmployeeChangeCompanyFrm
            frm.qbEmployee.EditValue = _RecordId
            frm.qbPosition.EditValue = qbPosition.EditValue
            frm.qbOUId.EditValue = qbOUId.EditValue
            If frm.ShowDialog() = DialogResult.OK Then Close()
        End Using
    End Sub

    ''' <summary>
    ''' The form and the dialog share one BankAccounts list, which is created first if it is
    ''' missing. On OK the clearance lock set by BindDataRow is lifted, and the button stays
    ''' disabled until the record is loaded again.
    ''' </summary>
    Private Sub btnBankAccountChange_Click(sender As Object, e As EventArgs) Handles btnBankAccountChange.Click
        Using frm As New EmployeeBankAccountChangeFrm
            frm.BankId = ddlBank.EditValueInt
            If obj.BankAccounts Is Nothing Then obj.BankAccounts = New List(Of EmployeeBankAccount)
            frm.lstEmployeeBankAccounts = obj.BankAccounts
            If frm.ShowDialog() = DialogResult.OK Then
                ' The account typed in the dialog becomes the employee's, and its history keeps it.
                ddlBank.EditValue = frm.ddlBank.EditValue
                txtBankIBAN.Text = frm.txtBankIBAN.Text
                ' The new entry is added to obj.BankAccounts, which Save sends with the employee.
                obj.BankAccounts.Add(New EmployeeBankAccount With {.BankName = frm.ddlBank.Text, .BankIBAN = frm.txtBankIBAN.Text, .Note = frm.txtNote.Text,
                                     .ModifiedAt = Now, .ModifiedByName = PublicMdl.CurrentUser.DisplayName})
                chkIsBankClearanceNeeded.Checked = False
                chkIsBankClearanceNeeded.ReadOnly = False
                ddlBank.ReadOnly = False
                txtBankIBAN.ReadOnly = False
                btnBankAccountChange.Enabled = False
            End If
        End Using
    End Sub
#End Region

#Region " Duplicate, prints, history and grids "
    ''' <summary>
    ''' RefreshFocusedRows keeps these in step with the three grids. The new-row and Delete handlers
    ''' act on them.
    ''' </summary>
    Private FocusedChild As EmployeeChild
    Private FocusedContract As EmployeeContract
    Private FocusedCustody As EmployeeCustody

    ''' <summary>
    ''' A new employee, or a change of the contract (its lines or its type), starts a history row from the joining date
    ''' (a new employee) or today, with the position and the contract's salaries (the first line the basic, as the
    ''' payroll takes it); the row before ends the day before.
    ''' </summary>
    Private Sub AddHistoryRow(c As Employee)
        ' For a stored employee, a row is added only when ContractChanged is set, either by an
        ' edit, a new line or a type change.
        If _RecordId <> -1 AndAlso Not ContractChanged Then Return
        If obj.History Is Nothing Then obj.History = New List(Of EmployeeHistory)
        ' Lines marked deleted are left out. Missing contracts count as no lines.
        Dim lines = If(c.Contracts, New List(Of EmployeeContract)).Where(Function(x) Not x.IsDeleted).ToList()
        Dim FromDate As Date = If(_RecordId = -1, c.JoiningDate.Date, Today)
        Dim last = obj.History.LastOrDefault()
        ' Only a still-open row is closed, on the day before the new start. For example, a start
        ' on 1 March closes the previous row on the last day of February.
        If last IsNot Nothing AndAlso last.ToDate Is Nothing Then last.ToDate = FromDate.AddDays(-1)
        ' For example, lines of 500, 100 and 50 give a basic of 500, allowances of 150 and a net
        ' of 650. A start on 15 March gives an effective month of 1 March. With no lines all three
        ' are 0.
        obj.History.Add(New EmployeeHistory With {.FromDate = FromDate, .EffectiveMonth = New Date(FromDate.Year, FromDate.Month, 1),
                        .PositionName = qbPosition.txtQBField.Text, .BasicSalary = If(lines.Count = 0, 0D, lines(0).Amount),
                        .Allowances = lines.Skip(1).Sum(Function(x) x.Amount), .NetSalary = lines.Sum(Function(x) x.Amount),
                        .ModifiedByName = PublicMdl.CurrentUser.DisplayName})
    End Sub

    ''' <summary>
    ''' The copy keeps the job, contract and pay terms; the person's own numbers, user, family, custody, holds, bank
    ''' accounts, history, job roles and documents start empty. It is stored as a new employee by the next save.
    ''' </summary>
    Private Sub DetailsBarCtl1_Duplicate() Handles DetailsBarCtl1.Duplicate
        ' Both the form and obj are reset to -1, so the next save stores a new employee.
        ' HasPayroll is cleared so the copy is not treated as having payroll.
        If obj Is Nothing Then Exit Sub
        _RecordId = -1
        obj.EmployeeId = -1
        obj.HasPayroll = False
        obj.IsEmailVerified = False
        txtEmployeeNo.Text = ""
        txtIdNumber.Text = ""
        qbUserId.EditValue = -1
        ' Contract lines are kept but re-pointed to -1, so they are stored under the new employee.
        For Each line In If(obj.Contracts, New List(Of EmployeeContract))
            line.EmployeeId = -1
        Next
        ' The contract and allowance lists are held here because NewRecordLists replaces every
        ' list. They are put back right after.
        Dim contracts = obj.Contracts, allowances = obj.MGRPAllowances
        NewRecordLists()
        obj.Contracts = contracts : obj.MGRPAllowances = allowances
        grdContract.DataSource = obj.Contracts
        grdMGRPAllowance.DataSource = obj.MGRPAllowances
        obj.BankAccounts = Nothing
        obj.History = Nothing
        grdHistory.DataSource = Nothing
        grdFACustody.DataSource = Nothing
        PREmployeeJobRoleCtl1.ReferId = _RecordId
        PREmployeeJobRoleCtl1.BindData()
        DocumentsCtrl1.Clear()
        ' The details bar is told that this is a new, changed record, so its save path treats it
        ' as unsaved.
        DetailsBarCtl1.RecordId = -1
        Text = Res.GetRes("[New]", "")
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
        XtraMessageBox.Show("Employee has been duplicated successfully, but not saved yet.", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>The provision of the opening leave balance: its days at the daily rate of the opening gross salary (26 days a month).</summary>
    Private Sub btnCalculateLeavesProvision_Click(sender As Object, e As EventArgs) Handles btnCalculateLeavesProvision.Click
        ' The salary is multiplied before the division, and the result is rounded to three
        ' decimals. For example, 10 days at a salary of 520 gives 520 / 26 = 20 a day, and 10 × 20
        ' = 200.000.
        txtLeavesProvision.Value = Math.Round(txtOpeningLeaveBalance.Value * txtOpeningGrossBasicSalary.Value / 26, 3)
    End Sub

    Private Sub btnContractPrint_Click(sender As Object, e As EventArgs) Handles btnContractPrint.Click
        If _RecordId = -1 Then Exit Sub
        ' No template means an error marker and no print.
        If ddlContractTemplate.EditValueInt <= 0 Then err.SetError(ddlContractTemplate, Res.GetRes("RequiredField")) : Exit Sub
        HRHelpers.EmployeeContractPrint(ddlContractTemplate.EditValueInt, _RecordId, -1, -1)
    End Sub

    Private Sub btnEmployeeCardPrint_Click(sender As Object, e As EventArgs) Handles btnEmployeeCardPrint.Click
        If _RecordId = -1 Then Exit Sub
        ' The report receives the employee id and the salary choice as strings under these
        ' parameter names.
        Dim Para As New List(Of ReportParameter) From {
            New ReportParameter With {.ParameterName = "EmployeeId", .ParameterValue = _RecordId.ToString},
            New ReportParameter With {.ParameterName = "WithSalary", .ParameterValue = chkCardWithSalary.Checked.ToString}}
        FReport.Show(Text, "hrEmployeeCardRpt", Para, FReport.ReportDestination.PrintPreview, "")
    End Sub

    ''' <summary>A valid address (its form, and a domain that resolves) counts as verified until it is changed.</summary>
    Private Sub btnEmailVerify_Click(sender As Object, e As EventArgs) Handles btnEmailVerify.Click
        Dim result As EmailValidator.EmailValidationResult
        ' A new validator is made on each click, so its domain cache lasts only for this one
        ' check.
        Call New EmailValidator.EmailValidatorCore().Validate(txtEmail.Text, result)
        If result = EmailValidator.EmailValidationResult.Valid Then
            ' The address is stored on obj, so txtEmail_EditValueChanged and Save can compare
            ' later edits against it. It is only persisted by the next save.
            obj.IsEmailVerified = True
            obj.Email = txtEmail.Text
            SetEmailStatus(True)
        Else
            ' The message is looked up by the result's name, for example "InvalidSyntax" or
            ' "DomainNotFound".
            err.SetError(txtEmail, Res.GetRes(result.ToString()))
        End If
    End Sub

    Private Sub txtEmail_DoubleClick(sender As Object, e As EventArgs) Handles txtEmail.DoubleClick
        ' A new message is opened only for a non-empty, trimmed address.
        If txtEmail.Text.Trim <> "" Then SOutlook.OpenNewMessage(Nothing, "", "", txtEmail.Text.Trim)
    End Sub

    ''' <summary>Payslips go to the e-mail address: ticking the box with none marks the address as needed.</summary>
    Private Sub chkSendPayslip_CheckedChanged(sender As Object, e As EventArgs) Handles chkSendPayslip.CheckedChanged
        If IsLoading Then Exit Sub
        ' An empty message clears the marker. IsValidForm clears it as well, so this marker does
        ' not block saving.
        err.SetError(txtEmail, If(chkSendPayslip.Checked AndAlso txtEmail.Text.Trim = "", Res.GetRes("RequiredField"), ""))
    End Sub

    ''' <summary>A non-working employee keeps no working shift.</summary>
    Private Sub chkIsNonWorking_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsNonWorking.CheckedChanged
        ' The shift and rotating-shift editors are disabled while the employee is non-working.
        ddlShift.Enabled = Not chkIsNonWorking.Checked
        chkIsRotatingShift.Enabled = Not chkIsNonWorking.Checked
    End Sub

    ''' <summary>A change of the contract type is a change of the contract.</summary>
    Private Sub ddlContractType_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles ddlContractType.EditValueChanging
        ' Changes made while loading, and assignments of the same value, are ignored. Equals also
        ' handles Nothing on either side.
        If Not IsLoading AndAlso Not Equals(e.OldValue, e.NewValue) Then ContractChanged = True
    End Sub

    Private Sub ddlContractType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlContractType.EditValueChanged
        ' BindDataRow assigns the contract type before the template, so the template list is
        ' already filled for that type when the template id is set.
        ddlContractTemplate.FillContractTemplates(ddlContractType.EditValueInt)
    End Sub

    ''' <summary>The history loads when its tab is opened.</summary>
    Private Sub tabMain_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabMain.SelectedPageChanged
        ' The history is bound each time the tab opens. RefreshData also shows rows that
        ' AddHistoryRow added after the grid was last bound.
        If e.Page Is tabHistory AndAlso obj IsNot Nothing Then
            grdHistory.DataSource = obj.History
            grdvHistory.RefreshData()
        End If
    End Sub

    ''' <summary>A history row is a change of the record: its log tells what changed, by whom and when.</summary>
    Private Sub grdHistory_DoubleClick(sender As Object, e As EventArgs) Handles grdHistory.DoubleClick
        ' A stored record and a focused row are needed. The log that opens covers the whole
        ' record, not just the focused row.
        If _RecordId = -1 OrElse grdvHistory.GetFocusedRow Is Nothing Then Exit Sub
        ' The permission name is built from the list name. For example, "hrEmployee" requires
        ' "hrEmployee_ViewLog".
        If Not UserPermissions.HasPermission(CurrentUser, DetailsBarCtl1.ListName & "_ViewLog") Then Exit Sub
        Using frm As New LogFrm With {.TableName = DetailsBarCtl1.ListName, .RefId = _RecordId}
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' All three focused rows are re-read whichever grid raised the event. A grid with no focused
    ''' row gives Nothing.
    ''' </summary>
    Private Sub RefreshFocusedRows(sender As Object, e As EventArgs) Handles grdvChildren.FocusedRowChanged, grdvContract.FocusedRowChanged, grdvCustody.FocusedRowChanged
        FocusedChild = CType(grdvChildren.GetFocusedRow, EmployeeChild)
        FocusedContract = CType(grdvContract.GetFocusedRow, EmployeeContract)
        FocusedCustody = CType(grdvCustody.GetFocusedRow, EmployeeCustody)
    End Sub

    Private Sub grdvChildren_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvChildren.InitNewRow
        RefreshFocusedRows(sender, e)
        ' A new child takes the employee's id, which is -1 before the first save, and the
        ' employee's nationality as its default.
        FocusedChild.EmployeeId = _RecordId
        FocusedChild.NationalityId = ddlNationality.EditValueInt
    End Sub

    Private Sub grdvContract_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvContract.InitNewRow
        RefreshFocusedRows(sender, e)
        FocusedContract.EmployeeId = _RecordId
        ' A new contract line is a contract change for AddHistoryRow.
        ContractChanged = True
    End Sub

    Private Sub grdvCustody_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvCustody.InitNewRow
        RefreshFocusedRows(sender, e)
        ' A new custody row starts today with a quantity of 1.
        FocusedCustody.FromDate = Today
        FocusedCustody.Quantity = 1
    End Sub

    ''' <summary>Delete marks the focused row deleted (the server drops it on save); a locked contract is left as it is.</summary>
    Private Sub grdvRows_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvChildren.KeyDown, grdvContract.KeyDown, grdvCustody.KeyDown
        Dim view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The row is picked from the field that matches the sending grid. It is held as Object, so
        ' IsDeleted is resolved at run time.
        Dim row As Object = If(view Is grdvChildren, FocusedChild, If(view Is grdvContract, CObj(FocusedContract), FocusedCustody))
        ' Nothing happens for keys other than Delete, when no row is focused, or when the grid is
        ' not editable. This leaves a contract grid locked by EnableContractGrid(False) untouched.
        If e.KeyCode <> Keys.Delete OrElse row Is Nothing OrElse Not view.OptionsBehavior.Editable Then Exit Sub
        row.IsDeleted = True
        ' Deleting a contract line marks the contract as changed, so the next save adds a history
        ' row.
        If view Is grdvContract Then ContractChanged = True
        view.RefreshData()
    End Sub

    ''' <summary>Rows marked deleted stay in the list until it is saved, hidden.</summary>
    Private Sub grdvRows_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvChildren.CustomRowFilter, grdvContract.CustomRowFilter, grdvCustody.CustomRowFilter
        ' The row is read from the underlying list by its source index. A deleted row is hidden,
        ' and Handled stops the grid from applying its own filter to it.
        Dim row As Object = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If row IsNot Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
#End Region

End Class
