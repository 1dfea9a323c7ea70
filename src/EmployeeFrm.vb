' Declares part of the employee editing form: several grid-column, check-box and in-cell editor
' fields, some record state fields, and a constructor that localizes captions and applies
' right-to-left layout. The constructor calls InitializeComponent, then LocalizeMe, then SetRTL
' for the form and many of its tab pages and group boxes. LocalizeMe pairs each tab, group, label,
' grid column, check box and button with a resource key through SetRes, passing ':' as a third
' argument for caption labels.
Imports LORSAZO.Model.Enums
Imports DevExpress.XtraRichEdit.API.Native
Imports LORSAZO.Model
Imports LORSAZO.Model.HR
Imports System.ComponentModel
Imports LORSAZO.util
Imports LORSAZO.WCFInterface
Imports DevExpress.XtraPrinting.Native
Imports LORSAZO.TimesheetFrm
Partial Public Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Friend WithEvents lets handlers declared with Handles attach to these members; ddlTransType
    ''' and txtAmount are DevExpress repository items, in-place editors hosted inside grid cells
    ''' rather than standalone controls on the form.
    ''' </summary>
    Friend WithEvents colIsActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAttendanceFree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colLookupId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlTransType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents chkIsRotatingShift As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' When the form is constructed no record is attached: _RecordId starts at -1, obj and
    ''' objCandidate start as Nothing, and IsLoading starts True.
    ''' </summary>
    Dim _RecordId As Integer = -1
    Dim obj As Employee = Nothing
    Dim IsLoading As Boolean = True
    Dim objCandidate As Candidate = Nothing
    Dim JoiningDateChanged, ContractChanged As Boolean
    ''' <summary>
    ''' The steps run in a fixed order: reset the change flags, build the controls, set their
    ''' captions, then apply right-to-left layout.
    ''' </summary>
    Public Sub New()
        JoiningDateChanged = False
        ContractChanged = False
        InitializeComponent()
        LocalizeMe()
        ' Right-to-left is applied to the form itself and then separately to each listed tab page
        ' and group box, including the two address tab pages and the hold, workflow and
        ' employee-card groups.
        SetRTL(Me)
        SetRTL(tabEmploymentInfo)
        SetRTL(tabCustody)
        SetRTL(tabDocuments)
        SetRTL(tabFamilyAndIns)
        SetRTL(tabGeneral)
        SetRTL(tabHistory)
        SetRTL(tabMisc)
        SetRTL(tabCostCenter)
        SetRTL(grpAttendanceInfo)
        SetRTL(grpBankAccount)
        SetRTL(grpChildren)
        SetRTL(grpContactInfo)
        SetRTL(grpContract)
        SetRTL(grpContractPrintout)
        SetRTL(grpIdentity)
        SetRTL(grpMainInfo)
        SetRTL(grpMaxAllowedVacationAccum)
        SetRTL(grpNote)
        SetRTL(grpOpeniningBalances)
        SetRTL(grpPassport)
        SetRTL(grpPersonalInfo)
        SetRTL(grpPhoto)
        SetRTL(grpResidency)
        SetRTL(grpSpouse)
        SetRTL(tabAddress2Lines)
        SetRTL(tabAddressDetailed)
        SetRTL(grpNSS)
        SetRTL(grpHold)
        SetRTL(grpMaxNegLeaveBalance)
        SetRTL(grpWorkflowProcesses)
        SetRTL(grpEmployeeCard)
    End Sub


    ''' <summary>
    ''' Sets display text for each control from a resource key via SetRes. The key is not always the
    ''' control's name, for example lblJoiningDate uses JoiningDateAsPermanent and chkIsHold uses
    ''' HoldSalary, so search by key, not by control name, when renaming a resource.
    ''' </summary>
    Private Sub LocalizeMe()
    Call SetRes(tabGeneral, "General")
    Call SetRes(tabEmploymentInfo, "EmploymentInfo")
    Call SetRes(tabCustody, "Custody")
    Call SetRes(tabDocuments, "Documents")
    Call SetRes(tabFamilyAndIns, "FamilyAndInsurance")
    Call SetRes(tabHistory, "History")
    Call SetRes(tabMisc, "Misc")
    Call SetRes(tabCostCenter, "CostCenter")
    Call SetRes(tabAddress2Lines, "Address2Lines")
    Call SetRes(tabAddressDetailed, "AddressDetailed")

        ' Group boxes get a key only, without the ':' suffix that caption labels receive.
        Call SetRes(grpAttendanceInfo, "AttendanceInfo")
        Call SetRes(grpBankAccount, "BankAccount")
        Call SetRes(grpChildren, "Children")
        Call SetRes(grpContactInfo, "ContactInfo")
        Call SetRes(grpContract, "Contract")
        Call SetRes(grpContractPrintout, "ContractPrintOut")
        Call SetRes(grpIdentity, "Identity")
        Call SetRes(grpMainInfo, "MainInfo")
        Call SetRes(grpMaxAllowedVacationAccum, "MaxAllowedVacationAccum")
        Call SetRes(grpNote, "Note")
        Call SetRes(grpOpeniningBalances, "OpeningBalances")
        Call SetRes(grpPassport, "Passport")
        Call SetRes(grpPersonalInfo, "PersonalInfo")
        Call SetRes(grpPhoto, "Photo")
        Call SetRes(grpResidency, "Residency")
        Call SetRes(grpSpouse, "Spouse")

        Call SetRes(grpNSS, "NationalSocialSecurity")
        Call SetRes(grpMaxNegLeaveBalance, "MaxAllowedNegativeLeaveBalance")

        ' Each address-detail label passes ':' as the third argument, matching the other caption
        ' labels; grid columns, groups, check boxes and buttons get no suffix.
        Call SetRes(lblGovernate, "Governate", ":")
        Call SetRes(lblArea, "Area", ":")
        Call SetRes(lblEAddress, "EAddress", ":")
        Call SetRes(lblBlock, "Block", ":")
        Call SetRes(lblJaddah, "Jaddah", ":")
        Call SetRes(lblBuilding, "Building", ":")
        Call SetRes(lblFloor, "Floor", ":")
        Call SetRes(lblFlat, "Flat", ":")

