Partial Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.ddlArea.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlArea.Properties.NullText = ""
        Me.ddlArea.Properties.ShowHeader = False
        Me.ddlArea.Size = New System.Drawing.Size(146, 20)
        Me.ddlArea.TabIndex = 1
        '
        'ddlGovernate
        '
        Me.ddlGovernate.Location = New System.Drawing.Point(78, 7)
        Me.ddlGovernate.Name = "ddlGovernate"
        Me.ddlGovernate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlGovernate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlGovernate.Properties.NullText = ""
        Me.ddlGovernate.Properties.ShowHeader = False
        Me.ddlGovernate.Size = New System.Drawing.Size(146, 20)
        Me.ddlGovernate.TabIndex = 0
        '
        'grpPersonalInfo
        '
        Me.grpPersonalInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPersonalInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPersonalInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPersonalInfo.Controls.Add(Me.ddlNationality)
        Me.grpPersonalInfo.Controls.Add(Me.ddlReligion)
        Me.grpPersonalInfo.Controls.Add(Me.lblPOB)
        Me.grpPersonalInfo.Controls.Add(Me.lblReligion)
        Me.grpPersonalInfo.Controls.Add(Me.ddlBloodType)
        Me.grpPersonalInfo.Controls.Add(Me.lblNationality)
        Me.grpPersonalInfo.Controls.Add(Me.lblBloodType)
        Me.grpPersonalInfo.Controls.Add(Me.ddlEducationLevel)
        Me.grpPersonalInfo.Controls.Add(Me.lblFileBoxNo)
        Me.grpPersonalInfo.Controls.Add(Me.txtPOB)
        Me.grpPersonalInfo.Controls.Add(Me.lblEducLevel)
        Me.grpPersonalInfo.Controls.Add(Me.txtFileBoxNo)
        Me.grpPersonalInfo.Controls.Add(Me.rdoGender)
        Me.grpPersonalInfo.Controls.Add(Me.lblGender)
        Me.grpPersonalInfo.Controls.Add(Me.lblDOB)
        Me.grpPersonalInfo.Controls.Add(Me.dtpDOB)
        Me.grpPersonalInfo.Location = New System.Drawing.Point(481, 163)
        Me.grpPersonalInfo.Name = "grpPersonalInfo"
        Me.grpPersonalInfo.Size = New System.Drawing.Size(255, 241)
        Me.grpPersonalInfo.TabIndex = 3
        Me.grpPersonalInfo.Text = "Personal Info."
        '
        'ddlNationality
        '
        Me.ddlNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlNationality.Location = New System.Drawing.Point(107, 127)
        Me.ddlNationality.Name = "ddlNationality"
        Me.ddlNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlNationality.Properties.NullText = ""
        Me.ddlNationality.Properties.ShowHeader = False
        Me.ddlNationality.Size = New System.Drawing.Size(143, 20)
        Me.ddlNationality.TabIndex = 4
        '
        'ddlReligion
        '
        Me.ddlReligion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlReligion.Location = New System.Drawing.Point(107, 180)
        Me.ddlReligion.Name = "ddlReligion"
        Me.ddlReligion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlReligion.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlReligion.Properties.NullText = ""
        Me.ddlReligion.Properties.ShowHeader = False
        Me.ddlReligion.Size = New System.Drawing.Size(143, 20)
        Me.ddlReligion.TabIndex = 6
        '
        'lblPOB
        '
        Me.lblPOB.Location = New System.Drawing.Point(10, 78)
        Me.lblPOB.Name = "lblPOB"
        Me.lblPOB.Size = New System.Drawing.Size(67, 13)
        Me.lblPOB.TabIndex = 68
        Me.lblPOB.Text = "Place of Birth:"
        '
        'lblReligion
        '
        Me.lblReligion.Location = New System.Drawing.Point(10, 183)
        Me.lblReligion.Name = "lblReligion"
        Me.lblReligion.Size = New System.Drawing.Size(41, 13)
        Me.lblReligion.TabIndex = 33
        Me.lblReligion.Text = "Religion:"
        '
        'ddlBloodType
        '
        Me.ddlBloodType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlBloodType.Location = New System.Drawing.Point(107, 101)
        Me.ddlBloodType.Name = "ddlBloodType"
        Me.ddlBloodType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBloodType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBloodType.Properties.NullText = ""
        Me.ddlBloodType.Properties.ShowHeader = False
        Me.ddlBloodType.Size = New System.Drawing.Size(143, 20)
        Me.ddlBloodType.TabIndex = 3
        '
        'lblNationality
        '
        Me.lblNationality.Location = New System.Drawing.Point(10, 130)
        Me.lblNationality.Name = "lblNationality"
        Me.lblNationality.Size = New System.Drawing.Size(55, 13)
        Me.lblNationality.TabIndex = 37
        Me.lblNationality.Text = "Nationality:"
        '
        'lblBloodType
        '
        Me.lblBloodType.Location = New System.Drawing.Point(10, 104)
        Me.lblBloodType.Name = "lblBloodType"
        Me.lblBloodType.Size = New System.Drawing.Size(57, 13)
        Me.lblBloodType.TabIndex = 67
        Me.lblBloodType.Text = "Blood Type:"
        '
        'ddlEducationLevel
        '
        Me.ddlEducationLevel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlEducationLevel.Location = New System.Drawing.Point(107, 153)
        Me.ddlEducationLevel.Name = "ddlEducationLevel"
        Me.ddlEducationLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlEducationLevel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlEducationLevel.Properties.NullText = ""
        Me.ddlEducationLevel.Properties.ShowHeader = False
        Me.ddlEducationLevel.Size = New System.Drawing.Size(143, 20)
        Me.ddlEducationLevel.TabIndex = 5
        '
        'lblFileBoxNo
        '
        Me.lblFileBoxNo.Location = New System.Drawing.Point(10, 209)
        Me.lblFileBoxNo.Name = "lblFileBoxNo"
        Me.lblFileBoxNo.Size = New System.Drawing.Size(52, 13)
        Me.lblFileBoxNo.TabIndex = 26
        Me.lblFileBoxNo.Text = "File Box #:"
        '
        'txtPOB
        '
        Me.txtPOB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPOB.Location = New System.Drawing.Point(107, 75)
        Me.txtPOB.Name = "txtPOB"
        Me.txtPOB.Size = New System.Drawing.Size(143, 20)
        Me.txtPOB.TabIndex = 2
        '
        'lblEducLevel
        '
        Me.lblEducLevel.Location = New System.Drawing.Point(10, 156)
        Me.lblEducLevel.Name = "lblEducLevel"
        Me.lblEducLevel.Size = New System.Drawing.Size(79, 13)
        Me.lblEducLevel.TabIndex = 68
        Me.lblEducLevel.Text = "Education Level:"
        '
        'txtFileBoxNo
        '
        Me.txtFileBoxNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileBoxNo.Location = New System.Drawing.Point(107, 206)
        Me.txtFileBoxNo.Name = "txtFileBoxNo"
        Me.txtFileBoxNo.Size = New System.Drawing.Size(143, 20)
        Me.txtFileBoxNo.TabIndex = 7
        '
        'rdoGender
        '
        Me.rdoGender.Location = New System.Drawing.Point(97, 23)
        Me.rdoGender.Name = "rdoGender"
        Me.rdoGender.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoGender.Properties.Appearance.Options.UseBackColor = True
        Me.rdoGender.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoGender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Male"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Female")})
        Me.rdoGender.Size = New System.Drawing.Size(122, 20)
        Me.rdoGender.TabIndex = 0
        '
        'lblGender
        '
        Me.lblGender.Location = New System.Drawing.Point(10, 27)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(39, 13)
        Me.lblGender.TabIndex = 25
        Me.lblGender.Text = "Gender:"
        '
        'lblDOB
        '
        Me.lblDOB.Location = New System.Drawing.Point(10, 52)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(65, 13)
        Me.lblDOB.TabIndex = 24
        Me.lblDOB.Text = "Date of Birth:"
        '
        'dtpDOB
        '
        Me.dtpDOB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDOB.EditValue = Nothing
        Me.dtpDOB.Location = New System.Drawing.Point(107, 49)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Size = New System.Drawing.Size(143, 20)
        Me.dtpDOB.TabIndex = 1
        '
        'grpMainInfo
        '
        Me.grpMainInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMainInfo.AppearanceCaption.Options.UseFont = True
        Me.grpMainInfo.Controls.Add(Me.lblTitle)
        Me.grpMainInfo.Controls.Add(Me.txtAltFirst)
        Me.grpMainInfo.Controls.Add(Me.txtAltSecond)
        Me.grpMainInfo.Controls.Add(Me.txtFifth)
        Me.grpMainInfo.Controls.Add(Me.txtTag)
        Me.grpMainInfo.Controls.Add(Me.lblTag)
        Me.grpMainInfo.Controls.Add(Me.txtFourth)
        Me.grpMainInfo.Controls.Add(Me.txtAltFourth)
        Me.grpMainInfo.Controls.Add(Me.txtAltThird)
        Me.grpMainInfo.Controls.Add(Me.txtEmployeeNo)
        Me.grpMainInfo.Controls.Add(Me.txtAltFifth)
        Me.grpMainInfo.Controls.Add(Me.lblEmployeeNo)
        Me.grpMainInfo.Controls.Add(Me.txtFirst)
        Me.grpMainInfo.Controls.Add(Me.lblName)
        Me.grpMainInfo.Controls.Add(Me.txtSecond)
        Me.grpMainInfo.Controls.Add(Me.txtThird)
        Me.grpMainInfo.Controls.Add(Me.lblAltName)
        Me.grpMainInfo.Controls.Add(Me.ddlTitle)
        Me.grpMainInfo.Location = New System.Drawing.Point(5, 5)
        Me.grpMainInfo.Name = "grpMainInfo"
        Me.grpMainInfo.Size = New System.Drawing.Size(609, 153)
        Me.grpMainInfo.TabIndex = 0
        Me.grpMainInfo.Text = "Main Information"
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(10, 28)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(24, 13)
        Me.lblTitle.TabIndex = 18
        Me.lblTitle.Text = "Title:"
        '
        'txtAltFirst
        '
        Me.txtAltFirst.EditValue = ""
        Me.txtAltFirst.Location = New System.Drawing.Point(500, 77)
        Me.txtAltFirst.Name = "txtAltFirst"
        Me.txtAltFirst.Properties.NullValuePrompt = "الأول"
        Me.txtAltFirst.Size = New System.Drawing.Size(99, 20)
        Me.txtAltFirst.TabIndex = 6
        '
        'txtAltSecond
        '
        Me.txtAltSecond.EditValue = ""
        Me.txtAltSecond.Location = New System.Drawing.Point(395, 77)
        Me.txtAltSecond.Name = "txtAltSecond"
        Me.txtAltSecond.Properties.NullValuePrompt = "الثاني"
        Me.txtAltSecond.Size = New System.Drawing.Size(99, 20)
        Me.txtAltSecond.TabIndex = 7
        '
        'txtFifth
        '
        Me.txtFifth.EditValue = ""
        Me.txtFifth.Location = New System.Drawing.Point(500, 51)
        Me.txtFifth.Name = "txtFifth"
        Me.txtFifth.Properties.NullValuePrompt = "Surename"
        Me.txtFifth.Size = New System.Drawing.Size(99, 20)
        Me.txtFifth.TabIndex = 5
        '
        'txtTag
        '
        Me.txtTag.Location = New System.Drawing.Point(80, 103)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(519, 20)
        Me.txtTag.TabIndex = 11
        '
        'lblTag
        '
        Me.lblTag.Location = New System.Drawing.Point(10, 106)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(22, 13)
        Me.lblTag.TabIndex = 39
        Me.lblTag.Text = "Tag:"
        '
        'txtFourth
        '
        Me.txtFourth.EditValue = ""
        Me.txtFourth.Location = New System.Drawing.Point(395, 51)
        Me.txtFourth.Name = "txtFourth"
        Me.txtFourth.Properties.NullValuePrompt = "Fourth"
        Me.txtFourth.Size = New System.Drawing.Size(99, 20)
        Me.txtFourth.TabIndex = 4
        '
        'txtAltFourth
        '
        Me.txtAltFourth.EditValue = ""
        Me.txtAltFourth.Location = New System.Drawing.Point(185, 77)
        Me.txtAltFourth.Name = "txtAltFourth"
        Me.txtAltFourth.Properties.NullValuePrompt = "الرابع"
        Me.txtAltFourth.Size = New System.Drawing.Size(99, 20)
        Me.txtAltFourth.TabIndex = 9
        '
        'txtAltThird
        '
        Me.txtAltThird.EditValue = ""
        Me.txtAltThird.Location = New System.Drawing.Point(290, 77)
        Me.txtAltThird.Name = "txtAltThird"
        Me.txtAltThird.Properties.NullValuePrompt = "الثالث"
        Me.txtAltThird.Size = New System.Drawing.Size(99, 20)
        Me.txtAltThird.TabIndex = 8
        '
        'txtEmployeeNo
        '
        Me.txtEmployeeNo.Location = New System.Drawing.Point(500, 25)
        Me.txtEmployeeNo.Name = "txtEmployeeNo"
        Me.txtEmployeeNo.Properties.ReadOnly = True
        Me.txtEmployeeNo.Size = New System.Drawing.Size(99, 20)
        Me.txtEmployeeNo.TabIndex = 12
        '
        'txtAltFifth
        '
        Me.txtAltFifth.EditValue = ""
        Me.txtAltFifth.Location = New System.Drawing.Point(80, 77)
        Me.txtAltFifth.Name = "txtAltFifth"
        Me.txtAltFifth.Properties.NullValuePrompt = "الشهرة"
        Me.txtAltFifth.Size = New System.Drawing.Size(99, 20)
        Me.txtAltFifth.TabIndex = 10
        '
        'lblEmployeeNo
        '
        Me.lblEmployeeNo.Location = New System.Drawing.Point(428, 28)
        Me.lblEmployeeNo.Name = "lblEmployeeNo"
        Me.lblEmployeeNo.Size = New System.Drawing.Size(61, 13)
        Me.lblEmployeeNo.TabIndex = 28
        Me.lblEmployeeNo.Text = "Employee #:"
        '
        'txtFirst
        '
        Me.txtFirst.EditValue = ""
        Me.txtFirst.Location = New System.Drawing.Point(80, 51)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Properties.NullValuePrompt = "First"
        Me.txtFirst.Size = New System.Drawing.Size(99, 20)
        Me.txtFirst.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 54)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        '
        'txtSecond
        '
        Me.txtSecond.EditValue = ""
        Me.txtSecond.Location = New System.Drawing.Point(185, 51)
        Me.txtSecond.Name = "txtSecond"
        Me.txtSecond.Properties.NullValuePrompt = "Second"
        Me.txtSecond.Size = New System.Drawing.Size(99, 20)
        Me.txtSecond.TabIndex = 2
        '
        'txtThird
        '
        Me.txtThird.EditValue = ""
        Me.txtThird.Location = New System.Drawing.Point(290, 51)
        Me.txtThird.Name = "txtThird"
        Me.txtThird.Properties.NullValuePrompt = "Third"
        Me.txtThird.Size = New System.Drawing.Size(99, 20)
        Me.txtThird.TabIndex = 3
        '
        'lblAltName
        '
        Me.lblAltName.Location = New System.Drawing.Point(10, 80)
        Me.lblAltName.Name = "lblAltName"
        Me.lblAltName.Size = New System.Drawing.Size(51, 13)
        Me.lblAltName.TabIndex = 14
        Me.lblAltName.Text = "Alt. Name:"
        '
        'ddlTitle
        '
        Me.ddlTitle.Location = New System.Drawing.Point(80, 25)
        Me.ddlTitle.Name = "ddlTitle"
        Me.ddlTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTitle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlTitle.Properties.NullText = ""
        Me.ddlTitle.Properties.ShowHeader = False
        Me.ddlTitle.Size = New System.Drawing.Size(102, 20)
        Me.ddlTitle.TabIndex = 0
        '
        'grpContactInfo
        '
        Me.grpContactInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpContactInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContactInfo.AppearanceCaption.Options.UseFont = True
        Me.grpContactInfo.Controls.Add(Me.chkSendPayslip)
        Me.grpContactInfo.Controls.Add(Me.txtEmail)
        Me.grpContactInfo.Controls.Add(Me.txtMobileNo)
        Me.grpContactInfo.Controls.Add(Me.btnEmailVerify)
        Me.grpContactInfo.Controls.Add(Me.txtAltMobileNo)
        Me.grpContactInfo.Controls.Add(Me.lblAltNo)
        Me.grpContactInfo.Controls.Add(Me.lblEmail)
        Me.grpContactInfo.Controls.Add(Me.lblMobileNo)
        Me.grpContactInfo.Location = New System.Drawing.Point(5, 298)
        Me.grpContactInfo.Name = "grpContactInfo"
        Me.grpContactInfo.Size = New System.Drawing.Size(470, 106)
        Me.grpContactInfo.TabIndex = 4
        Me.grpContactInfo.Text = "Contact Info"
        '
        'chkSendPayslip
        '
        Me.chkSendPayslip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSendPayslip.EditValue = True
        Me.chkSendPayslip.Location = New System.Drawing.Point(379, 80)
        Me.chkSendPayslip.Name = "chkSendPayslip"
        Me.chkSendPayslip.Properties.Caption = "Send Payslip"
        Me.chkSendPayslip.Size = New System.Drawing.Size(85, 19)
        Me.chkSendPayslip.TabIndex = 4
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(87, 77)
        Me.txtEmail.Name = "txtEmail"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.txtEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Email is verified. Double click to modify", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Email was not verified", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtEmail.Size = New System.Drawing.Size(170, 22)
        Me.txtEmail.TabIndex = 2
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobileNo.Location = New System.Drawing.Point(87, 26)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(377, 20)
        Me.txtMobileNo.TabIndex = 0
        '
        'btnEmailVerify
        '
        Me.btnEmailVerify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmailVerify.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnEmailVerify.ImageOptions.SvgImage = CType(resources.GetObject("btnEmailVerify.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEmailVerify.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnEmailVerify.Location = New System.Drawing.Point(263, 76)
        Me.btnEmailVerify.Name = "btnEmailVerify"
        Me.btnEmailVerify.Size = New System.Drawing.Size(66, 24)
        Me.btnEmailVerify.TabIndex = 3
        Me.btnEmailVerify.Text = "Verify"
        '
        'txtAltMobileNo
        '
        Me.txtAltMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltMobileNo.Location = New System.Drawing.Point(87, 52)
        Me.txtAltMobileNo.Name = "txtAltMobileNo"
        Me.txtAltMobileNo.Size = New System.Drawing.Size(377, 20)
        Me.txtAltMobileNo.TabIndex = 1
        '
        'lblAltNo
        '
        Me.lblAltNo.Location = New System.Drawing.Point(10, 55)
        Me.lblAltNo.Name = "lblAltNo"
        Me.lblAltNo.Size = New System.Drawing.Size(59, 13)
        Me.lblAltNo.TabIndex = 22
        Me.lblAltNo.Text = "Home Tel #:"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(10, 81)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail.TabIndex = 35
        Me.lblEmail.Text = "Email:"
        '
        'lblMobileNo
        '
        Me.lblMobileNo.Location = New System.Drawing.Point(10, 29)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(45, 13)
        Me.lblMobileNo.TabIndex = 20
        Me.lblMobileNo.Text = "Mobile #:"
        '
        'grpPhoto
        '
        Me.grpPhoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPhoto.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPhoto.AppearanceCaption.Options.UseFont = True
        Me.grpPhoto.Controls.Add(Me.PhotoCtl1)
        Me.grpPhoto.Location = New System.Drawing.Point(619, 5)
        Me.grpPhoto.Name = "grpPhoto"
        Me.grpPhoto.Size = New System.Drawing.Size(117, 153)
        Me.grpPhoto.TabIndex = 29
        Me.grpPhoto.Text = "Photo"
        '
        'PhotoCtl1
        '
        Me.PhotoCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PhotoCtl1.EnablePreview = False
        Me.PhotoCtl1.Image = Nothing
        Me.PhotoCtl1.Location = New System.Drawing.Point(2, 20)
        Me.PhotoCtl1.Name = "PhotoCtl1"
        Me.PhotoCtl1.Photo = New Byte(-1) {}
        Me.PhotoCtl1.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoCtl1.Size = New System.Drawing.Size(113, 131)
        Me.PhotoCtl1.TabIndex = 0
        '
        'grpIdentity
        '
        Me.grpIdentity.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpIdentity.AppearanceCaption.Options.UseFont = True
        Me.grpIdentity.Controls.Add(Me.lblIdNo)
        Me.grpIdentity.Controls.Add(Me.txtIdNumber)
        Me.grpIdentity.Controls.Add(Me.lblType)
        Me.grpIdentity.Controls.Add(Me.ddlIdType)
        Me.grpIdentity.Controls.Add(Me.dtpIdExpiryDate)
        Me.grpIdentity.Controls.Add(Me.lblExpiryDate)
        Me.grpIdentity.Location = New System.Drawing.Point(5, 163)
        Me.grpIdentity.Name = "grpIdentity"
        Me.grpIdentity.Size = New System.Drawing.Size(233, 130)
        Me.grpIdentity.TabIndex = 1
        Me.grpIdentity.Text = "Identity"
        '
        'lblIdNo
        '
        Me.lblIdNo.Location = New System.Drawing.Point(10, 55)
        Me.lblIdNo.Name = "lblIdNo"
        Me.lblIdNo.Size = New System.Drawing.Size(25, 13)
        Me.lblIdNo.TabIndex = 43
        Me.lblIdNo.Text = "Id #:"
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdNumber.EditValue = ""
        Me.txtIdNumber.Location = New System.Drawing.Point(87, 52)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(140, 20)
        Me.txtIdNumber.TabIndex = 1
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(10, 29)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 41
        Me.lblType.Text = "Type:"
        '
        'ddlIdType
        '
        Me.ddlIdType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlIdType.Location = New System.Drawing.Point(87, 26)
        Me.ddlIdType.Name = "ddlIdType"
        Me.ddlIdType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIdType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlIdType.Properties.NullText = ""
        Me.ddlIdType.Properties.ShowHeader = False
        Me.ddlIdType.Size = New System.Drawing.Size(140, 20)
        Me.ddlIdType.TabIndex = 0
        '
        'dtpIdExpiryDate
        '
        Me.dtpIdExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpIdExpiryDate.EditValue = Nothing
        Me.dtpIdExpiryDate.Location = New System.Drawing.Point(87, 78)
        Me.dtpIdExpiryDate.Name = "dtpIdExpiryDate"
        Me.dtpIdExpiryDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpIdExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIdExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIdExpiryDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpIdExpiryDate.TabIndex = 2
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Location = New System.Drawing.Point(10, 81)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(60, 13)
        Me.lblExpiryDate.TabIndex = 38
        Me.lblExpiryDate.Text = "Expiry Date:"
        '
        'grpPassport
        '
        Me.grpPassport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPassport.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPassport.AppearanceCaption.Options.UseFont = True
        Me.grpPassport.Controls.Add(Me.chkPassportRequired)
        Me.grpPassport.Controls.Add(Me.lblPassportNo)
        Me.grpPassport.Controls.Add(Me.txtPassportNo)
        Me.grpPassport.Controls.Add(Me.lblType2)
        Me.grpPassport.Controls.Add(Me.ddlPassportType)
        Me.grpPassport.Controls.Add(Me.dtpPassportExpiryDate)
        Me.grpPassport.Controls.Add(Me.dtpPassportIssueDate)
        Me.grpPassport.Controls.Add(Me.lblIssueDate)
        Me.grpPassport.Controls.Add(Me.lblExpiryDate2)
        Me.grpPassport.Location = New System.Drawing.Point(243, 163)
        Me.grpPassport.Name = "grpPassport"
        Me.grpPassport.Size = New System.Drawing.Size(233, 130)
        Me.grpPassport.TabIndex = 2
        Me.grpPassport.Text = "Passport"
        '
        'chkPassportRequired
        '
        Me.chkPassportRequired.Location = New System.Drawing.Point(141, 1)
        Me.chkPassportRequired.Name = "chkPassportRequired"
        Me.chkPassportRequired.Properties.Caption = "Required"
        Me.chkPassportRequired.Size = New System.Drawing.Size(67, 19)
        Me.chkPassportRequired.TabIndex = 4
        '
        'lblPassportNo
        '
        Me.lblPassportNo.Location = New System.Drawing.Point(10, 55)
        Me.lblPassportNo.Name = "lblPassportNo"
        Me.lblPassportNo.Size = New System.Drawing.Size(57, 13)
        Me.lblPassportNo.TabIndex = 43
        Me.lblPassportNo.Text = "Passport #:"
        '
        'txtPassportNo
        '
        Me.txtPassportNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassportNo.EditValue = ""
        Me.txtPassportNo.Location = New System.Drawing.Point(90, 52)
        Me.txtPassportNo.Name = "txtPassportNo"
        Me.txtPassportNo.Size = New System.Drawing.Size(136, 20)
        Me.txtPassportNo.TabIndex = 1
        '
        'lblType2
        '
        Me.lblType2.Location = New System.Drawing.Point(10, 29)
        Me.lblType2.Name = "lblType2"
        Me.lblType2.Size = New System.Drawing.Size(28, 13)
        Me.lblType2.TabIndex = 41
        Me.lblType2.Text = "Type:"
        '
        'ddlPassportType
        '
        Me.ddlPassportType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlPassportType.Location = New System.Drawing.Point(90, 26)
        Me.ddlPassportType.Name = "ddlPassportType"
        Me.ddlPassportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPassportType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPassportType.Properties.NullText = ""
        Me.ddlPassportType.Properties.ShowHeader = False
        Me.ddlPassportType.Size = New System.Drawing.Size(136, 20)
        Me.ddlPassportType.TabIndex = 0
        '
        'dtpPassportExpiryDate
        '
        Me.dtpPassportExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPassportExpiryDate.EditValue = Nothing
        Me.dtpPassportExpiryDate.Location = New System.Drawing.Point(90, 104)
        Me.dtpPassportExpiryDate.Name = "dtpPassportExpiryDate"
        Me.dtpPassportExpiryDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPassportExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportExpiryDate.Size = New System.Drawing.Size(136, 20)
        Me.dtpPassportExpiryDate.TabIndex = 3
        '
        'dtpPassportIssueDate
        '
        Me.dtpPassportIssueDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPassportIssueDate.EditValue = Nothing
        Me.dtpPassportIssueDate.Location = New System.Drawing.Point(90, 78)
        Me.dtpPassportIssueDate.Name = "dtpPassportIssueDate"
        Me.dtpPassportIssueDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPassportIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportIssueDate.Size = New System.Drawing.Size(136, 20)
        Me.dtpPassportIssueDate.TabIndex = 2
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Location = New System.Drawing.Point(10, 81)
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Size = New System.Drawing.Size(56, 13)
        Me.lblIssueDate.TabIndex = 37
        Me.lblIssueDate.Text = "Issue Date:"
        '
        'lblExpiryDate2
        '
        Me.lblExpiryDate2.Location = New System.Drawing.Point(10, 107)
        Me.lblExpiryDate2.Name = "lblExpiryDate2"
        Me.lblExpiryDate2.Size = New System.Drawing.Size(60, 13)
        Me.lblExpiryDate2.TabIndex = 38
        Me.lblExpiryDate2.Text = "Expiry Date:"
        '
        'tabEmploymentInfo
        '
        Me.tabEmploymentInfo.Controls.Add(Me.grpResidency)
        Me.tabEmploymentInfo.Controls.Add(Me.grpContract)
        Me.tabEmploymentInfo.Controls.Add(Me.grpAttendanceInfo)
        Me.tabEmploymentInfo.ImageOptions.SvgImage = CType(resources.GetObject("tabEmploymentInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabEmploymentInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabEmploymentInfo.Name = "tabEmploymentInfo"
        Me.tabEmploymentInfo.Size = New System.Drawing.Size(741, 523)
        Me.tabEmploymentInfo.Text = "Employement Info"
        '
        'grpResidency
        '
        Me.grpResidency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpResidency.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpResidency.AppearanceCaption.Options.UseFont = True
        Me.grpResidency.Controls.Add(Me.LabelControl3)
        Me.grpResidency.Controls.Add(Me.LabelControl2)
        Me.grpResidency.Controls.Add(Me.dtpTempSponsoredTo)
        Me.grpResidency.Controls.Add(Me.chkIsTempSponsored)
        Me.grpResidency.Controls.Add(Me.qbCompanyLicense)
        Me.grpResidency.Controls.Add(Me.lblCompanyLicense)
        Me.grpResidency.Controls.Add(Me.txtAltResidencyJobTitle)
        Me.grpResidency.Controls.Add(Me.lblJobTitleAlt)
        Me.grpResidency.Controls.Add(Me.txtResidencyJobTitle)
        Me.grpResidency.Controls.Add(Me.lblResidency2)
        Me.grpResidency.Controls.Add(Me.txtResidencyNo)
        Me.grpResidency.Controls.Add(Me.dtpResidencyEntranceDate)
        Me.grpResidency.Controls.Add(Me.lblEntranceDate)
        Me.grpResidency.Controls.Add(Me.lblJobTitle)
        Me.grpResidency.Controls.Add(Me.dtpSponsoredFrom)
        Me.grpResidency.Controls.Add(Me.lblStartDate)
        Me.grpResidency.Controls.Add(Me.dtpSponsoredTo)
        Me.grpResidency.Controls.Add(Me.chkIsSponsored)
        Me.grpResidency.Controls.Add(Me.lblLeftDate)
        Me.grpResidency.Controls.Add(Me.txtWorkPermitSalary)
        Me.grpResidency.Controls.Add(Me.lblWPSalary)
        Me.grpResidency.Location = New System.Drawing.Point(394, 5)
        Me.grpResidency.Name = "grpResidency"
        Me.grpResidency.Size = New System.Drawing.Size(342, 290)
        Me.grpResidency.TabIndex = 2
        Me.grpResidency.Text = "Residency"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Location = New System.Drawing.Point(159, 264)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl3.TabIndex = 86
        Me.LabelControl3.Text = "Till:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 264)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl2.TabIndex = 85
        Me.LabelControl2.Text = "Temp. Sponsored:"
        '
        'dtpTempSponsoredTo
        '
        Me.dtpTempSponsoredTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTempSponsoredTo.EditValue = Nothing
        Me.dtpTempSponsoredTo.Location = New System.Drawing.Point(181, 260)
        Me.dtpTempSponsoredTo.Name = "dtpTempSponsoredTo"
        Me.dtpTempSponsoredTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpTempSponsoredTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTempSponsoredTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTempSponsoredTo.Properties.ReadOnly = True
        Me.dtpTempSponsoredTo.Size = New System.Drawing.Size(153, 20)
        Me.dtpTempSponsoredTo.TabIndex = 10
        '
        'chkIsTempSponsored
        '
        Me.chkIsTempSponsored.Location = New System.Drawing.Point(130, 260)
        Me.chkIsTempSponsored.Name = "chkIsTempSponsored"
        Me.chkIsTempSponsored.Properties.Caption = ""
        Me.chkIsTempSponsored.Size = New System.Drawing.Size(18, 19)
        Me.chkIsTempSponsored.TabIndex = 9
        '
        'qbCompanyLicense
        '
        Me.qbCompanyLicense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbCompanyLicense.EditValue = -1
        Me.qbCompanyLicense.Location = New System.Drawing.Point(130, 234)
        Me.qbCompanyLicense.Name = "qbCompanyLicense"
        Me.qbCompanyLicense.QBActiveOnly = True
        Me.qbCompanyLicense.QBEnabled = False
        Me.qbCompanyLicense.QBParam1 = -1
        Me.qbCompanyLicense.QBParam2 = -1
        Me.qbCompanyLicense.QBText = ""
        Me.qbCompanyLicense.QBType = LORSAZO.Model.Common.ListType.CompanyLicense
        Me.qbCompanyLicense.QBView = QuickBrowseView.ListView
        Me.qbCompanyLicense.Size = New System.Drawing.Size(203, 20)
        Me.qbCompanyLicense.TabIndex = 8
        Me.qbCompanyLicense.TextFontSize = 8.25!
        '
        'lblCompanyLicense
        '
        Me.lblCompanyLicense.Location = New System.Drawing.Point(7, 236)
        Me.lblCompanyLicense.Name = "lblCompanyLicense"
        Me.lblCompanyLicense.Size = New System.Drawing.Size(87, 13)
        Me.lblCompanyLicense.TabIndex = 82
        Me.lblCompanyLicense.Text = "Company License:"
        '
        'txtAltResidencyJobTitle
        '
        Me.txtAltResidencyJobTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltResidencyJobTitle.EditValue = ""
        Me.txtAltResidencyJobTitle.Location = New System.Drawing.Point(130, 208)
        Me.txtAltResidencyJobTitle.Name = "txtAltResidencyJobTitle"
        Me.txtAltResidencyJobTitle.Properties.ReadOnly = True
        Me.txtAltResidencyJobTitle.Size = New System.Drawing.Size(203, 20)
        Me.txtAltResidencyJobTitle.TabIndex = 7
        '
        'lblJobTitleAlt
        '
        Me.lblJobTitleAlt.Location = New System.Drawing.Point(6, 211)
        Me.lblJobTitleAlt.Name = "lblJobTitleAlt"
        Me.lblJobTitleAlt.Size = New System.Drawing.Size(64, 13)
        Me.lblJobTitleAlt.TabIndex = 80
        Me.lblJobTitleAlt.Text = "Alt. Job Title:"
        '
        'txtResidencyJobTitle
        '
        Me.txtResidencyJobTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResidencyJobTitle.EditValue = ""
        Me.txtResidencyJobTitle.Location = New System.Drawing.Point(130, 182)
        Me.txtResidencyJobTitle.Name = "txtResidencyJobTitle"
        Me.txtResidencyJobTitle.Size = New System.Drawing.Size(203, 20)
        Me.txtResidencyJobTitle.TabIndex = 6
        '
        'lblResidency2
        '
        Me.lblResidency2.Location = New System.Drawing.Point(7, 185)
        Me.lblResidency2.Name = "lblResidency2"
        Me.lblResidency2.Size = New System.Drawing.Size(48, 13)
        Me.lblResidency2.TabIndex = 78
        Me.lblResidency2.Text = "Job Title:"
        '
        'txtResidencyNo
        '
        Me.txtResidencyNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResidencyNo.EditValue = ""
        Me.txtResidencyNo.Location = New System.Drawing.Point(130, 130)
        Me.txtResidencyNo.Name = "txtResidencyNo"
        Me.txtResidencyNo.Size = New System.Drawing.Size(203, 20)
        Me.txtResidencyNo.TabIndex = 4
        '
        'dtpResidencyEntranceDate
        '
        Me.dtpResidencyEntranceDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpResidencyEntranceDate.EditValue = Nothing
        Me.dtpResidencyEntranceDate.Location = New System.Drawing.Point(130, 52)
        Me.dtpResidencyEntranceDate.Name = "dtpResidencyEntranceDate"
        Me.dtpResidencyEntranceDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpResidencyEntranceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpResidencyEntranceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpResidencyEntranceDate.Size = New System.Drawing.Size(203, 20)
        Me.dtpResidencyEntranceDate.TabIndex = 1
        '
        'lblEntranceDate
        '
        Me.lblEntranceDate.Location = New System.Drawing.Point(7, 55)
        Me.lblEntranceDate.Name = "lblEntranceDate"
        Me.lblEntranceDate.Size = New System.Drawing.Size(37, 13)
        Me.lblEntranceDate.TabIndex = 76
        Me.lblEntranceDate.Text = "Arrival:"
        '
        'lblJobTitle
        '
        Me.lblJobTitle.Location = New System.Drawing.Point(7, 133)
        Me.lblJobTitle.Name = "lblJobTitle"
        Me.lblJobTitle.Size = New System.Drawing.Size(37, 13)
        Me.lblJobTitle.TabIndex = 77
        Me.lblJobTitle.Text = "Permit"
        '
        'dtpSponsoredFrom
        '
        Me.dtpSponsoredFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSponsoredFrom.EditValue = Nothing
        Me.dtpSponsoredFrom.Location = New System.Drawing.Point(171, 286)
        Me.dtpSponsoredFrom.Name = "dtpSponsoredFrom"
        Me.dtpSponsoredFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpSponsoredFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredFrom.Size = New System.Drawing.Size(162, 20)
        Me.dtpSponsoredFrom.TabIndex = 3
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(7, 289)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(33, 13)
        Me.lblStartDate.TabIndex = 75
        Me.lblStartDate.Text = "Sponsor."
        '
        'dtpSponsoredTo
        '
        Me.dtpSponsoredTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSponsoredTo.EditValue = Nothing
        Me.dtpSponsoredTo.Location = New System.Drawing.Point(171, 312)
        Me.dtpSponsoredTo.Name = "dtpSponsoredTo"
        Me.dtpSponsoredTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpSponsoredTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredTo.Properties.ReadOnly = True
        Me.dtpSponsoredTo.Size = New System.Drawing.Size(162, 20)
        Me.dtpSponsoredTo.TabIndex = 5
        '
        'chkIsSponsored
        '
        Me.chkIsSponsored.Location = New System.Drawing.Point(146, 312)
        Me.chkIsSponsored.Name = "chkIsSponsored"
        Me.chkIsSponsored.Properties.Caption = ""
        Me.chkIsSponsored.Size = New System.Drawing.Size(18, 19)
        Me.chkIsSponsored.TabIndex = 4
        '
        'lblLeftDate
        '
        Me.lblLeftDate.Location = New System.Drawing.Point(7, 315)
        Me.lblLeftDate.Name = "lblLeftDate"
        Me.lblLeftDate.Size = New System.Drawing.Size(134, 13)
        Me.lblLeftDate.TabIndex = 73
        Me.lblLeftDate.Text = "Owning this Sponsorship?"
        '
        'txtWorkPermitSalary
        '
        Me.txtWorkPermitSalary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWorkPermitSalary.EditValue = ""
        Me.txtWorkPermitSalary.Location = New System.Drawing.Point(130, 156)
        Me.txtWorkPermitSalary.Name = "txtWorkPermitSalary"
        Me.txtWorkPermitSalary.Properties.Mask.EditMask = "n"
        Me.txtWorkPermitSalary.Properties.Mask.IgnoreMaskBlank = False
        Me.txtWorkPermitSalary.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWorkPermitSalary.Size = New System.Drawing.Size(203, 20)
        Me.txtWorkPermitSalary.TabIndex = 5
        '
        'lblWPSalary
        '
        Me.lblWPSalary.Location = New System.Drawing.Point(7, 159)
        Me.lblWPSalary.Name = "lblWPSalary"
        Me.lblWPSalary.Size = New System.Drawing.Size(97, 13)
        Me.lblWPSalary.TabIndex = 70
        Me.lblWPSalary.Text = "Work Permit Salary:"
        '
        'EmployeeFrm
        '
        Me.ClientSize = New System.Drawing.Size(757, 587)
        Me.Name = "EmployeeFrm"

    End Sub
End Class
