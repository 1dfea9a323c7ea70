Partial Class CandidateFrm

    ' A plain layout of the controls the form's code declares: the candidate, the job offer and the draft contract in their tabs.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.grpInterviewAssessment = New DevExpress.XtraEditors.GroupControl()
        Me.rdoGender = New DevExpress.XtraEditors.RadioGroup()
        Me.lblGender = New DevExpress.XtraEditors.LabelControl()
        Me.ddlNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.lblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDOB = New DevExpress.XtraEditors.DateEdit()
        Me.grpPersonalInfo2 = New DevExpress.XtraEditors.GroupControl()
        Me.lblFileBoxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCandidateName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.chkHasCar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHasDrivinglicense = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtTags = New DevExpress.XtraEditors.MemoEdit()
        Me.lblTags = New DevExpress.XtraEditors.LabelControl()
        Me.txtSkills = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSkills = New DevExpress.XtraEditors.LabelControl()
        Me.txtSource = New DevExpress.XtraEditors.TextEdit()
        Me.lblSource = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInterviewed = New DevExpress.XtraEditors.DateEdit()
        Me.dtpScheduled = New DevExpress.XtraEditors.DateEdit()
        Me.lblInterviewed = New DevExpress.XtraEditors.LabelControl()
        Me.lblScheduled = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsWorking = New DevExpress.XtraEditors.CheckEdit()
        Me.txtAppliedFor = New DevExpress.XtraEditors.TextEdit()
        Me.lblPosition2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLastSalary = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtAssessment = New DevExpress.XtraEditors.MemoEdit()
        Me.lblAssessment = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCandidateStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ddlRate = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtBatchNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblBatchNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileBoxNo = New DevExpress.XtraEditors.SpinEdit()
        Me.tabJobOffer = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDraftContract = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.chkInheritAnnualLeaveDays = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLCCode2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAllowances = New DevExpress.XtraEditors.LabelControl()
        Me.txtAllowances = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOfferValidity = New DevExpress.XtraEditors.LabelControl()
        Me.txtValidity = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBonus = New DevExpress.XtraEditors.LabelControl()
        Me.txtBonus = New DevExpress.XtraEditors.SpinEdit()
        Me.ddlMedicalInsurance = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblMedicalInsurance = New DevExpress.XtraEditors.LabelControl()
        Me.lblLCCode1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDays = New DevExpress.XtraEditors.LabelControl()
        Me.lblAnnualLeave = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnnualLeaveDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblBasicSalary = New DevExpress.XtraEditors.LabelControl()
        Me.txtBasicSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.ddlCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSignatory = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSignatory = New DevExpress.XtraEditors.LabelControl()
        Me.lblPosition3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPosition = New DevExpress.XtraEditors.TextEdit()
        Me.rdoLanguage = New DevExpress.XtraEditors.RadioGroup()
        Me.lblStatus2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.grpNote = New DevExpress.XtraEditors.GroupControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.dtpJoiningDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblJoiningDate2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlJobOfferStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.lblContractTemplate = New DevExpress.XtraEditors.LabelControl()
        Me.ddlContractTemplate = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnContractPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.ddlContractType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblContractType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlShift = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblWorkingShift = New DevExpress.XtraEditors.LabelControl()
        Me.ddlIdType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.qbOUId = New LORSAZO.QBrowseFieldCtrl()
        Me.lblOU = New DevExpress.XtraEditors.LabelControl()
        Me.qbPosition = New LORSAZO.QBrowseFieldCtrl()
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl()
        Me.txtFullNameAlt = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl()
        Me.ddlTitle = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnPrintJobOffer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConvertToEmployee = New DevExpress.XtraEditors.SimpleButton()
        Me.qbJobRole = New LORSAZO.QBrowseFieldCtrl()
        Me.txtAchSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAchievement = New DevExpress.XtraEditors.LabelControl()
        Me.txtAttSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAttendance = New DevExpress.XtraEditors.LabelControl()
        Me.lblJobRole = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInterviewedBy = New DevExpress.XtraEditors.TextEdit()
        Me.ddlJobPost = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPolicy = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCandidateName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHasCar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHasDrivinglicense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTags.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSkills.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInterviewed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpScheduled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsWorking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppliedFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssessment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCandidateStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInheritAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowances.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValidity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlMedicalInsurance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasicSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSignatory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpJoiningDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlJobOfferStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlShift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFullNameAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAchSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterviewedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlJobPost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPolicy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Size = New System.Drawing.Size(935, 737)
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabJobOffer, Me.tabDraftContract, Me.tabDocuments})
        Me.tabGeneral.Text = "General"
        Me.tabJobOffer.Text = "Job Offer"
        Me.tabDraftContract.Text = "Draft Contract"
        Me.tabDocuments.Text = "Documents"
        Me.lblTitle.Location = New System.Drawing.Point(8, 28)
        Me.lblTitle.Text = "Title"
        Me.ddlTitle.Location = New System.Drawing.Point(185, 25)
        Me.ddlTitle.Size = New System.Drawing.Size(180, 20)
        Me.ddlTitle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblName.Location = New System.Drawing.Point(8, 52)
        Me.lblName.Text = "Name"
        Me.txtCandidateName.Location = New System.Drawing.Point(185, 49)
        Me.txtCandidateName.Size = New System.Drawing.Size(250, 20)
        Me.lblAltName.Location = New System.Drawing.Point(8, 76)
        Me.lblAltName.Text = "Alt Name"
        Me.txtFullNameAlt.Location = New System.Drawing.Point(185, 73)
        Me.txtFullNameAlt.Size = New System.Drawing.Size(250, 20)
        Me.lblGender.Location = New System.Drawing.Point(8, 100)
        Me.lblGender.Text = "Gender"
        Me.rdoGender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Male"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Female")})
        Me.rdoGender.Location = New System.Drawing.Point(185, 97)
        Me.rdoGender.Size = New System.Drawing.Size(180, 24)
        Me.lblDOB.Location = New System.Drawing.Point(8, 128)
        Me.lblDOB.Text = "D O B"
        Me.dtpDOB.Location = New System.Drawing.Point(185, 125)
        Me.dtpDOB.Size = New System.Drawing.Size(120, 20)
        Me.lblNationality.Location = New System.Drawing.Point(8, 152)
        Me.lblNationality.Text = "Nationality"
        Me.ddlNationality.Location = New System.Drawing.Point(185, 149)
        Me.ddlNationality.Size = New System.Drawing.Size(180, 20)
        Me.ddlNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblIdNo.Location = New System.Drawing.Point(8, 176)
        Me.lblIdNo.Text = "Id No"
        Me.ddlIdType.Location = New System.Drawing.Point(185, 173)
        Me.ddlIdType.Size = New System.Drawing.Size(105, 20)
        Me.ddlIdType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.txtIdNumber.Location = New System.Drawing.Point(295, 173)
        Me.txtIdNumber.Size = New System.Drawing.Size(150, 20)
        Me.lblMobileNo.Location = New System.Drawing.Point(8, 200)
        Me.lblMobileNo.Text = "Mobile No"
        Me.txtMobileNo.Location = New System.Drawing.Point(185, 197)
        Me.txtMobileNo.Size = New System.Drawing.Size(250, 20)
        Me.lblAltNo.Location = New System.Drawing.Point(8, 224)
        Me.lblAltNo.Text = "Alt No"
        Me.txtAltMobileNo.Location = New System.Drawing.Point(185, 221)
        Me.txtAltMobileNo.Size = New System.Drawing.Size(250, 20)
        Me.lblEmail.Location = New System.Drawing.Point(8, 248)
        Me.lblEmail.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(185, 245)
        Me.txtEmail.Size = New System.Drawing.Size(250, 20)
        Me.lblAddress.Location = New System.Drawing.Point(8, 272)
        Me.lblAddress.Text = "Address"
        Me.txtAddress.Location = New System.Drawing.Point(185, 269)
        Me.txtAddress.Size = New System.Drawing.Size(250, 20)
        Me.lblFileBoxNo.Location = New System.Drawing.Point(8, 296)
        Me.lblFileBoxNo.Text = "File Box No"
        Me.txtFileBoxNo.Location = New System.Drawing.Point(185, 293)
        Me.txtFileBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.lblBatchNo.Location = New System.Drawing.Point(8, 320)
        Me.lblBatchNo.Text = "Batch No"
        Me.txtBatchNo.Location = New System.Drawing.Point(185, 317)
        Me.txtBatchNo.Size = New System.Drawing.Size(250, 20)
        Me.lblPosition2.Location = New System.Drawing.Point(8, 344)
        Me.lblPosition2.Text = "Position2"
        Me.txtAppliedFor.Location = New System.Drawing.Point(185, 341)
        Me.txtAppliedFor.Size = New System.Drawing.Size(250, 20)
        Me.LabelControl2.Location = New System.Drawing.Point(8, 368)
        Me.LabelControl2.Text = "Job Post"
        Me.ddlJobPost.Location = New System.Drawing.Point(185, 365)
        Me.ddlJobPost.Size = New System.Drawing.Size(180, 20)
        Me.ddlJobPost.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblLastSalary.Location = New System.Drawing.Point(8, 392)
        Me.lblLastSalary.Text = "Last Salary"
        Me.txtLastSalary.Location = New System.Drawing.Point(185, 389)
        Me.txtLastSalary.Size = New System.Drawing.Size(100, 20)
        Me.lblSource.Location = New System.Drawing.Point(8, 416)
        Me.lblSource.Text = "Source"
        Me.txtSource.Location = New System.Drawing.Point(185, 413)
        Me.txtSource.Size = New System.Drawing.Size(250, 20)
        Me.lblTags.Location = New System.Drawing.Point(8, 440)
        Me.lblTags.Text = "Tags"
        Me.txtTags.Location = New System.Drawing.Point(185, 437)
        Me.txtTags.Size = New System.Drawing.Size(250, 60)
        Me.lblSkills.Location = New System.Drawing.Point(8, 504)
        Me.lblSkills.Text = "Skills"
        Me.txtSkills.Location = New System.Drawing.Point(185, 501)
        Me.txtSkills.Size = New System.Drawing.Size(250, 60)
        Me.chkIsWorking.Location = New System.Drawing.Point(8, 565)
        Me.chkIsWorking.Size = New System.Drawing.Size(250, 20)
        Me.chkIsWorking.Properties.Caption = "Is Working"
        Me.chkHasCar.Location = New System.Drawing.Point(8, 591)
        Me.chkHasCar.Size = New System.Drawing.Size(250, 20)
        Me.chkHasCar.Properties.Caption = "Has Car"
        Me.chkHasDrivinglicense.Location = New System.Drawing.Point(8, 617)
        Me.chkHasDrivinglicense.Size = New System.Drawing.Size(250, 20)
        Me.chkHasDrivinglicense.Properties.Caption = "Has Drivinglicense"
        Me.grpPersonalInfo2.Location = New System.Drawing.Point(5, 5)
        Me.grpPersonalInfo2.Size = New System.Drawing.Size(460, 651)
        Me.grpPersonalInfo2.Text = "Personal Info2"
        Me.tabGeneral.Controls.Add(Me.grpPersonalInfo2)
        Me.grpPersonalInfo2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTitle, Me.ddlTitle, Me.lblName, Me.txtCandidateName, Me.lblAltName, Me.txtFullNameAlt, Me.lblGender, Me.rdoGender, Me.lblDOB, Me.dtpDOB, Me.lblNationality, Me.ddlNationality, Me.lblIdNo, Me.ddlIdType, Me.txtIdNumber, Me.lblMobileNo, Me.txtMobileNo, Me.lblAltNo, Me.txtAltMobileNo, Me.lblEmail, Me.txtEmail, Me.lblAddress, Me.txtAddress, Me.lblFileBoxNo, Me.txtFileBoxNo, Me.lblBatchNo, Me.txtBatchNo, Me.lblPosition2, Me.txtAppliedFor, Me.LabelControl2, Me.ddlJobPost, Me.lblLastSalary, Me.txtLastSalary, Me.lblSource, Me.txtSource, Me.lblTags, Me.txtTags, Me.lblSkills, Me.txtSkills, Me.chkIsWorking, Me.chkHasCar, Me.chkHasDrivinglicense})
        Me.lblScheduled.Location = New System.Drawing.Point(8, 28)
        Me.lblScheduled.Text = "Scheduled"
        Me.dtpScheduled.Location = New System.Drawing.Point(185, 25)
        Me.dtpScheduled.Size = New System.Drawing.Size(120, 20)
        Me.lblInterviewed.Location = New System.Drawing.Point(8, 52)
        Me.lblInterviewed.Text = "Interviewed"
        Me.dtpInterviewed.Location = New System.Drawing.Point(185, 49)
        Me.dtpInterviewed.Size = New System.Drawing.Size(120, 20)
        Me.LabelControl1.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl1.Text = "Interviewed By"
        Me.txtInterviewedBy.Location = New System.Drawing.Point(185, 73)
        Me.txtInterviewedBy.Size = New System.Drawing.Size(250, 20)
        Me.lblStatus.Location = New System.Drawing.Point(8, 100)
        Me.lblStatus.Text = "Status"
        Me.ddlCandidateStatus.Location = New System.Drawing.Point(185, 97)
        Me.ddlCandidateStatus.Size = New System.Drawing.Size(180, 20)
        Me.lblRate.Location = New System.Drawing.Point(8, 124)
        Me.lblRate.Text = "Rate"
        Me.ddlRate.Location = New System.Drawing.Point(185, 121)
        Me.ddlRate.Size = New System.Drawing.Size(180, 20)
        Me.lblAssessment.Location = New System.Drawing.Point(8, 148)
        Me.lblAssessment.Text = "Assessment"
        Me.txtAssessment.Location = New System.Drawing.Point(185, 145)
        Me.txtAssessment.Size = New System.Drawing.Size(250, 60)
        Me.grpInterviewAssessment.Location = New System.Drawing.Point(470, 5)
        Me.grpInterviewAssessment.Size = New System.Drawing.Size(460, 217)
        Me.grpInterviewAssessment.Text = "Interview Assessment"
        Me.tabGeneral.Controls.Add(Me.grpInterviewAssessment)
        Me.grpInterviewAssessment.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblScheduled, Me.dtpScheduled, Me.lblInterviewed, Me.dtpInterviewed, Me.LabelControl1, Me.txtInterviewedBy, Me.lblStatus, Me.ddlCandidateStatus, Me.lblRate, Me.ddlRate, Me.lblAssessment, Me.txtAssessment})
        Me.txtNote.Location = New System.Drawing.Point(8, 25)
        Me.txtNote.Size = New System.Drawing.Size(444, 120)
        Me.grpNote.Location = New System.Drawing.Point(470, 227)
        Me.grpNote.Size = New System.Drawing.Size(460, 157)
        Me.grpNote.Text = "Note"
        Me.tabGeneral.Controls.Add(Me.grpNote)
        Me.grpNote.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtNote})
        Me.lblCountry.Location = New System.Drawing.Point(8, 13)
        Me.lblCountry.Text = "Country"
        Me.ddlCountry.Location = New System.Drawing.Point(185, 10)
        Me.ddlCountry.Size = New System.Drawing.Size(180, 20)
        Me.ddlCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblCompany.Location = New System.Drawing.Point(8, 37)
        Me.lblCompany.Text = "Company"
        Me.ddlCompany.Location = New System.Drawing.Point(185, 34)
        Me.ddlCompany.Size = New System.Drawing.Size(180, 20)
        Me.ddlCompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblSignatory.Location = New System.Drawing.Point(8, 61)
        Me.lblSignatory.Text = "Signatory"
        Me.ddlSignatory.Location = New System.Drawing.Point(185, 58)
        Me.ddlSignatory.Size = New System.Drawing.Size(180, 20)
        Me.ddlSignatory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblPosition3.Location = New System.Drawing.Point(8, 85)
        Me.lblPosition3.Text = "Position3"
        Me.txtPosition.Location = New System.Drawing.Point(185, 82)
        Me.txtPosition.Size = New System.Drawing.Size(250, 20)
        Me.rdoLanguage.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "English"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Arabic")})
        Me.rdoLanguage.Location = New System.Drawing.Point(8, 106)
        Me.rdoLanguage.Size = New System.Drawing.Size(180, 24)
        Me.lblIssueDate.Location = New System.Drawing.Point(8, 137)
        Me.lblIssueDate.Text = "Issue Date"
        Me.dtpIssueDate.Location = New System.Drawing.Point(185, 134)
        Me.dtpIssueDate.Size = New System.Drawing.Size(120, 20)
        Me.lblStatus2.Location = New System.Drawing.Point(8, 161)
        Me.lblStatus2.Text = "Status2"
        Me.ddlJobOfferStatus.Location = New System.Drawing.Point(185, 158)
        Me.ddlJobOfferStatus.Size = New System.Drawing.Size(180, 20)
        Me.lblJoiningDate2.Location = New System.Drawing.Point(8, 185)
        Me.lblJoiningDate2.Text = "Joining Date2"
        Me.dtpJoiningDate.Location = New System.Drawing.Point(185, 182)
        Me.dtpJoiningDate.Size = New System.Drawing.Size(120, 20)
        Me.lblBasicSalary.Location = New System.Drawing.Point(8, 209)
        Me.lblBasicSalary.Text = "Basic Salary"
        Me.txtBasicSalary.Location = New System.Drawing.Point(185, 206)
        Me.txtBasicSalary.Size = New System.Drawing.Size(100, 20)
        Me.lblLCCode1.Location = New System.Drawing.Point(290, 209)
        Me.lblLCCode1.Text = "L C Code1"
        Me.lblAllowances.Location = New System.Drawing.Point(8, 233)
        Me.lblAllowances.Text = "Allowances"
        Me.txtAllowances.Location = New System.Drawing.Point(185, 230)
        Me.txtAllowances.Size = New System.Drawing.Size(100, 20)
        Me.lblLCCode2.Location = New System.Drawing.Point(290, 233)
        Me.lblLCCode2.Text = "L C Code2"
        Me.lblBonus.Location = New System.Drawing.Point(8, 257)
        Me.lblBonus.Text = "Bonus"
        Me.txtBonus.Location = New System.Drawing.Point(185, 254)
        Me.txtBonus.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl13.Location = New System.Drawing.Point(290, 257)
        Me.LabelControl13.Text = ""
        Me.lblOfferValidity.Location = New System.Drawing.Point(8, 281)
        Me.lblOfferValidity.Text = "Offer Validity"
        Me.txtValidity.Location = New System.Drawing.Point(185, 278)
        Me.txtValidity.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl14.Location = New System.Drawing.Point(290, 281)
        Me.LabelControl14.Text = ""
        Me.lblMedicalInsurance.Location = New System.Drawing.Point(8, 305)
        Me.lblMedicalInsurance.Text = "Medical Insurance"
        Me.ddlMedicalInsurance.Location = New System.Drawing.Point(185, 302)
        Me.ddlMedicalInsurance.Size = New System.Drawing.Size(180, 20)
        Me.ddlMedicalInsurance.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblAnnualLeave.Location = New System.Drawing.Point(8, 329)
        Me.lblAnnualLeave.Text = "Annual Leave"
        Me.txtAnnualLeaveDays.Location = New System.Drawing.Point(185, 326)
        Me.txtAnnualLeaveDays.Size = New System.Drawing.Size(100, 20)
        Me.lblDays.Location = New System.Drawing.Point(290, 329)
        Me.lblDays.Text = "Days"
        Me.chkInheritAnnualLeaveDays.Location = New System.Drawing.Point(8, 350)
        Me.chkInheritAnnualLeaveDays.Size = New System.Drawing.Size(250, 20)
        Me.chkInheritAnnualLeaveDays.Properties.Caption = "Inherit Annual Leave Days"
        Me.btnPrintJobOffer.Location = New System.Drawing.Point(8, 376)
        Me.btnPrintJobOffer.Size = New System.Drawing.Size(150, 23)
        Me.btnPrintJobOffer.Text = "Print Job Offer"
        Me.tabJobOffer.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCountry, Me.ddlCountry, Me.lblCompany, Me.ddlCompany, Me.lblSignatory, Me.ddlSignatory, Me.lblPosition3, Me.txtPosition, Me.rdoLanguage, Me.lblIssueDate, Me.dtpIssueDate, Me.lblStatus2, Me.ddlJobOfferStatus, Me.lblJoiningDate2, Me.dtpJoiningDate, Me.lblBasicSalary, Me.txtBasicSalary, Me.lblLCCode1, Me.lblAllowances, Me.txtAllowances, Me.lblLCCode2, Me.lblBonus, Me.txtBonus, Me.LabelControl13, Me.lblOfferValidity, Me.txtValidity, Me.LabelControl14, Me.lblMedicalInsurance, Me.ddlMedicalInsurance, Me.lblAnnualLeave, Me.txtAnnualLeaveDays, Me.lblDays, Me.chkInheritAnnualLeaveDays, Me.btnPrintJobOffer})
        Me.lblContractType.Location = New System.Drawing.Point(8, 13)
        Me.lblContractType.Text = "Contract Type"
        Me.ddlContractType.Location = New System.Drawing.Point(185, 10)
        Me.ddlContractType.Size = New System.Drawing.Size(180, 20)
        Me.ddlContractType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.LabelControl3.Location = New System.Drawing.Point(8, 37)
        Me.LabelControl3.Text = "Policy"
        Me.ddlPolicy.Location = New System.Drawing.Point(185, 34)
        Me.ddlPolicy.Size = New System.Drawing.Size(180, 20)
        Me.ddlPolicy.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblWorkingShift.Location = New System.Drawing.Point(8, 61)
        Me.lblWorkingShift.Text = "Working Shift"
        Me.ddlShift.Location = New System.Drawing.Point(185, 58)
        Me.ddlShift.Size = New System.Drawing.Size(180, 20)
        Me.ddlShift.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblOU.Location = New System.Drawing.Point(8, 85)
        Me.lblOU.Text = "O U"
        Me.qbOUId.Location = New System.Drawing.Point(185, 82)
        Me.qbOUId.Size = New System.Drawing.Size(180, 20)
        Me.qbOUId.EditValue = -1
        Me.qbOUId.QBType = LORSAZO.Model.Common.ListType.OrgUnit
        Me.qbOUId.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.lblPosition.Location = New System.Drawing.Point(8, 109)
        Me.lblPosition.Text = "Position"
        Me.qbPosition.Location = New System.Drawing.Point(185, 106)
        Me.qbPosition.Size = New System.Drawing.Size(180, 20)
        Me.qbPosition.EditValue = -1
        Me.qbPosition.QBType = LORSAZO.Model.Common.ListType.EmpPosition
        Me.lblJobRole.Location = New System.Drawing.Point(8, 133)
        Me.lblJobRole.Text = "Job Role"
        Me.qbJobRole.Location = New System.Drawing.Point(185, 130)
        Me.qbJobRole.Size = New System.Drawing.Size(180, 20)
        Me.qbJobRole.EditValue = -1
        Me.qbJobRole.QBType = LORSAZO.Model.Common.ListType.PRJobRole
        Me.lblAttendance.Location = New System.Drawing.Point(8, 157)
        Me.lblAttendance.Text = "Attendance"
        Me.txtAttSalary.Location = New System.Drawing.Point(185, 154)
        Me.txtAttSalary.Size = New System.Drawing.Size(100, 20)
        Me.lblAchievement.Location = New System.Drawing.Point(8, 181)
        Me.lblAchievement.Text = "Achievement"
        Me.txtAchSalary.Location = New System.Drawing.Point(185, 178)
        Me.txtAchSalary.Size = New System.Drawing.Size(100, 20)
        Me.lblContractTemplate.Location = New System.Drawing.Point(8, 205)
        Me.lblContractTemplate.Text = "Contract Template"
        Me.ddlContractTemplate.Location = New System.Drawing.Point(185, 202)
        Me.ddlContractTemplate.Size = New System.Drawing.Size(180, 20)
        Me.ddlContractTemplate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.btnContractPrint.Location = New System.Drawing.Point(8, 226)
        Me.btnContractPrint.Size = New System.Drawing.Size(150, 23)
        Me.btnContractPrint.Text = "Contract Print"
        Me.btnConvertToEmployee.Location = New System.Drawing.Point(8, 252)
        Me.btnConvertToEmployee.Size = New System.Drawing.Size(150, 23)
        Me.btnConvertToEmployee.Text = "Convert To Employee"
        Me.tabDraftContract.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblContractType, Me.ddlContractType, Me.LabelControl3, Me.ddlPolicy, Me.lblWorkingShift, Me.ddlShift, Me.lblOU, Me.qbOUId, Me.lblPosition, Me.qbPosition, Me.lblJobRole, Me.qbJobRole, Me.lblAttendance, Me.txtAttSalary, Me.lblAchievement, Me.txtAchSalary, Me.lblContractTemplate, Me.ddlContractTemplate, Me.btnContractPrint, Me.btnConvertToEmployee})
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDocuments.Controls.AddRange(New System.Windows.Forms.Control() {Me.DocumentsCtrl1})
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.tabGeneral.Name = "tabGeneral"
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.grpInterviewAssessment.Name = "grpInterviewAssessment"
        Me.rdoGender.Name = "rdoGender"
        Me.lblGender.Name = "lblGender"
        Me.ddlNationality.Name = "ddlNationality"
        Me.lblDOB.Name = "lblDOB"
        Me.lblNationality.Name = "lblNationality"
        Me.dtpDOB.Name = "dtpDOB"
        Me.grpPersonalInfo2.Name = "grpPersonalInfo2"
        Me.lblFileBoxNo.Name = "lblFileBoxNo"
        Me.txtCandidateName.Name = "txtCandidateName"
        Me.lblName.Name = "lblName"
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblAltNo.Name = "lblAltNo"
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtAltMobileNo.Name = "txtAltMobileNo"
        Me.chkHasCar.Name = "chkHasCar"
        Me.chkHasDrivinglicense.Name = "chkHasDrivinglicense"
        Me.lblAddress.Name = "lblAddress"
        Me.txtAddress.Name = "txtAddress"
        Me.txtTags.Name = "txtTags"
        Me.lblTags.Name = "lblTags"
        Me.txtSkills.Name = "txtSkills"
        Me.lblSkills.Name = "lblSkills"
        Me.txtSource.Name = "txtSource"
        Me.lblSource.Name = "lblSource"
        Me.dtpInterviewed.Name = "dtpInterviewed"
        Me.dtpScheduled.Name = "dtpScheduled"
        Me.lblInterviewed.Name = "lblInterviewed"
        Me.lblScheduled.Name = "lblScheduled"
        Me.chkIsWorking.Name = "chkIsWorking"
        Me.txtAppliedFor.Name = "txtAppliedFor"
        Me.lblPosition2.Name = "lblPosition2"
        Me.txtLastSalary.Name = "txtLastSalary"
        Me.lblLastSalary.Name = "lblLastSalary"
        Me.lblStatus.Name = "lblStatus"
        Me.lblRate.Name = "lblRate"
        Me.txtAssessment.Name = "txtAssessment"
        Me.lblAssessment.Name = "lblAssessment"
        Me.ddlCandidateStatus.Name = "ddlCandidateStatus"
        Me.ddlRate.Name = "ddlRate"
        Me.txtBatchNo.Name = "txtBatchNo"
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.txtFileBoxNo.Name = "txtFileBoxNo"
        Me.tabJobOffer.Name = "tabJobOffer"
        Me.tabDraftContract.Name = "tabDraftContract"
        Me.tabDocuments.Name = "tabDocuments"
        Me.chkInheritAnnualLeaveDays.Name = "chkInheritAnnualLeaveDays"
        Me.lblLCCode2.Name = "lblLCCode2"
        Me.lblAllowances.Name = "lblAllowances"
        Me.txtAllowances.Name = "txtAllowances"
        Me.LabelControl14.Name = "LabelControl14"
        Me.lblOfferValidity.Name = "lblOfferValidity"
        Me.txtValidity.Name = "txtValidity"
        Me.LabelControl13.Name = "LabelControl13"
        Me.lblBonus.Name = "lblBonus"
        Me.txtBonus.Name = "txtBonus"
        Me.ddlMedicalInsurance.Name = "ddlMedicalInsurance"
        Me.lblMedicalInsurance.Name = "lblMedicalInsurance"
        Me.lblLCCode1.Name = "lblLCCode1"
        Me.lblDays.Name = "lblDays"
        Me.lblAnnualLeave.Name = "lblAnnualLeave"
        Me.txtAnnualLeaveDays.Name = "txtAnnualLeaveDays"
        Me.lblBasicSalary.Name = "lblBasicSalary"
        Me.txtBasicSalary.Name = "txtBasicSalary"
        Me.ddlCountry.Name = "ddlCountry"
        Me.lblCountry.Name = "lblCountry"
        Me.ddlCompany.Name = "ddlCompany"
        Me.lblCompany.Name = "lblCompany"
        Me.ddlSignatory.Name = "ddlSignatory"
        Me.lblSignatory.Name = "lblSignatory"
        Me.lblPosition3.Name = "lblPosition3"
        Me.txtPosition.Name = "txtPosition"
        Me.rdoLanguage.Name = "rdoLanguage"
        Me.lblStatus2.Name = "lblStatus2"
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.grpNote.Name = "grpNote"
        Me.txtNote.Name = "txtNote"
        Me.dtpJoiningDate.Name = "dtpJoiningDate"
        Me.lblTitle.Name = "lblTitle"
        Me.lblJoiningDate2.Name = "lblJoiningDate2"
        Me.ddlJobOfferStatus.Name = "ddlJobOfferStatus"
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.lblContractTemplate.Name = "lblContractTemplate"
        Me.ddlContractTemplate.Name = "ddlContractTemplate"
        Me.btnContractPrint.Name = "btnContractPrint"
        Me.ddlContractType.Name = "ddlContractType"
        Me.lblContractType.Name = "lblContractType"
        Me.ddlShift.Name = "ddlShift"
        Me.lblWorkingShift.Name = "lblWorkingShift"
        Me.ddlIdType.Name = "ddlIdType"
        Me.lblIdNo.Name = "lblIdNo"
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.qbOUId.Name = "qbOUId"
        Me.lblOU.Name = "lblOU"
        Me.qbPosition.Name = "qbPosition"
        Me.lblPosition.Name = "lblPosition"
        Me.txtFullNameAlt.Name = "txtFullNameAlt"
        Me.lblAltName.Name = "lblAltName"
        Me.ddlTitle.Name = "ddlTitle"
        Me.btnPrintJobOffer.Name = "btnPrintJobOffer"
        Me.btnConvertToEmployee.Name = "btnConvertToEmployee"
        Me.qbJobRole.Name = "qbJobRole"
        Me.txtAchSalary.Name = "txtAchSalary"
        Me.lblAchievement.Name = "lblAchievement"
        Me.txtAttSalary.Name = "txtAttSalary"
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblJobRole.Name = "lblJobRole"
        Me.lblEmail.Name = "lblEmail"
        Me.txtEmail.Name = "txtEmail"
        Me.LabelControl1.Name = "LabelControl1"
        Me.txtInterviewedBy.Name = "txtInterviewedBy"
        Me.ddlJobPost.Name = "ddlJobPost"
        Me.LabelControl2.Name = "LabelControl2"
        Me.ddlPolicy.Name = "ddlPolicy"
        Me.LabelControl3.Name = "LabelControl3"
        Me.err.ContainerControl = Me
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(945, 800)
        Me.DetailsBarCtl1.ListName = "Candidate"
        Me.DetailsBarCtl1.PrintButton = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 800)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "CandidateFrm"
        Me.Text = "Candidate"
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCandidateName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHasCar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHasDrivinglicense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTags.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSkills.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInterviewed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpScheduled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsWorking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppliedFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssessment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCandidateStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInheritAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowances.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValidity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlMedicalInsurance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasicSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSignatory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpJoiningDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlJobOfferStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlShift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFullNameAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAchSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterviewedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlJobPost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPolicy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