Call SetRes(lblPolicy, "Policy", ":")
Call SetRes(lblJobTitleAlt, "JobTitleAlt", ":") 
Call SetRes(lblCompanyLicense, "CompanyLicense", ":")
Call SetRes(lblNSSCompanyPerc, "NSSCompanyPerc", ":")
Call SetRes(lblNSSEmployeePerc, "NSSEmployeePerc", ":")

' Grid columns and labels are mixed here. Paired controls such as lblCoverage and lblCoverage2, or
' lblDOB and lblDOB2, share one key, so changing that resource changes both captions.
Call SetRes(colAffectsNSS, "AffectsNSS")
Call SetRes(colAmount2, "Amount")
Call SetRes(colAllowanceName, "Allowance")
Call SetRes(lblAccountNoIBAN, "AccountNoIBAN", ":")
Call SetRes(lblAltName, "AltName", ":")
Call SetRes(lblAltNo, "AltNo", ":")
Call SetRes(lblBank, "Bank", ":")
Call SetRes(lblBloodType, "BloodType", ":")
Call SetRes(lblContractType, "ContractType", ":")
Call SetRes(lblCoverage, "Coverage", ":")
Call SetRes(lblCoverage2, "Coverage", ":")
Call SetRes(lblDateOfMarriage, "DateOfMarriage", ":")
Call SetRes(lblDOB, "DOB", ":")
Call SetRes(lblDOB2, "DOB", ":")
Call SetRes(lblEducLevel, "EducationalLevel", ":")
Call SetRes(lblEmail, "Email", ":")
Call SetRes(lblEmployeeNo, "EmployeeNo", ":")
Call SetRes(lblEntranceDate, "EntranceDate", ":")
Call SetRes(lblExpiryDate, "ExpiryDate", ":")
Call SetRes(lblExpiryDate2, "ExpiryDate", ":")
Call SetRes(lblFileBoxNo, "FileBoxNo", ":")
Call SetRes(lblFirstDate, "FirstDate", ":")
Call SetRes(lblGender, "Gender", ":")
Call SetRes(lblIdNo, "IdNo", ":")
Call SetRes(lblIdNo2, "IdNo", ":")
Call SetRes(lblInFamily, "InFamily", ":")
Call SetRes(lblIssueDate, "IssueDate", ":")
Call SetRes(lblJobTitle, "JobTitle", ":")
Call SetRes(lblJoiningDate, "JoiningDateAsPermanent", ":")
Call SetRes(lblLeftDate, "LeftDate", ":")
Call SetRes(lblLine1, "Line1", ":")
Call SetRes(lblLine2, "Line2", ":")
Call SetRes(lblMaritalStatus, "MaritalStatus", ":")
Call SetRes(lblMedicalInsType, "MedicalInsType", ":")
Call SetRes(lblMobileNo, "MobileNo", ":")
Call SetRes(lblName, "Name", ":")
Call SetRes(lblName2, "Name", ":")
Call SetRes(lblNationality, "Nationality", ":")
Call SetRes(lblNationality2, "Nationality", ":")
Call SetRes(lblOnCharge, "OnCharge", ":")
Call SetRes(lblOU, "OU", ":")
Call SetRes(lblPassportNo, "PassportNo", ":")
' chkPassportRequired is a check box, so it takes its key without ':' even though it sits among
' the labels.
Call SetRes(chkPassportRequired, "Required")
    Call SetRes(lblPOB, "POB", ":")
    Call SetRes(lblPosition, "Position", ":")
    Call SetRes(lblReligion, "Religion", ":")
    Call SetRes(lblReportingTo, "ReportingTo", ":")
    Call SetRes(lblStartDate, "StartDate", ":")
    Call SetRes(lblResidency2, "ResidencyNo", ":")
    Call SetRes(lblTag, "Tag", ":")
    Call SetRes(lblTitle, "Title", ":")
    Call SetRes(lblType, "Type", ":")
    Call SetRes(lblType2, "Type", ":")
    Call SetRes(lblUsername, "Username", ":")
    Call SetRes(lblWorkingShift, "WorkingShift", ":")
    Call SetRes(lblWPSalary, "WPSalary", ":")
    Call SetRes(lblPaidLeaveDays, "PaidLeaveDays", ":")
    Call SetRes(lblUnPaidLeaveDays, "UnPaidLeaveDays", ":")
    Call SetRes(lblLeavesProvision, "LeavesProvision", ":")
    Call SetRes(lblIndemnityProvision, "IndemnityProvision", ":")
    ' Grid column headers start here; colHFromDate and colHToDate use the short keys From and To,
    ' unlike colFromDate and colToDate, which use FromDate and ToDate.
    Call SetRes(colAltChildName, "AltChildName")
    Call SetRes(colAmount, "Amount")
    Call SetRes(colBarcodeNo, "BarcodeNo")
    Call SetRes(colChildName, "ChildName")
    Call SetRes(colCustodyName, "CustodyName")
    Call SetRes(colCustodyType, "CustodyType")
    Call SetRes(colDescription, "Description")
    Call SetRes(colDOB, "DOB")
    Call SetRes(colEffective, "Effective")
    Call SetRes(colBasicSalary, "BasicSalary")
    Call SetRes(colAllowances, "Allowances")
    Call SetRes(colFromDate, "FromDate")
    Call SetRes(colFromDate2, "FromDate")
    Call SetRes(colGender, "Gender")
    Call SetRes(colHistoryNote, "Note")
    Call SetRes(colIdNumber, "IdNo")
    Call SetRes(colIdType, "Type")
    Call SetRes(colItemName, "ItemName")
    Call SetRes(colMedicalInsuranceCoverage, "Coverage")
    Call SetRes(colHFromDate, "From")
    Call SetRes(colHToDate, "To")
    Call SetRes(colNationality, "Nationality")
    Call SetRes(colNETSalary, "NetSalary")
    Call SetRes(colNote, "Note")
    Call SetRes(colNote2, "Note")
    Call SetRes(colPosition, "Position")
    Call SetRes(colQuantity, "Quantity")
    Call SetRes(colSerialNo, "SerialNo")
    Call SetRes(colSerialNo2, "SerialNo")
    Call SetRes(colToDate, "ToDate")
    Call SetRes(colToDate2, "ToDate")
    Call SetRes(colTransType, "TransType")
    Call SetRes(grpWorkflowProcesses, "WorkflowProcesses")
    Call SetRes(lblLeaveRequest, "LeaveRequest", ":")
    Call SetRes(lblSickLeaveRequest, "SickLeaveRequest", ":")
    Call SetRes(lblShortLeaveRequest, "ShortLeaveRequest", ":")
    Call SetRes(grpEmployeeCard, "EmployeeCard")
    ' btnEmployeeCardPrint and btnContractPrint both use the Preview key, and
    ' chkInheritAnnualLeaveDays and chkInheritMaxAllowedVacationAccum both use AsPerPolicy, so
    ' each pair shows the same text.
    Call SetRes(btnEmployeeCardPrint, "Preview")
    Call SetRes(chkCardWithSalary, "WithSalary")
    Call SetRes(btnCalculateLeavesProvision, "Calculate")
    Call SetRes(colHoldModifiedAt, "ModifiedOn")
    Call SetRes(colHoldNote, "Note")
    Call SetRes(colHoldModifiedByName, "ModifiedByName")
    Call SetRes(chkIsHold, "HoldSalary")
    ' The key ContractSigned? includes the question mark, so the resource must be stored under
    ' that exact name.
    Call SetRes(chkContractIsSigned, "ContractSigned?")
    Call SetRes(chkInheritAnnualLeaveDays, "AsPerPolicy")
    Call SetRes(chkInheritMaxAllowedVacationAccum, "AsPerPolicy")
    Call SetRes(chkIsNonWorking, "NonWorkingEmployee")
    Call SetRes(chkIsSecured, "SecuredEmployee")
    Call SetRes(chkIsSponsored, "Sponsored")
    Call SetRes(chkInheritMaxAllowedVacationAccum, "AsPerPolicy")
    Call SetRes(chkSendPayslip, "SendPayslip")
    Call SetRes(chkSpouseIsWork, "Employed")
    Call SetRes(chkWithIndemnity, "WithIndemnity")
    Call SetRes(chkWithLeaves, "WithLeaves")
    Call SetRes(chkWithLifeInsurance, "LifeInsurance")
    Call SetRes(btnContractPrint, "Preview")
    Call SetRes(btnPortalRegister, "Registration")

End Sub


End Class
