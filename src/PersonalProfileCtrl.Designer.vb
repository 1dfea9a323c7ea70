<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonalProfileCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpMainInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblFileBoxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileBoxNo = New DevExpress.XtraEditors.TextEdit()
        Me.ddlTitle = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtMiddleName = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltName = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.ddlIdType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtAltIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.grpPersonalInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblFaxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.rdoGender = New DevExpress.XtraEditors.RadioGroup()
        Me.lblGender = New DevExpress.XtraEditors.LabelControl()
        Me.ddlNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDOB = New DevExpress.XtraEditors.DateEdit()
        Me.grpNote = New DevExpress.XtraEditors.GroupControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.grpPhoto = New DevExpress.XtraEditors.GroupControl()
        Me.PhotoCtl1 = New LORSAZO.PhotoCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.tabAddress = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAddress2Lines = New DevExpress.XtraTab.XtraTabPage()
        Me.txtAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltLine1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltLine2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.tabAddressDetailed = New DevExpress.XtraTab.XtraTabPage()
        Me.ddlArea = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblOffice = New DevExpress.XtraEditors.LabelControl()
        Me.txtBuilding = New DevExpress.XtraEditors.TextEdit()
        Me.lblFloor = New DevExpress.XtraEditors.LabelControl()
        Me.txtFloor = New DevExpress.XtraEditors.TextEdit()
        Me.lblBuilding = New DevExpress.XtraEditors.LabelControl()
        Me.txtStreet = New DevExpress.XtraEditors.TextEdit()
        Me.txtOffice = New DevExpress.XtraEditors.TextEdit()
        Me.lblStreet = New DevExpress.XtraEditors.LabelControl()
        Me.txtBlock = New DevExpress.XtraEditors.TextEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.lblArea = New DevExpress.XtraEditors.LabelControl()
        Me.lblBlock = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMainInfo.SuspendLayout()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiddleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPersonalInfo.SuspendLayout()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNote.SuspendLayout()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPhoto.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAddress.SuspendLayout()
        Me.tabAddress2Lines.SuspendLayout()
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAddressDetailed.SuspendLayout()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOffice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMainInfo
        '
        Me.grpMainInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMainInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMainInfo.AppearanceCaption.Options.UseFont = True
        Me.grpMainInfo.Controls.Add(Me.lblFileBoxNo)
        Me.grpMainInfo.Controls.Add(Me.txtFileBoxNo)
        Me.grpMainInfo.Controls.Add(Me.ddlTitle)
        Me.grpMainInfo.Controls.Add(Me.txtFirstName)
        Me.grpMainInfo.Controls.Add(Me.lblName)
        Me.grpMainInfo.Controls.Add(Me.lblMobileNo)
        Me.grpMainInfo.Controls.Add(Me.txtMiddleName)
        Me.grpMainInfo.Controls.Add(Me.txtAltName)
        Me.grpMainInfo.Controls.Add(Me.lblAltNo)
        Me.grpMainInfo.Controls.Add(Me.txtMobileNo)
        Me.grpMainInfo.Controls.Add(Me.txtLastName)
        Me.grpMainInfo.Controls.Add(Me.lblAltName)
        Me.grpMainInfo.Controls.Add(Me.txtAltMobileNo)
        Me.grpMainInfo.Controls.Add(Me.txtIdNumber)
        Me.grpMainInfo.Controls.Add(Me.ddlIdType)
        Me.grpMainInfo.Controls.Add(Me.txtAltIdNumber)
        Me.grpMainInfo.Controls.Add(Me.lblAltIdNo)
        Me.grpMainInfo.Controls.Add(Me.lblIdNo)
        Me.grpMainInfo.Location = New System.Drawing.Point(3, 3)
        Me.grpMainInfo.Name = "grpMainInfo"
        Me.grpMainInfo.Size = New System.Drawing.Size(529, 152)
        Me.grpMainInfo.TabIndex = 0
        Me.grpMainInfo.Text = "Main Information"
        '
        'lblFileBoxNo
        '
        Me.lblFileBoxNo.Location = New System.Drawing.Point(10, 128)
        Me.lblFileBoxNo.Name = "lblFileBoxNo"
        Me.lblFileBoxNo.Size = New System.Drawing.Size(52, 13)
        Me.lblFileBoxNo.TabIndex = 26
        Me.lblFileBoxNo.Text = "File Box #:"
        '
        'txtFileBoxNo
        '
        Me.txtFileBoxNo.Location = New System.Drawing.Point(73, 125)
        Me.txtFileBoxNo.Name = "txtFileBoxNo"
        Me.txtFileBoxNo.Size = New System.Drawing.Size(234, 20)
        Me.txtFileBoxNo.TabIndex = 8
        '
        'ddlTitle
        '
        Me.ddlTitle.Location = New System.Drawing.Point(73, 23)
        Me.ddlTitle.Name = "ddlTitle"
        Me.ddlTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTitle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlTitle.Properties.NullText = ""
        Me.ddlTitle.Properties.ShowHeader = False
        Me.ddlTitle.Size = New System.Drawing.Size(74, 20)
        Me.ddlTitle.TabIndex = 1
        '
        'txtFirstName
        '
        Me.txtFirstName.EditValue = ""
        Me.txtFirstName.Location = New System.Drawing.Point(153, 23)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.NullValuePrompt = "First"
        Me.txtFirstName.Size = New System.Drawing.Size(134, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 26)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        '
        'lblMobileNo
        '
        Me.lblMobileNo.Location = New System.Drawing.Point(10, 102)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(45, 13)
        Me.lblMobileNo.TabIndex = 20
        Me.lblMobileNo.Text = "Mobile #:"
        '
        'txtMiddleName
        '
        Me.txtMiddleName.EditValue = ""
        Me.txtMiddleName.Location = New System.Drawing.Point(293, 23)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Properties.NullValuePrompt = "Middle"
        Me.txtMiddleName.Size = New System.Drawing.Size(109, 20)
        Me.txtMiddleName.TabIndex = 2
        '
        'txtAltName
        '
        Me.txtAltName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltName.Location = New System.Drawing.Point(153, 47)
        Me.txtAltName.Name = "txtAltName"
        Me.txtAltName.Size = New System.Drawing.Size(371, 20)
        Me.txtAltName.TabIndex = 4
        '
        'lblAltNo
        '
        Me.lblAltNo.Location = New System.Drawing.Point(324, 102)
        Me.lblAltNo.Name = "lblAltNo"
        Me.lblAltNo.Size = New System.Drawing.Size(61, 13)
        Me.lblAltNo.TabIndex = 22
        Me.lblAltNo.Text = "Alt Mobile #:"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Location = New System.Drawing.Point(73, 99)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(234, 20)
        Me.txtMobileNo.TabIndex = 7
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLastName.EditValue = ""
        Me.txtLastName.Location = New System.Drawing.Point(406, 23)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.NullValuePrompt = "Last"
        Me.txtLastName.Size = New System.Drawing.Size(118, 20)
        Me.txtLastName.TabIndex = 3
        '
        'lblAltName
        '
        Me.lblAltName.Location = New System.Drawing.Point(10, 50)
        Me.lblAltName.Name = "lblAltName"
        Me.lblAltName.Size = New System.Drawing.Size(51, 13)
        Me.lblAltName.TabIndex = 14
        Me.lblAltName.Text = "Alt. Name:"
        '
        'txtAltMobileNo
        '
        Me.txtAltMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltMobileNo.Location = New System.Drawing.Point(406, 99)
        Me.txtAltMobileNo.Name = "txtAltMobileNo"
        Me.txtAltMobileNo.Size = New System.Drawing.Size(118, 20)
        Me.txtAltMobileNo.TabIndex = 10
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(153, 73)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(154, 20)
        Me.txtIdNumber.TabIndex = 6
        '
        'ddlIdType
        '
        Me.ddlIdType.Location = New System.Drawing.Point(73, 73)
        Me.ddlIdType.Name = "ddlIdType"
        Me.ddlIdType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIdType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlIdType.Properties.NullText = ""
        Me.ddlIdType.Properties.ShowHeader = False
        Me.ddlIdType.Size = New System.Drawing.Size(74, 20)
        Me.ddlIdType.TabIndex = 5
        '
        'txtAltIdNumber
        '
        Me.txtAltIdNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltIdNumber.Location = New System.Drawing.Point(406, 73)
        Me.txtAltIdNumber.Name = "txtAltIdNumber"
        Me.txtAltIdNumber.Size = New System.Drawing.Size(118, 20)
        Me.txtAltIdNumber.TabIndex = 9
        '
        'lblAltIdNo
        '
        Me.lblAltIdNo.Location = New System.Drawing.Point(324, 75)
        Me.lblAltIdNo.Name = "lblAltIdNo"
        Me.lblAltIdNo.Size = New System.Drawing.Size(45, 13)
        Me.lblAltIdNo.TabIndex = 18
        Me.lblAltIdNo.Text = "Alt. Id #:"
        '
        'lblIdNo
        '
        Me.lblIdNo.Location = New System.Drawing.Point(10, 76)
        Me.lblIdNo.Name = "lblIdNo"
        Me.lblIdNo.Size = New System.Drawing.Size(25, 13)
        Me.lblIdNo.TabIndex = 15
        Me.lblIdNo.Text = "Id #:"
        '
        'lblCompany
        '
        Me.lblCompany.Location = New System.Drawing.Point(319, 53)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(49, 13)
        Me.lblCompany.TabIndex = 24
        Me.lblCompany.Text = "Company:"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(376, 49)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(130, 20)
        Me.txtCompanyName.TabIndex = 4
        '
        'grpPersonalInfo
        '
        Me.grpPersonalInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPersonalInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPersonalInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPersonalInfo.Controls.Add(Me.lblFaxNo)
        Me.grpPersonalInfo.Controls.Add(Me.txtFaxNo)
        Me.grpPersonalInfo.Controls.Add(Me.txtEmail)
        Me.grpPersonalInfo.Controls.Add(Me.lblCompany)
        Me.grpPersonalInfo.Controls.Add(Me.rdoGender)
        Me.grpPersonalInfo.Controls.Add(Me.txtCompanyName)
        Me.grpPersonalInfo.Controls.Add(Me.lblGender)
        Me.grpPersonalInfo.Controls.Add(Me.ddlNationality)
        Me.grpPersonalInfo.Controls.Add(Me.lblDOB)
        Me.grpPersonalInfo.Controls.Add(Me.lblEmail)
        Me.grpPersonalInfo.Controls.Add(Me.lblNationality)
        Me.grpPersonalInfo.Controls.Add(Me.dtpDOB)
        Me.grpPersonalInfo.Location = New System.Drawing.Point(3, 161)
        Me.grpPersonalInfo.Name = "grpPersonalInfo"
        Me.grpPersonalInfo.Size = New System.Drawing.Size(529, 104)
        Me.grpPersonalInfo.TabIndex = 1
        Me.grpPersonalInfo.Text = "Personal Info."
        '
        'lblFaxNo
        '
        Me.lblFaxNo.Location = New System.Drawing.Point(319, 79)
        Me.lblFaxNo.Name = "lblFaxNo"
        Me.lblFaxNo.Size = New System.Drawing.Size(33, 13)
        Me.lblFaxNo.TabIndex = 64
        Me.lblFaxNo.Text = "Fax #:"
        '
        'txtFaxNo
        '
        Me.txtFaxNo.Location = New System.Drawing.Point(375, 75)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(131, 20)
        Me.txtFaxNo.TabIndex = 5
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(376, 23)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(130, 20)
        Me.txtEmail.TabIndex = 3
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
        'ddlNationality
        '
        Me.ddlNationality.Location = New System.Drawing.Point(97, 75)
        Me.ddlNationality.Name = "ddlNationality"
        Me.ddlNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlNationality.Properties.NullText = ""
        Me.ddlNationality.Properties.ShowHeader = False
        Me.ddlNationality.Size = New System.Drawing.Size(210, 20)
        Me.ddlNationality.TabIndex = 2
        '
        'lblDOB
        '
        Me.lblDOB.Location = New System.Drawing.Point(10, 52)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(25, 13)
        Me.lblDOB.TabIndex = 24
        Me.lblDOB.Text = "DOB:"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(319, 27)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail.TabIndex = 29
        Me.lblEmail.Text = "Email:"
        '
        'lblNationality
        '
        Me.lblNationality.Location = New System.Drawing.Point(10, 78)
        Me.lblNationality.Name = "lblNationality"
        Me.lblNationality.Size = New System.Drawing.Size(55, 13)
        Me.lblNationality.TabIndex = 27
        Me.lblNationality.Text = "Nationality:"
        '
        'dtpDOB
        '
        Me.dtpDOB.EditValue = Nothing
        Me.dtpDOB.Location = New System.Drawing.Point(97, 49)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Size = New System.Drawing.Size(210, 20)
        Me.dtpDOB.TabIndex = 1
        '
        'grpNote
        '
        Me.grpNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpNote.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpNote.AppearanceCaption.Options.UseFont = True
        Me.grpNote.Controls.Add(Me.txtNote)
        Me.grpNote.Location = New System.Drawing.Point(538, 161)
        Me.grpNote.Name = "grpNote"
        Me.grpNote.Size = New System.Drawing.Size(163, 104)
        Me.grpNote.TabIndex = 3
        Me.grpNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(2, 20)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(159, 82)
        Me.txtNote.TabIndex = 0
        '
        'grpPhoto
        '
        Me.grpPhoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPhoto.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPhoto.AppearanceCaption.Options.UseFont = True
        Me.grpPhoto.Controls.Add(Me.PhotoCtl1)
        Me.grpPhoto.Location = New System.Drawing.Point(536, 3)
        Me.grpPhoto.Name = "grpPhoto"
        Me.grpPhoto.Size = New System.Drawing.Size(167, 152)
        Me.grpPhoto.TabIndex = 4
        Me.grpPhoto.Text = "Photo"
        '
        'PhotoCtl1
        '
        Me.PhotoCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PhotoCtl1.EnablePreview = True
        Me.PhotoCtl1.Image = Nothing
        Me.PhotoCtl1.Location = New System.Drawing.Point(2, 20)
        Me.PhotoCtl1.Name = "PhotoCtl1"
        Me.PhotoCtl1.Photo = New Byte(-1) {}
        Me.PhotoCtl1.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoCtl1.Size = New System.Drawing.Size(163, 130)
        Me.PhotoCtl1.TabIndex = 0
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'tabAddress
        '
        Me.tabAddress.Location = New System.Drawing.Point(1, 269)
        Me.tabAddress.Name = "tabAddress"
        Me.tabAddress.SelectedTabPage = Me.tabAddress2Lines
        Me.tabAddress.Size = New System.Drawing.Size(700, 103)
        Me.tabAddress.TabIndex = 32
        Me.tabAddress.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabAddress2Lines, Me.tabAddressDetailed})
        '
        'tabAddress2Lines
        '
        Me.tabAddress2Lines.Controls.Add(Me.txtAddressLine1)
        Me.tabAddress2Lines.Controls.Add(Me.lblLine2)
        Me.tabAddress2Lines.Controls.Add(Me.lblAltLine1)
        Me.tabAddress2Lines.Controls.Add(Me.txtAddressLine2)
        Me.tabAddress2Lines.Controls.Add(Me.txtAltAddressLine2)
        Me.tabAddress2Lines.Controls.Add(Me.lblLine1)
        Me.tabAddress2Lines.Controls.Add(Me.lblAltLine2)
        Me.tabAddress2Lines.Controls.Add(Me.txtAltAddressLine1)
        Me.tabAddress2Lines.Name = "tabAddress2Lines"
        Me.tabAddress2Lines.Size = New System.Drawing.Size(694, 75)
        Me.tabAddress2Lines.Text = "Address (2 Lines)"
        '
        'txtAddressLine1
        '
        Me.txtAddressLine1.Location = New System.Drawing.Point(64, 12)
        Me.txtAddressLine1.Name = "txtAddressLine1"
        Me.txtAddressLine1.Size = New System.Drawing.Size(264, 20)
        Me.txtAddressLine1.TabIndex = 1
        '
        'lblLine2
        '
        Me.lblLine2.Location = New System.Drawing.Point(6, 41)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(32, 13)
        Me.lblLine2.TabIndex = 35
        Me.lblLine2.Text = "Line 2:"
        '
        'lblAltLine1
        '
        Me.lblAltLine1.Location = New System.Drawing.Point(362, 15)
        Me.lblAltLine1.Name = "lblAltLine1"
        Me.lblAltLine1.Size = New System.Drawing.Size(52, 13)
        Me.lblAltLine1.TabIndex = 38
        Me.lblAltLine1.Text = "Alt. Line 1:"
        '
        'txtAddressLine2
        '
        Me.txtAddressLine2.Location = New System.Drawing.Point(64, 38)
        Me.txtAddressLine2.Name = "txtAddressLine2"
        Me.txtAddressLine2.Size = New System.Drawing.Size(264, 20)
        Me.txtAddressLine2.TabIndex = 2
        '
        'txtAltAddressLine2
        '
        Me.txtAltAddressLine2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltAddressLine2.Location = New System.Drawing.Point(434, 38)
        Me.txtAltAddressLine2.Name = "txtAltAddressLine2"
        Me.txtAltAddressLine2.Size = New System.Drawing.Size(255, 20)
        Me.txtAltAddressLine2.TabIndex = 37
        '
        'lblLine1
        '
        Me.lblLine1.Location = New System.Drawing.Point(6, 15)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(32, 13)
        Me.lblLine1.TabIndex = 33
        Me.lblLine1.Text = "Line 1:"
        '
        'lblAltLine2
        '
        Me.lblAltLine2.Location = New System.Drawing.Point(362, 41)
        Me.lblAltLine2.Name = "lblAltLine2"
        Me.lblAltLine2.Size = New System.Drawing.Size(52, 13)
        Me.lblAltLine2.TabIndex = 39
        Me.lblAltLine2.Text = "Alt. Line 2:"
        '
        'txtAltAddressLine1
        '
        Me.txtAltAddressLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltAddressLine1.Location = New System.Drawing.Point(434, 12)
        Me.txtAltAddressLine1.Name = "txtAltAddressLine1"
        Me.txtAltAddressLine1.Size = New System.Drawing.Size(255, 20)
        Me.txtAltAddressLine1.TabIndex = 36
        '
        'tabAddressDetailed
        '
        Me.tabAddressDetailed.Controls.Add(Me.ddlArea)
        Me.tabAddressDetailed.Controls.Add(Me.ddlCountry)
        Me.tabAddressDetailed.Controls.Add(Me.lblOffice)
        Me.tabAddressDetailed.Controls.Add(Me.txtBuilding)
        Me.tabAddressDetailed.Controls.Add(Me.lblFloor)
        Me.tabAddressDetailed.Controls.Add(Me.txtFloor)
        Me.tabAddressDetailed.Controls.Add(Me.lblBuilding)
        Me.tabAddressDetailed.Controls.Add(Me.txtStreet)
        Me.tabAddressDetailed.Controls.Add(Me.txtOffice)
        Me.tabAddressDetailed.Controls.Add(Me.lblStreet)
        Me.tabAddressDetailed.Controls.Add(Me.txtBlock)
        Me.tabAddressDetailed.Controls.Add(Me.lblCountry)
        Me.tabAddressDetailed.Controls.Add(Me.lblArea)
        Me.tabAddressDetailed.Controls.Add(Me.lblBlock)
        Me.tabAddressDetailed.Name = "tabAddressDetailed"
        Me.tabAddressDetailed.Size = New System.Drawing.Size(694, 75)
        Me.tabAddressDetailed.Text = "Address (Detailed)"
        '
        'ddlArea
        '
        Me.ddlArea.Location = New System.Drawing.Point(237, 11)
        Me.ddlArea.Name = "ddlArea"
        Me.ddlArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlArea.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlArea.Properties.NullText = ""
        Me.ddlArea.Properties.ShowHeader = False
        Me.ddlArea.Size = New System.Drawing.Size(102, 20)
        Me.ddlArea.TabIndex = 1
        '
        'ddlCountry
        '
        Me.ddlCountry.Location = New System.Drawing.Point(65, 10)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCountry.Properties.NullText = ""
        Me.ddlCountry.Properties.ShowHeader = False
        Me.ddlCountry.Size = New System.Drawing.Size(102, 20)
        Me.ddlCountry.TabIndex = 0
        '
        'lblOffice
        '
        Me.lblOffice.Location = New System.Drawing.Point(533, 40)
        Me.lblOffice.Name = "lblOffice"
        Me.lblOffice.Size = New System.Drawing.Size(33, 13)
        Me.lblOffice.TabIndex = 53
        Me.lblOffice.Text = "Office:"
        '
        'txtBuilding
        '
        Me.txtBuilding.Location = New System.Drawing.Point(409, 36)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(102, 20)
        Me.txtBuilding.TabIndex = 4
        '
        'lblFloor
        '
        Me.lblFloor.Location = New System.Drawing.Point(533, 14)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(28, 13)
        Me.lblFloor.TabIndex = 52
        Me.lblFloor.Text = "Floor:"
        '
        'txtFloor
        '
        Me.txtFloor.Location = New System.Drawing.Point(581, 10)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(102, 20)
        Me.txtFloor.TabIndex = 5
        '
        'lblBuilding
        '
        Me.lblBuilding.Location = New System.Drawing.Point(349, 40)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(40, 13)
        Me.lblBuilding.TabIndex = 51
        Me.lblBuilding.Text = "Building:"
        '
        'txtStreet
        '
        Me.txtStreet.Location = New System.Drawing.Point(409, 10)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(102, 20)
        Me.txtStreet.TabIndex = 3
        '
        'txtOffice
        '
        Me.txtOffice.Location = New System.Drawing.Point(581, 36)
        Me.txtOffice.Name = "txtOffice"
        Me.txtOffice.Size = New System.Drawing.Size(102, 20)
        Me.txtOffice.TabIndex = 6
        '
        'lblStreet
        '
        Me.lblStreet.Location = New System.Drawing.Point(349, 14)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(34, 13)
        Me.lblStreet.TabIndex = 50
        Me.lblStreet.Text = "Street:"
        '
        'txtBlock
        '
        Me.txtBlock.Location = New System.Drawing.Point(237, 36)
        Me.txtBlock.Name = "txtBlock"
        Me.txtBlock.Size = New System.Drawing.Size(102, 20)
        Me.txtBlock.TabIndex = 2
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(7, 14)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 31
        Me.lblCountry.Text = "Country:"
        '
        'lblArea
        '
        Me.lblArea.Location = New System.Drawing.Point(182, 14)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(27, 13)
        Me.lblArea.TabIndex = 48
        Me.lblArea.Text = "Area:"
        '
        'lblBlock
        '
        Me.lblBlock.Location = New System.Drawing.Point(182, 40)
        Me.lblBlock.Name = "lblBlock"
        Me.lblBlock.Size = New System.Drawing.Size(28, 13)
        Me.lblBlock.TabIndex = 49
        Me.lblBlock.Text = "Block:"
        '
        'PersonalProfileCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabAddress)
        Me.Controls.Add(Me.grpPhoto)
        Me.Controls.Add(Me.grpNote)
        Me.Controls.Add(Me.grpPersonalInfo)
        Me.Controls.Add(Me.grpMainInfo)
        Me.Name = "PersonalProfileCtrl"
        Me.Size = New System.Drawing.Size(706, 375)
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMainInfo.ResumeLayout(False)
        Me.grpMainInfo.PerformLayout()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiddleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPersonalInfo.ResumeLayout(False)
        Me.grpPersonalInfo.PerformLayout()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNote.ResumeLayout(False)
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPhoto.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAddress.ResumeLayout(False)
        Me.tabAddress2Lines.ResumeLayout(False)
        Me.tabAddress2Lines.PerformLayout()
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAddressDetailed.ResumeLayout(False)
        Me.tabAddressDetailed.PerformLayout()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOffice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoGender As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMiddleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlIdType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpDOB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDOB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGender As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNationality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlNationality As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grpMainInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpPersonalInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpNote As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpPhoto As DevExpress.XtraEditors.GroupControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlTitle As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblFaxNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFaxNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFileBoxNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFileBoxNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoCtl1 As LORSAZO.PhotoCtl
    Friend WithEvents tabAddress As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabAddress2Lines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLine2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAltLine1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddressLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltAddressLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLine1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAltLine2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabAddressDetailed As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ddlArea As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddlCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblOffice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBuilding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFloor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBuilding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStreet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOffice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStreet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBlock As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBlock As DevExpress.XtraEditors.LabelControl

End Class
