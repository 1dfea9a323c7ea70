Partial Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
        Me.colIsActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLookupId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlTransType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.tabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabAddress = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAddress2Lines = New DevExpress.XtraTab.XtraTabPage()
        Me.txtAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine1 = New DevExpress.XtraEditors.LabelControl()
        Me.tabAddressDetailed = New DevExpress.XtraTab.XtraTabPage()
        Me.lblEAddress = New DevExpress.XtraEditors.LabelControl()
        Me.txtElectronicAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblFlat = New DevExpress.XtraEditors.LabelControl()
        Me.txtFlat = New DevExpress.XtraEditors.TextEdit()
        Me.lblJaddah = New DevExpress.XtraEditors.LabelControl()
        Me.txtJaddah = New DevExpress.XtraEditors.TextEdit()
        Me.lblFloor = New DevExpress.XtraEditors.LabelControl()
        Me.lblBuilding = New DevExpress.XtraEditors.LabelControl()
        Me.lblStreet = New DevExpress.XtraEditors.LabelControl()
        Me.lblGovernate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBlock = New DevExpress.XtraEditors.LabelControl()
        Me.lblArea = New DevExpress.XtraEditors.LabelControl()
        Me.txtBlock = New DevExpress.XtraEditors.TextEdit()
        Me.txtStreet = New DevExpress.XtraEditors.TextEdit()
        Me.txtFloor = New DevExpress.XtraEditors.TextEdit()
        Me.txtBuilding = New DevExpress.XtraEditors.TextEdit()
        Me.ddlArea = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlGovernate = New DevExpress.XtraEditors.LookUpEdit()
        Me.grpPersonalInfo = New DevExpress.XtraEditors.GroupControl()
        Me.ddlNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlReligion = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPOB = New DevExpress.XtraEditors.LabelControl()
        Me.lblReligion = New DevExpress.XtraEditors.LabelControl()
        Me.ddlBloodType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.lblBloodType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlEducationLevel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblFileBoxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPOB = New DevExpress.XtraEditors.TextEdit()
        Me.lblEducLevel = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileBoxNo = New DevExpress.XtraEditors.TextEdit()
        Me.rdoGender = New DevExpress.XtraEditors.RadioGroup()
        Me.lblGender = New DevExpress.XtraEditors.LabelControl()
        Me.lblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDOB = New DevExpress.XtraEditors.DateEdit()
        Me.grpMainInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltFirst = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltSecond = New DevExpress.XtraEditors.TextEdit()
        Me.txtFifth = New DevExpress.XtraEditors.TextEdit()
        Me.txtTag = New DevExpress.XtraEditors.TextEdit()
        Me.lblTag = New DevExpress.XtraEditors.LabelControl()
        Me.txtFourth = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltFourth = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltThird = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmployeeNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltFifth = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmployeeNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirst = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtSecond = New DevExpress.XtraEditors.TextEdit()
        Me.txtThird = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl()
        Me.ddlTitle = New DevExpress.XtraEditors.LookUpEdit()
        Me.grpContactInfo = New DevExpress.XtraEditors.GroupControl()
        Me.chkSendPayslip = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEmail = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnEmailVerify = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAltMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.grpPhoto = New DevExpress.XtraEditors.GroupControl()
        Me.PhotoCtl1 = New PhotoCtl()
        Me.grpIdentity = New DevExpress.XtraEditors.GroupControl()
        Me.lblIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlIdType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpIdExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExpiryDate = New DevExpress.XtraEditors.LabelControl()
        Me.grpPassport = New DevExpress.XtraEditors.GroupControl()
        Me.chkPassportRequired = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPassportNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPassportNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblType2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPassportType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpPassportExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpPassportIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpiryDate2 = New DevExpress.XtraEditors.LabelControl()
        Me.tabEmploymentInfo = New DevExpress.XtraTab.XtraTabPage()
        Me.grpResidency = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTempSponsoredTo = New DevExpress.XtraEditors.DateEdit()
        Me.chkIsTempSponsored = New DevExpress.XtraEditors.CheckEdit()
        Me.qbCompanyLicense = New QBrowseFieldCtrl()
        Me.lblCompanyLicense = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltResidencyJobTitle = New DevExpress.XtraEditors.TextEdit()
        Me.lblJobTitleAlt = New DevExpress.XtraEditors.LabelControl()
        Me.txtResidencyJobTitle = New DevExpress.XtraEditors.TextEdit()
        Me.lblResidency2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtResidencyNo = New DevExpress.XtraEditors.TextEdit()
        Me.dtpResidencyEntranceDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEntranceDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblJobTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSponsoredFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSponsoredTo = New DevExpress.XtraEditors.DateEdit()
        Me.chkIsSponsored = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLeftDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtWorkPermitSalary = New DevExpress.XtraEditors.SpinEdit()
        Me.lblWPSalary = New DevExpress.XtraEditors.LabelControl()
        Me.grpContract = New DevExpress.XtraEditors.GroupControl()
        Me.chkIsSecured = New DevExpress.XtraEditors.CheckEdit()
        Me.btnChangeCompany = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPolicy = New DevExpress.XtraEditors.LabelControl()
        Me.grpBankAccount = New DevExpress.XtraEditors.GroupControl()
        Me.chkIsBankClearanceNeeded = New DevExpress.XtraEditors.CheckEdit()
        Me.btnBankAccountChange = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBankIBAN = New DevExpress.XtraEditors.TextEdit()
        Me.lblAccountNoIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.lblBank = New DevExpress.XtraEditors.LabelControl()
        Me.ddlBank = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlPolicy = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.AttensionCtrl1 = New AttensionCtrl()
        Me.lblFirstDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEmploymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtAnnualLeaveDays = New DevExpress.XtraEditors.SpinEdit()
        Me.chkInheritAnnualLeaveDays = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWithIndemnity = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWithLeaves = New DevExpress.XtraEditors.CheckEdit()
        Me.grdContract = New DevExpress.XtraGrid.GridControl()
        Me.grdvContract = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblContractType = New DevExpress.XtraEditors.LabelControl()
        Me.qbOUId = New QBrowseFieldCtrl()
        Me.lblOU = New DevExpress.XtraEditors.LabelControl()
        Me.qbPosition = New QBrowseFieldCtrl()
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl()
        Me.lblJoiningDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpJoiningDate = New DevExpress.XtraEditors.DateEdit()
        Me.ddlContractType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.grpAttendanceInfo = New DevExpress.XtraEditors.GroupControl()
        Me.chkAttendanceFree = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPortalRegister = New DevExpress.XtraEditors.SimpleButton()
        Me.qbReportingTo = New QBrowseFieldCtrl()
        Me.lblReportingTo = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsNonWorking = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlShift = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblWorkingShift = New DevExpress.XtraEditors.LabelControl()
        Me.qbUserId = New QBrowseFieldCtrl()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.tabFamilyAndIns = New DevExpress.XtraTab.XtraTabPage()
        Me.grpNSS = New DevExpress.XtraEditors.GroupControl()
        Me.dtpNSSStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNSSSalary = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.grdMGRPAllowance = New DevExpress.XtraGrid.GridControl()
        Me.grdvMGRPAllowance = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAllowanceName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAffectsNSS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkInheritNSSValues = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNSSEmployeePerc = New DevExpress.XtraEditors.SpinEdit()
        Me.lblNSSEmployeePerc = New DevExpress.XtraEditors.LabelControl()
        Me.txtNSSCompanyPerc = New DevExpress.XtraEditors.SpinEdit()
        Me.lblNSSCompanyPerc = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsMGRP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsNSS = New DevExpress.XtraEditors.CheckEdit()
        Me.txtLifeInsuranceSalary = New DevExpress.XtraEditors.SpinEdit()
        Me.ddlMedicalInsuranceCoverage = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkWithLifeInsurance = New DevExpress.XtraEditors.CheckEdit()
        Me.lblCoverage = New DevExpress.XtraEditors.LabelControl()
        Me.ddlMedicalInsuranceType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblMedicalInsType = New DevExpress.XtraEditors.LabelControl()
        Me.grpChildren = New DevExpress.XtraEditors.GroupControl()
        Me.grdChildren = New DevExpress.XtraGrid.GridControl()
        Me.grdvChildren = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChildName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltChildName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGender = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlChildGender = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDOB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpChildDOB = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicalInsuranceCoverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlChildMedicalInsuranceCoverage = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colIdType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCIdType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNationality = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCNationality = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtChildrenOnCharge = New DevExpress.XtraEditors.SpinEdit()
        Me.lblOnCharge = New DevExpress.XtraEditors.LabelControl()
        Me.txtChildrenInFamily = New DevExpress.XtraEditors.SpinEdit()
        Me.lblInFamily = New DevExpress.XtraEditors.LabelControl()
        Me.grpSpouse = New DevExpress.XtraEditors.GroupControl()
        Me.dtpSpouseDOB = New DevExpress.XtraEditors.DateEdit()
        Me.lblDOB2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNationality2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlSpouseMedicalInsuranceCoverage = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCoverage2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSIdType = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkSpouseIsWork = New DevExpress.XtraEditors.CheckEdit()
        Me.lblIdNo2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDateOfMariage = New DevExpress.XtraEditors.DateEdit()
        Me.txtSIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtSpouseFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtSpouseMiddleName = New DevExpress.XtraEditors.TextEdit()
        Me.txtSpouseLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateOfMarriage = New DevExpress.XtraEditors.LabelControl()
        Me.ddlMaritalStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblMaritalStatus = New DevExpress.XtraEditors.LabelControl()
        Me.tabCustody = New DevExpress.XtraTab.XtraTabPage()
        Me.splCustody = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdCustody = New DevExpress.XtraGrid.GridControl()
        Me.grdvCustody = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCustodyType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCustodyType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCustodyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCustodyQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdFACustody = New DevExpress.XtraGrid.GridControl()
        Me.grdvFACustody = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcodeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.tabCostCenter = New DevExpress.XtraTab.XtraTabPage()
        Me.ddlCCProject = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.grdvCCProject = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLookupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rdoCCTypeId = New DevExpress.XtraEditors.RadioGroup()
        Me.chkActivateDailyContract = New DevExpress.XtraEditors.CheckEdit()
        Me.PREmployeeJobRoleCtl1 = New PREmployeeJobRoleCtl()
        Me.tabHistory = New DevExpress.XtraTab.XtraTabPage()
        Me.grdHistory = New DevExpress.XtraGrid.GridControl()
        Me.grdvHistory = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEffective = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPosition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHistoryNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBasicSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAllowances = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNETSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModifiedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.ddlHistoryPolicyId = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ddlHistoryContractTypeId = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New DocumentsCtrl()
        Me.tabMisc = New DevExpress.XtraTab.XtraTabPage()
        Me.grpWorkflowProcesses = New DevExpress.XtraEditors.GroupControl()
        Me.ddlShortLeaveRequest = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblShortLeaveRequest = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSickLeaveRequest = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSickLeaveRequest = New DevExpress.XtraEditors.LabelControl()
        Me.ddlLeaveRequestWFProcess = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblLeaveRequest = New DevExpress.XtraEditors.LabelControl()
        Me.grpMaxNegLeaveBalance = New DevExpress.XtraEditors.GroupControl()
        Me.txtMaxAllowedNegativeLeaveBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.chkInheritMaxAllowedNegativeLeaveBalance = New DevExpress.XtraEditors.CheckEdit()
        Me.grpHold = New DevExpress.XtraEditors.GroupControl()
        Me.grdHold = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHoldModifiedAt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoldModifiedByName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoldNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsHold = New DevExpress.XtraEditors.CheckEdit()
        Me.txtHoldReason = New DevExpress.XtraEditors.MemoEdit()
        Me.grpContractPrintout = New DevExpress.XtraEditors.GroupControl()
        Me.chkContractIsSigned = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlContractTemplate = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnContractPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grpEmployeeCard = New DevExpress.XtraEditors.GroupControl()
        Me.chkCardWithSalary = New DevExpress.XtraEditors.CheckEdit()
        Me.btnEmployeeCardPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grpMaxAllowedVacationAccum = New DevExpress.XtraEditors.GroupControl()
        Me.txtMaxAllowedVacationAccum = New DevExpress.XtraEditors.SpinEdit()
        Me.chkInheritMaxAllowedVacationAccum = New DevExpress.XtraEditors.CheckEdit()
        Me.grpNote = New DevExpress.XtraEditors.GroupControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.grpOpeniningBalances = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaidSickLeaves = New DevExpress.XtraEditors.CalcEdit()
        Me.btnCalculateLeavesProvision = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOpeningLeaveBalance = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUnPaidLeaveDays = New DevExpress.XtraEditors.LabelControl()
        Me.lblLeavesBalance = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnPaidLeaveDays = New DevExpress.XtraEditors.CalcEdit()
        Me.txtOpeningGrossBasicSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblGBSalary = New DevExpress.XtraEditors.LabelControl()
        Me.txtLeavesProvision = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLeavesProvision = New DevExpress.XtraEditors.LabelControl()
        Me.txtIndemnityProvision = New DevExpress.XtraEditors.CalcEdit()
        Me.lblIndemnityProvision = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaidLeaveDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaidLeaveDays = New DevExpress.XtraEditors.CalcEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New DetailsBarCtl()
        Me.chkIsRotatingShift = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ddlTransType,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAmount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.tabMain,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabMain.SuspendLayout
        Me.tabGeneral.SuspendLayout
        CType(Me.tabAddress,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabAddress.SuspendLayout
        Me.tabAddress2Lines.SuspendLayout
        CType(Me.txtAddressLine1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAddressLine2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabAddressDetailed.SuspendLayout
        CType(Me.txtElectronicAddress.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFlat.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtJaddah.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBlock.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStreet.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFloor.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBuilding.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlArea.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlGovernate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpPersonalInfo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpPersonalInfo.SuspendLayout
        CType(Me.ddlNationality.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlReligion.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlBloodType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlEducationLevel.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPOB.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFileBoxNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.rdoGender.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpDOB.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpDOB.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpMainInfo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpMainInfo.SuspendLayout
        CType(Me.txtAltFirst.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltSecond.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFifth.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTag.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFourth.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltFourth.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltThird.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEmployeeNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltFifth.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFirst.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSecond.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtThird.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlTitle.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpContactInfo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpContactInfo.SuspendLayout
        CType(Me.chkSendPayslip.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtMobileNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltMobileNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpPhoto,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpPhoto.SuspendLayout
        CType(Me.grpIdentity,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpIdentity.SuspendLayout
        CType(Me.txtIdNumber.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlIdType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpIdExpiryDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpIdExpiryDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpPassport,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpPassport.SuspendLayout
        CType(Me.chkPassportRequired.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPassportNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlPassportType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpPassportExpiryDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpPassportIssueDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpPassportIssueDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabEmploymentInfo.SuspendLayout
        CType(Me.grpResidency,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpResidency.SuspendLayout
        CType(Me.dtpTempSponsoredTo.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpTempSponsoredTo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsTempSponsored.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltResidencyJobTitle.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtResidencyJobTitle.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtResidencyNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpResidencyEntranceDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpResidencyEntranceDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpSponsoredFrom.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpSponsoredFrom.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpSponsoredTo.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpSponsoredTo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsSponsored.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtWorkPermitSalary.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpContract,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpContract.SuspendLayout
        CType(Me.chkIsSecured.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpBankAccount,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpBankAccount.SuspendLayout
        CType(Me.chkIsBankClearanceNeeded.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBankIBAN.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlBank.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlPolicy.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpEmploymentDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpEmploymentDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAnnualLeaveDays.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkInheritAnnualLeaveDays.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkWithIndemnity.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkWithLeaves.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdContract,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvContract,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpJoiningDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpJoiningDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlContractType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpAttendanceInfo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpAttendanceInfo.SuspendLayout
        CType(Me.chkAttendanceFree.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsNonWorking.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlShift.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabFamilyAndIns.SuspendLayout
        CType(Me.grpNSS,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpNSS.SuspendLayout
        CType(Me.dtpNSSStartDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpNSSStartDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNSSSalary.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdMGRPAllowance,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvMGRPAllowance,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkInheritNSSValues.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNSSEmployeePerc.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNSSCompanyPerc.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsMGRP.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsNSS.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtLifeInsuranceSalary.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlMedicalInsuranceCoverage.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkWithLifeInsurance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlMedicalInsuranceType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpChildren,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpChildren.SuspendLayout
        CType(Me.grdChildren,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvChildren,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlChildGender,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpChildDOB,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpChildDOB.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlChildMedicalInsuranceCoverage,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlCIdType,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlCNationality,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtChildrenOnCharge.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtChildrenInFamily.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpSpouse,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpSpouse.SuspendLayout
        CType(Me.dtpSpouseDOB.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpSpouseDOB.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlSNationality.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlSpouseMedicalInsuranceCoverage.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlSIdType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkSpouseIsWork.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpDateOfMariage.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtpDateOfMariage.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSIdNumber.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSpouseFirstName.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSpouseMiddleName.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSpouseLastName.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlMaritalStatus.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabCustody.SuspendLayout
        CType(Me.splCustody,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.splCustody.Panel1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.splCustody.Panel1.SuspendLayout
        CType(Me.splCustody.Panel2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.splCustody.Panel2.SuspendLayout
        Me.splCustody.SuspendLayout
        CType(Me.grdCustody,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvCustody,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlCustodyType,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtCustodyQuantity,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdFACustody,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvFACustody,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RepositoryItemLookUpEdit1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RepositoryItemSpinEdit1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabCostCenter.SuspendLayout
        CType(Me.ddlCCProject.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvCCProject,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.rdoCCTypeId.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkActivateDailyContract.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabHistory.SuspendLayout
        CType(Me.grdHistory,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdvHistory,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RepositoryItemLookUpEdit2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RepositoryItemSpinEdit2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlHistoryPolicyId,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlHistoryContractTypeId,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabDocuments.SuspendLayout
        Me.tabMisc.SuspendLayout
        CType(Me.grpWorkflowProcesses,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpWorkflowProcesses.SuspendLayout
        CType(Me.ddlShortLeaveRequest.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlSickLeaveRequest.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlLeaveRequestWFProcess.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpMaxNegLeaveBalance,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpMaxNegLeaveBalance.SuspendLayout
        CType(Me.txtMaxAllowedNegativeLeaveBalance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkInheritMaxAllowedNegativeLeaveBalance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpHold,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpHold.SuspendLayout
        CType(Me.grdHold,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsHold.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtHoldReason.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpContractPrintout,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpContractPrintout.SuspendLayout
        CType(Me.chkContractIsSigned.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddlContractTemplate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpEmployeeCard,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpEmployeeCard.SuspendLayout
        CType(Me.chkCardWithSalary.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpMaxAllowedVacationAccum,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpMaxAllowedVacationAccum.SuspendLayout
        CType(Me.txtMaxAllowedVacationAccum.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkInheritMaxAllowedVacationAccum.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpNote,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpNote.SuspendLayout
        CType(Me.txtNote.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grpOpeniningBalances,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grpOpeniningBalances.SuspendLayout
        CType(Me.txtPaidSickLeaves.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtOpeningLeaveBalance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtUnPaidLeaveDays.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtOpeningGrossBasicSalary.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtLeavesProvision.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtIndemnityProvision.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPaidLeaveDays.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.err,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkIsRotatingShift.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'colIsActive
        '
        Me.colIsActive.Caption = "IsActive"
        Me.colIsActive.FieldName = "IsActive"
        Me.colIsActive.Name = "colIsActive"
        '
        'colLookupId
        '
        Me.colLookupId.Caption = "Lookup Id"
        Me.colLookupId.FieldName = "LookupId"
        Me.colLookupId.Name = "colLookupId"
        '
        'ddlTransType
        '
        Me.ddlTransType.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ddlTransType.AutoHeight = false
        Me.ddlTransType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTransType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlTransType.Name = "ddlTransType"
        Me.ddlTransType.NullText = ""
        Me.ddlTransType.ShowFooter = false
        Me.ddlTransType.ShowHeader = false
        Me.ddlTransType.ShowLines = false
        '
        'txtAmount
        '
        Me.txtAmount.AutoHeight = false
        Me.txtAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Name = "txtAmount"
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tabMain.Location = New System.Drawing.Point(5, 35)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabPage = Me.tabGeneral
        Me.tabMain.Size = New System.Drawing.Size(747, 554)
        Me.tabMain.TabIndex = 0
        Me.tabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabEmploymentInfo, Me.tabFamilyAndIns, Me.tabCustody, Me.tabCostCenter, Me.tabHistory, Me.tabDocuments, Me.tabMisc})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.tabAddress)
        Me.tabGeneral.Controls.Add(Me.grpPersonalInfo)
        Me.tabGeneral.Controls.Add(Me.grpMainInfo)
        Me.tabGeneral.Controls.Add(Me.grpContactInfo)
        Me.tabGeneral.Controls.Add(Me.grpPhoto)
        Me.tabGeneral.Controls.Add(Me.grpIdentity)
        Me.tabGeneral.Controls.Add(Me.grpPassport)
        Me.tabGeneral.ImageOptions.SvgImage = CType(resources.GetObject("tabGeneral.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.tabGeneral.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(741, 523)
        Me.tabGeneral.Text = "General"
        '
        'tabAddress
        '
        Me.tabAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tabAddress.Location = New System.Drawing.Point(5, 410)
        Me.tabAddress.Name = "tabAddress"
        Me.tabAddress.SelectedTabPage = Me.tabAddress2Lines
        Me.tabAddress.Size = New System.Drawing.Size(733, 113)
        Me.tabAddress.TabIndex = 5
        Me.tabAddress.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabAddress2Lines, Me.tabAddressDetailed})
        '
        'tabAddress2Lines
        '
        Me.tabAddress2Lines.Controls.Add(Me.txtAddressLine1)
        Me.tabAddress2Lines.Controls.Add(Me.lblLine2)
        Me.tabAddress2Lines.Controls.Add(Me.txtAddressLine2)
        Me.tabAddress2Lines.Controls.Add(Me.lblLine1)
        Me.tabAddress2Lines.Name = "tabAddress2Lines"
        Me.tabAddress2Lines.Size = New System.Drawing.Size(727, 85)
        Me.tabAddress2Lines.Text = "Address (2 Lines)"
        '
        'txtAddressLine1
        '
        Me.txtAddressLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtAddressLine1.Location = New System.Drawing.Point(67, 19)
        Me.txtAddressLine1.Name = "txtAddressLine1"
        Me.txtAddressLine1.Size = New System.Drawing.Size(647, 20)
        Me.txtAddressLine1.TabIndex = 0
        '
        'lblLine2
        '
        Me.lblLine2.Location = New System.Drawing.Point(9, 48)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(32, 13)
        Me.lblLine2.TabIndex = 39
        Me.lblLine2.Text = "Line 2:"
        '
        'txtAddressLine2
        '
        Me.txtAddressLine2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtAddressLine2.Location = New System.Drawing.Point(67, 45)
        Me.txtAddressLine2.Name = "txtAddressLine2"
        Me.txtAddressLine2.Size = New System.Drawing.Size(647, 20)
        Me.txtAddressLine2.TabIndex = 1
        '
        'lblLine1
        '
        Me.lblLine1.Location = New System.Drawing.Point(9, 22)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(32, 13)
        Me.lblLine1.TabIndex = 38
        Me.lblLine1.Text = "Line 1:"
        '
        'tabAddressDetailed
        '
        Me.tabAddressDetailed.Controls.Add(Me.lblEAddress)
        Me.tabAddressDetailed.Controls.Add(Me.txtElectronicAddress)
        Me.tabAddressDetailed.Controls.Add(Me.lblFlat)
        Me.tabAddressDetailed.Controls.Add(Me.txtFlat)
        Me.tabAddressDetailed.Controls.Add(Me.lblJaddah)
        Me.tabAddressDetailed.Controls.Add(Me.txtJaddah)
        Me.tabAddressDetailed.Controls.Add(Me.lblFloor)
        Me.tabAddressDetailed.Controls.Add(Me.lblBuilding)
        Me.tabAddressDetailed.Controls.Add(Me.lblStreet)
        Me.tabAddressDetailed.Controls.Add(Me.lblGovernate)
        Me.tabAddressDetailed.Controls.Add(Me.lblBlock)
        Me.tabAddressDetailed.Controls.Add(Me.lblArea)
        Me.tabAddressDetailed.Controls.Add(Me.txtBlock)
        Me.tabAddressDetailed.Controls.Add(Me.txtStreet)
        Me.tabAddressDetailed.Controls.Add(Me.txtFloor)
        Me.tabAddressDetailed.Controls.Add(Me.txtBuilding)
        Me.tabAddressDetailed.Controls.Add(Me.ddlArea)
        Me.tabAddressDetailed.Controls.Add(Me.ddlGovernate)
        Me.tabAddressDetailed.Name = "tabAddressDetailed"
        Me.tabAddressDetailed.Size = New System.Drawing.Size(727, 85)
        Me.tabAddressDetailed.Text = "Address (Detailed)"
        '
        'lblEAddress
        '
        Me.lblEAddress.Location = New System.Drawing.Point(5, 63)
        Me.lblEAddress.Name = "lblEAddress"
        Me.lblEAddress.Size = New System.Drawing.Size(53, 13)
        Me.lblEAddress.TabIndex = 73
        Me.lblEAddress.Text = "e-Address:"
        '
        'txtElectronicAddress
        '
        Me.txtElectronicAddress.Location = New System.Drawing.Point(78, 60)
        Me.txtElectronicAddress.Name = "txtElectronicAddress"
        Me.txtElectronicAddress.Size = New System.Drawing.Size(146, 20)
        Me.txtElectronicAddress.TabIndex = 2
        '
        'lblFlat
        '
        Me.lblFlat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblFlat.Location = New System.Drawing.Point(604, 37)
        Me.lblFlat.Name = "lblFlat"
        Me.lblFlat.Size = New System.Drawing.Size(22, 13)
        Me.lblFlat.TabIndex = 71
        Me.lblFlat.Text = "Flat:"
        '
        'txtFlat
        '
        Me.txtFlat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtFlat.Location = New System.Drawing.Point(645, 33)
        Me.txtFlat.Name = "txtFlat"
        Me.txtFlat.Size = New System.Drawing.Size(77, 20)
        Me.txtFlat.TabIndex = 8
        '
        'lblJaddah
        '
        Me.lblJaddah.Location = New System.Drawing.Point(237, 37)
        Me.lblJaddah.Name = "lblJaddah"
        Me.lblJaddah.Size = New System.Drawing.Size(39, 13)
        Me.lblJaddah.TabIndex = 69
        Me.lblJaddah.Text = "Jaddah:"
        '
        'txtJaddah
        '
        Me.txtJaddah.Location = New System.Drawing.Point(287, 33)
        Me.txtJaddah.Name = "txtJaddah"
        Me.txtJaddah.Size = New System.Drawing.Size(102, 20)
        Me.txtJaddah.TabIndex = 4
        '
        'lblFloor
        '
        Me.lblFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblFloor.Location = New System.Drawing.Point(604, 11)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(28, 13)
        Me.lblFloor.TabIndex = 66
        Me.lblFloor.Text = "Floor:"
        '
        'lblBuilding
        '
        Me.lblBuilding.Location = New System.Drawing.Point(408, 11)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(40, 13)
        Me.lblBuilding.TabIndex = 65
        Me.lblBuilding.Text = "Building:"
        '
        'lblStreet
        '
        Me.lblStreet.Location = New System.Drawing.Point(408, 37)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(34, 13)
        Me.lblStreet.TabIndex = 64
        Me.lblStreet.Text = "Street:"
        '
        'lblGovernate
        '
        Me.lblGovernate.Location = New System.Drawing.Point(5, 11)
        Me.lblGovernate.Name = "lblGovernate"
        Me.lblGovernate.Size = New System.Drawing.Size(55, 13)
        Me.lblGovernate.TabIndex = 61
        Me.lblGovernate.Text = "Governate:"
        '
        'lblBlock
        '
        Me.lblBlock.Location = New System.Drawing.Point(237, 11)
        Me.lblBlock.Name = "lblBlock"
        Me.lblBlock.Size = New System.Drawing.Size(28, 13)
        Me.lblBlock.TabIndex = 63
        Me.lblBlock.Text = "Block:"
        '
        'lblArea
        '
        Me.lblArea.Location = New System.Drawing.Point(8, 37)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(27, 13)
        Me.lblArea.TabIndex = 62
        Me.lblArea.Text = "Area:"
        '
        'txtBlock
        '
        Me.txtBlock.Location = New System.Drawing.Point(287, 7)
        Me.txtBlock.Name = "txtBlock"
        Me.txtBlock.Size = New System.Drawing.Size(102, 20)
        Me.txtBlock.TabIndex = 3
        '
        'txtStreet
        '
        Me.txtStreet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtStreet.Location = New System.Drawing.Point(461, 33)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(127, 20)
        Me.txtStreet.TabIndex = 6
        '
        'txtFloor
        '
        Me.txtFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtFloor.Location = New System.Drawing.Point(645, 7)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(77, 20)
        Me.txtFloor.TabIndex = 7
        '
        'txtBuilding
        '
        Me.txtBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtBuilding.Location = New System.Drawing.Point(461, 7)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(127, 20)
        Me.txtBuilding.TabIndex = 5
        '
        'ddlArea
        '
        Me.ddlArea.Location = New System.Drawing.Point(78, 33)
        Me.ddlArea.Name = "ddlArea"
        Me.ddlArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
