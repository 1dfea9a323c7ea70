' Fills the employee edit form from one employee record fetched over a WCF service channel, or
' starts a blank Employee when no record id is set (-1). BindDataRow reads the record and its
' fixed-asset custody list inside one channel scope, then copies each field into its editor. It
' calls several change handlers directly with Nothing arguments, so dependent controls reach the
' state they would have after user input. When the record has payroll and the current user lacks
' the contract permission, contract editors are locked. Child grids and the job-role control are
' bound last, and the change flags are then cleared.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.HR

Partial Public Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These editors are declared WithEvents so that handlers with Handles clauses can attach to
    ''' them. BindDataRow writes each one from the loaded record.
    ''' </summary>
    Friend WithEvents txtIdNumber As TextEdit
    Friend WithEvents ddlIdType As LookUpEdit
    Friend WithEvents dtpIdExpiryDate As DateEdit
    Friend WithEvents txtPassportNo As TextEdit
    Friend WithEvents ddlPassportType As LookUpEdit
    Friend WithEvents dtpPassportExpiryDate As DateEdit
    Friend WithEvents dtpPassportIssueDate As DateEdit
    Friend WithEvents txtResidencyJobTitle As TextEdit
    Friend WithEvents txtResidencyNo As TextEdit
    Friend WithEvents dtpResidencyEntranceDate As DateEdit
    Friend WithEvents txtAltFirst As TextEdit
    Friend WithEvents txtAltSecond As TextEdit
    Friend WithEvents txtFifth As TextEdit
    Friend WithEvents txtFourth As TextEdit
    Friend WithEvents txtMaxAllowedVacationAccum As SpinEdit
    Friend WithEvents chkInheritMaxAllowedVacationAccum As CheckEdit
    Friend WithEvents chkIsMGRP As CheckEdit
    Friend WithEvents chkIsNSS As CheckEdit
    Friend WithEvents txtNSSEmployeePerc As SpinEdit
    Friend WithEvents txtNSSCompanyPerc As SpinEdit
    Friend WithEvents chkInheritNSSValues As CheckEdit
    Friend WithEvents grdMGRPAllowance As GridControl
    Friend WithEvents txtAltResidencyJobTitle As TextEdit
    Friend WithEvents tabAddress As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents txtAddressLine1 As TextEdit
    Friend WithEvents txtAddressLine2 As TextEdit
    Friend WithEvents txtElectronicAddress As TextEdit
    Friend WithEvents txtFlat As TextEdit
    Friend WithEvents txtJaddah As TextEdit
    Friend WithEvents ddlArea As LookUpEdit
    Friend WithEvents ddlGovernate As LookUpEdit

    ''' <summary>
    ''' Loads the record named by _RecordId into obj and the editors. The order of the handler calls
    ''' matters: each runs after its controlling check or value is set and before the dependent
    ''' value is written.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            ' -1 marks a new record, which skips the service calls and every editor assignment.
            If _RecordId <> -1 Then


                Dim fAItemCustodies As List(Of FAItemCustody)
                ' Both service calls share one provider, which the Using block disposes once they
                ' return. The custody list is requested with reference type 2 and the employee id.
                Using ch As New WCFReference.WCFServiceProvider
                    obj = ch.channel.EmployeeRow(_RecordId)
                    fAItemCustodies = ch.channel.FAItemCustodyByRefType(2, _RecordId)
                End Using
                ' The custody grid is bound before the Nothing check, so it gets the service
                ' result even when no employee row comes back.
                grdFACustody.DataSource = fAItemCustodies
                ' If the service returns Nothing, the editors and the form title keep their
                ' current values, and the later check leaves the child grids unbound.
                If Not obj Is Nothing Then
                    ' Personal Information
                    txtEmployeeNo.Text = obj.EmployeeNo
                    txtFileBoxNo.Text = obj.FileBoxNo
                    ddlTitle.EditValue = obj.TitleId
                    txtFirst.Text = obj.FirstName
                    txtSecond.Text = obj.SecondName
                    txtThird.Text = obj.ThirdName
                    txtFourth.Text = obj.FourthName
                    txtFifth.Text = obj.FifthName
                    txtAltFirst.Text = obj.AltFirstName
                    txtAltSecond.Text = obj.AltSecondName
                    txtAltThird.Text = obj.AltThirdName
                    txtAltFourth.Text = obj.AltFourthName
                    txtAltFifth.Text = obj.AltFifthName

                    ddlIdType.EditValue = obj.IdTypeId
                    txtIdNumber.Text = obj.IdNumber
                    dtpIdExpiryDate.EditValue = obj.IdExpiryDate
                    txtPassportNo.Text = obj.PassportNo
                    dtpPassportIssueDate.EditValue = obj.PassportIssueDate
                    dtpPassportExpiryDate.EditValue = obj.PassportExpiryDate
                    ddlPassportType.EditValue = obj.PassportTypeId
                    chkPassportRequired.Checked = obj.PassportRequired
                    txtResidencyNo.Text = obj.ResidencyNo
                    dtpResidencyEntranceDate.EditValue = obj.ResidencyEntranceDate
                    txtResidencyJobTitle.Text = obj.ResidencyJobTitle
                    txtAltResidencyJobTitle.Text = obj.AltResidencyJobTitle
                    ddlNationality.EditValue = obj.NationalityId
                    txtMobileNo.Text = obj.MobileNo
                    txtAltMobileNo.Text = obj.AltMobileNo
                    rdoGender.EditValue = obj.GenderId
                    dtpDOB.EditValue = obj.DOB
                    txtPOB.Text = obj.POB
                    ddlBloodType.EditValue = obj.BloodTypeId
                    txtEmail.Text = obj.Email
                    SetEmailStatus(obj.IsEmailVerified)


                    ' Type 1 selects the first address tab. Any other value, including 0, selects
                    ' the second tab.
                    If obj.AddressTypeId = 1 Then
                        tabAddress.SelectedTabPageIndex = 0
                    Else
                        tabAddress.SelectedTabPageIndex = 1
                    End If
                    txtAddressLine1.Text = obj.AddressLine1
                    txtAddressLine2.Text = obj.AddressLine2
                    ddlGovernate.EditValue = obj.GovernateId
                    ' The governate handler runs before AreaId is assigned. Anything it resets on
                    ' ddlArea therefore cannot clear the stored area value.
                    ddlGovernate_EditValueChanged(Nothing, Nothing)
                    ddlArea.EditValue = obj.AreaId
                    txtBlock.Text = obj.BlockNo
                    txtStreet.Text = obj.Street
                    txtJaddah.Text = obj.Jaddah
                    txtBuilding.Text = obj.Building
                    txtFloor.Text = obj.Floor
                    txtFlat.Text = obj.Flat
                    txtElectronicAddress.Text = obj.ElectronicAddress

                    ddlReligion.EditValue = obj.ReligionId


                    ' Job Information    
                    qbUserId.EditValue = obj.UserId
                    ddlContractType.EditValue = obj.ContractTypeId
                    ddlPolicy.EditValue = obj.PolicyId
                    qbPosition.EditValue = obj.PositionId
                    qbOUId.EditValue = obj.OUId
                    ' Unlike the other date editors, this one is set through DateTime rather than
                    ' EditValue, so the value is always assigned as a DateTime.
                    dtpEmploymentDate.DateTime = obj.EmploymentDate
                    dtpJoiningDate.EditValue = obj.JoiningDate
                    chkIsNonWorking.Checked = obj.IsNonWorking
                    chkIsRotatingShift.Checked = obj.IsRotatingShift
                    ddlShift.EditValue = obj.ShiftId
                    chkAttendanceFree.Checked = obj.IsAttendanceFree

                    ' Education Info
                    ddlEducationLevel.EditValue = obj.EducationLevelId
                    ' Bank Info
                    ddlBank.EditValue = obj.BankId
                    txtBankIBAN.Text = obj.BankIBAN
                    chkIsBankClearanceNeeded.Checked = obj.IsBankClearanceNeeded
                    ' Pending bank clearance locks the bank fields and enables the change button.
                    ' When the flag is False, these properties keep whatever state they already
                    ' had.
                    If obj.IsBankClearanceNeeded = True Then
                        ddlBank.ReadOnly = True
                        txtBankIBAN.ReadOnly = True
                        btnBankAccountChange.Enabled = True
                        chkIsBankClearanceNeeded.ReadOnly = True
                        chkIsBankClearanceNeeded.ForeColor = Color.Red
                    End If

                    ' Marriage Info
                    ddlMaritalStatus.EditValue = obj.MaritalStatusId
                    txtSpouseFirstName.Text = obj.SpouseFirstName
                    txtSpouseMiddleName.Text = obj.SpouseMiddleName
                    txtSpouseLastName.Text = obj.SpouseLastName
                    dtpSpouseDOB.EditValue = obj.SpouseDOB
                    chkSpouseIsWork.Checked = obj.SpouseIsWork
                    ddlSIdType.EditValue = obj.SpouseIdTypeId
                    txtSIdNumber.Text = obj.SpouseIdNumber
                    ddlSNationality.EditValue = obj.SpouseNationalityId
                    dtpDateOfMariage.EditValue = obj.DateOfMarriage
                    txtChildrenInFamily.EditValue = obj.ChildrenInFamily
                    txtChildrenOnCharge.EditValue = obj.ChildrenOnCharge

                    ' Notes and Attachment
                    txtTag.Text = obj.Tag
                    txtNote.Text = obj.Note
                    chkIsHold.Checked = obj.IsHold
                    txtHoldReason.Text = obj.HoldReason
                    ' The hold reason is editable only while the employee is on hold.
                    txtHoldReason.Properties.ReadOnly = Not obj.IsHold
                    ' Photo
                    PhotoCtl1.Photo = obj.Photo

                    ' Payroll Info 
                    txtOpeningGrossBasicSalary.Value = obj.OpeningGrossBasicSalary
                    txtOpeningLeaveBalance.Value = obj.OpeningLeaveBalance
                    txtPaidLeaveDays.Value = obj.PaidLeaveDays
                    txtUnPaidLeaveDays.Value = obj.UnPaidLeaveDays
                    txtPaidSickLeaves.Value = obj.PaidSickLeaves
                    txtIndemnityProvision.Value = obj.IndemnityProvision
                    txtLeavesProvision.Value = obj.LeavesProvision
                    ' Work Permit
                    chkIsSponsored.Checked = obj.IsSponsored
                    chkIsTempSponsored.Checked = obj.IsTempSponsored
                    dtpTempSponsoredTo.EditValue = obj.TempSponsoredTo
                    ' The sponsorship handlers run after both check states and TempSponsoredTo are
                    ' set. SponsoredFrom and SponsoredTo are written afterwards, so the handlers
                    ' cannot overwrite them.
                    chkIsTempSponsored_CheckedChanged(Nothing, Nothing)
                    chkIsSponsored_CheckedChanged(Nothing, Nothing)
                    dtpSponsoredFrom.EditValue = obj.SponsoredFrom
                    dtpSponsoredTo.EditValue = obj.SponsoredTo
                    txtWorkPermitSalary.Value = obj.WorkPermitSalary
                    chkWithIndemnity.Checked = obj.WithIndemnity
                    chkWithLeaves.Checked = obj.WithLeaves
                    ' This follows the same pattern: set the check, run its handler, then write
                    ' the dependent value.
                    chkWithLeaves_CheckedChanged(Nothing, Nothing)
                    chkInheritAnnualLeaveDays.Checked = obj.InheritAnnualLeaveDays
                    ' The handler runs before AnnualLeaveDays is assigned, so the stored day count
                    ' is the final value the spin editor holds.
                    chkInheritAnnualLeaveDays_CheckedChanged(Nothing, Nothing)
                    txtAnnualLeaveDays.Value = obj.AnnualLeaveDays
                    rdoCCTypeId.EditValue = obj.CCTypeId
                    ' The cost-centre handler runs after the type is set and before the license
                    ' and project values are assigned.
                    rdoCCTypeId_SelectedIndexChanged(Nothing, Nothing)
                    qbCompanyLicense.EditValue = obj.CompanyLicenseId
                    ddlCCProject.EditValue = obj.CCProjectId

                    chkIsSecured.Checked = obj.IsSecured
                    chkContractIsSigned.Checked = obj.ContractIsSigned
                    chkActivateDailyContract.Checked = obj.ActivateDailyContract
                    chkSendPayslip.Checked = obj.SendPayslip
                    chkInheritMaxAllowedVacationAccum.Checked = obj.InheritMaxAllowedVacationAccum
                    ' The check and its handler run first, so the stored limit is written after
                    ' any change the handler makes to the spin editor.
                    chkInheritMaxAllowedVacationAccum_CheckedChanged(Nothing, Nothing)
                    txtMaxAllowedVacationAccum.EditValue = obj.MaxAllowedVacationAccum
                    chkInheritMaxAllowedNegativeLeaveBalance.Checked = obj.InheritMaxAllowedNegativeLeaveBalance
                    ' This follows the same order as the vacation-accumulation limit above.
                    chkInheritMaxAllowedNegativeLeaveBalance_CheckedChanged(Nothing, Nothing)
                    txtMaxAllowedNegativeLeaveBalance.EditValue = obj.MaxAllowedNegativeLeaveBalance
                    chkIsNSS.Checked = obj.IsNSS
                    txtNSSSalary.Value = obj.NSSSalary
                    dtpNSSStartDate.EditValue = obj.NSSStartDate
                    chkIsMGRP.Checked = obj.IsMGRP
                    chkInheritNSSValues.Checked = obj.InheritNSSValues
                    txtNSSCompanyPerc.Value = obj.NSSCompanyPerc
                    txtNSSEmployeePerc.Value = obj.NSSEmployeePerc

                    ddlContractTemplate.EditValue = obj.ContractTemplateId
                    ddlLeaveRequestWFProcess.EditValue = obj.LeaveRequestWFProcessId
                    ddlSickLeaveRequest.EditValue = obj.SickLeaveRequestWFProcessId
                    ddlShortLeaveRequest.EditValue = obj.ShortLeaveRequestWFProcessId
                    qbReportingTo.EditValue = obj.ReportingTo

                    chkWithLifeInsurance.Checked = obj.WithLifeInsurance
                    txtLifeInsuranceSalary.Value = obj.LifeInsuranceSalary
                    ddlMedicalInsuranceType.EditValue = obj.MedicalInsuranceTypeId
                    ddlMedicalInsuranceCoverage.EditValue = obj.MedicalInsuranceCoverageId
                    ddlSpouseMedicalInsuranceCoverage.EditValue = obj.SpouseMedicalInsuranceCoverageId
                    ' The handler is attached only after the three medical insurance values are
                    ' assigned, so it does not fire while they load.
                    AddHandler ddlMedicalInsuranceType.EditValueChanged, AddressOf ddlMedicalInsuranceType_EditValueChanged
                    ' The read-only state is applied once here for the loaded medical values, in
                    ' place of the handler that was not yet attached during loading.
                    Call SetMedicalInsuranceReadOnly()

                    ' The lock applies only when the employee has payroll and the current user
                    ' lacks the "hrEmployee_ModifyContract" permission. Users with that permission
                    ' keep every contract field editable.
                    If obj.HasPayroll = True AndAlso Not UserPermissions.HasPermission(PublicMdl.CurrentUser, "hrEmployee_ModifyContract") Then
                        ddlContractType.ReadOnly = True
                        chkWithIndemnity.ReadOnly = True
                        chkWithLeaves.ReadOnly = True
                        dtpJoiningDate.ReadOnly = True
                        ' The sponsored check is locked only when it is already ticked, so an
                        ' unsponsored employee can still be marked as sponsored.
                        If chkIsSponsored.Checked = True Then
                            chkIsSponsored.ReadOnly = True
                        End If


                        ' The position and organisational-unit pickers are switched off through
                        ' QBEnabled rather than ReadOnly.
                        qbOUId.QBEnabled = False
                        qbPosition.QBEnabled = False
                        dtpEmploymentDate.ReadOnly = True
                        chkInheritAnnualLeaveDays.ReadOnly = True
                        txtAnnualLeaveDays.ReadOnly = True
                        ' Contract grid editing is turned off together with the other contract
                        ' fields.
                        EnableContractGrid(False)


                        ' The vacation-accumulation check and value are locked through
                        ' Properties.ReadOnly.
                        chkInheritMaxAllowedVacationAccum.Properties.ReadOnly = True
                        txtMaxAllowedVacationAccum.Properties.ReadOnly = True

                        ' The notice is shown only in the locked case. Nothing in this method
                        ' hides it again.
                        AttensionCtrl1.Visible = True
                        AttensionCtrl1.SetMessage("Contract Info cannot be modified", System.Windows.Forms.MessageBoxIcon.Information)
                    End If
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    ' For example, a record named "A B" with id number 123 gives the title "A B
                    ' [123]".
                    Text = String.Format("{0} [{1}]", obj.EmployeeName, obj.IdNumber)
                End If
            Else
                ' A new record starts from a fresh Employee, so the grid bindings below still
                ' receive obj's collections.
                obj = New Employee
                ' The title comes from the resource lookup for the "[New]" key.
                Text = Res.GetRes("[New]", "")
            End If
            ' Reached for both new and loaded records. It is skipped only when the service
            ' returned no row.
            If Not obj Is Nothing Then
                grdChildren.DataSource = obj.Children
                grdContract.DataSource = obj.Contracts
                grdCustody.DataSource = obj.Custodies
                grdMGRPAllowance.DataSource = obj.MGRPAllowances
                grdHold.DataSource = obj.EmployeeHolds
            End If
            ' For a new record the job-role control receives -1, the same id the new-record branch
            ' uses.
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            PREmployeeJobRoleCtl1.BindData()
            ' The flags are cleared after every editor is filled, so they reflect only changes made
            ' after loading.
            JoiningDateChanged = False
            ContractChanged = False
        Catch ex As Exception
            ' Any failure in loading is shown through SMessage. The remaining steps are skipped,
            ' including the flag reset.
            SMessage.Show(ex, "")
        End Try
    End Sub


End Class
