<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CorporateProfileCtrl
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
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit()
        Me.lblContactName = New DevExpress.XtraEditors.LabelControl()
        Me.lblWebsite = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactEmail = New DevExpress.XtraEditors.TextEdit()
        Me.ddlCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.grpMainInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblAtlBusiness = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltLOB = New DevExpress.XtraEditors.TextEdit()
        Me.lblBusiness = New DevExpress.XtraEditors.LabelControl()
        Me.txtLOB = New DevExpress.XtraEditors.TextEdit()
        Me.lblFileBoxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileBoxNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorporateName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltName = New DevExpress.XtraEditors.TextEdit()
        Me.lblIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltPhoneNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPhoneNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.grpContactInfo = New DevExpress.XtraEditors.GroupControl()
        Me.txtContactExtension = New DevExpress.XtraEditors.TextEdit()
        Me.ddlTitle = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtContactFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblContactPhoneNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactJobTitle = New DevExpress.XtraEditors.TextEdit()
        Me.lblJobTitle = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblFaxNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxNo = New DevExpress.XtraEditors.TextEdit()
        Me.grpNote = New DevExpress.XtraEditors.GroupControl()
        Me.grpLogo = New DevExpress.XtraEditors.GroupControl()
        Me.PhotoCtl1 = New LORSAZO.PhotoCtl()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.lblEmail2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.grpCompanyInfo = New DevExpress.XtraEditors.GroupControl()
        Me.txtBlock = New DevExpress.XtraEditors.TextEdit()
        Me.txtStreet = New DevExpress.XtraEditors.TextEdit()
        Me.txtBuilding = New DevExpress.XtraEditors.TextEdit()
        Me.txtFloor = New DevExpress.XtraEditors.TextEdit()
        Me.txtOffice = New DevExpress.XtraEditors.TextEdit()
        Me.lblArea = New DevExpress.XtraEditors.LabelControl()
        Me.lblBlock = New DevExpress.XtraEditors.LabelControl()
        Me.lblStreet = New DevExpress.XtraEditors.LabelControl()
        Me.lblBuilding = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblLine1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltLine2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltLine1 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlArea = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblOffice = New DevExpress.XtraEditors.LabelControl()
        Me.lblFloor = New DevExpress.XtraEditors.LabelControl()
        Me.tabAddress = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAddress2Lines = New DevExpress.XtraTab.XtraTabPage()
        Me.tabAddressDetailed = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMainInfo.SuspendLayout()
        CType(Me.txtAltLOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorporateName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltPhoneNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpContactInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContactInfo.SuspendLayout()
        CType(Me.txtContactExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPhoneNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactJobTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNote.SuspendLayout()
        CType(Me.grpLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLogo.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCompanyInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCompanyInfo.SuspendLayout()
        CType(Me.txtBlock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOffice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAddress.SuspendLayout()
        Me.tabAddress2Lines.SuspendLayout()
        Me.tabAddressDetailed.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(75, 50)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(130, 20)
        Me.txtWebsite.TabIndex = 7
        '
        'lblContactName
        '
        Me.lblContactName.Location = New System.Drawing.Point(10, 26)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(31, 13)
        Me.lblContactName.TabIndex = 40
        Me.lblContactName.Text = "Name:"
        '
        'lblWebsite
        '
        Me.lblWebsite.Location = New System.Drawing.Point(6, 53)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(43, 13)
        Me.lblWebsite.TabIndex = 60
        Me.lblWebsite.Text = "Website:"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(68, 101)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(264, 20)
        Me.txtContactEmail.TabIndex = 5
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
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(2, 20)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(135, 109)
        Me.txtNote.TabIndex = 0
        '
        'grpMainInfo
        '
        Me.grpMainInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMainInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMainInfo.AppearanceCaption.Options.UseFont = True
        Me.grpMainInfo.Controls.Add(Me.lblAtlBusiness)
        Me.grpMainInfo.Controls.Add(Me.txtAltLOB)
        Me.grpMainInfo.Controls.Add(Me.lblBusiness)
        Me.grpMainInfo.Controls.Add(Me.txtLOB)
        Me.grpMainInfo.Controls.Add(Me.lblFileBoxNo)
        Me.grpMainInfo.Controls.Add(Me.txtFileBoxNo)
        Me.grpMainInfo.Controls.Add(Me.txtCorporateName)
        Me.grpMainInfo.Controls.Add(Me.lblName)
        Me.grpMainInfo.Controls.Add(Me.lblAltName)
        Me.grpMainInfo.Controls.Add(Me.txtAltName)
        Me.grpMainInfo.Controls.Add(Me.lblIdNo)
        Me.grpMainInfo.Controls.Add(Me.lblAltPhoneNo)
        Me.grpMainInfo.Controls.Add(Me.lblPhoneNo)
        Me.grpMainInfo.Controls.Add(Me.txtIdNumber)
        Me.grpMainInfo.Controls.Add(Me.txtAltPhoneNo)
        Me.grpMainInfo.Controls.Add(Me.txtPhoneNo)
        Me.grpMainInfo.Location = New System.Drawing.Point(3, 3)
        Me.grpMainInfo.Name = "grpMainInfo"
        Me.grpMainInfo.Size = New System.Drawing.Size(529, 127)
        Me.grpMainInfo.TabIndex = 0
        Me.grpMainInfo.Text = "Main Information"
        '
        'lblAtlBusiness
        '
        Me.lblAtlBusiness.Location = New System.Drawing.Point(265, 104)
        Me.lblAtlBusiness.Name = "lblAtlBusiness"
        Me.lblAtlBusiness.Size = New System.Drawing.Size(61, 13)
        Me.lblAtlBusiness.TabIndex = 28
        Me.lblAtlBusiness.Text = "Alt Business:"
        '
        'txtAltLOB
        '
        Me.txtAltLOB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltLOB.Location = New System.Drawing.Point(341, 101)
        Me.txtAltLOB.Name = "txtAltLOB"
        Me.txtAltLOB.Size = New System.Drawing.Size(183, 20)
        Me.txtAltLOB.TabIndex = 7
        '
        'lblBusiness
        '
        Me.lblBusiness.Location = New System.Drawing.Point(10, 104)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(45, 13)
        Me.lblBusiness.TabIndex = 27
        Me.lblBusiness.Text = "Business:"
        '
        'txtLOB
        '
        Me.txtLOB.Location = New System.Drawing.Point(68, 101)
        Me.txtLOB.Name = "txtLOB"
        Me.txtLOB.Size = New System.Drawing.Size(183, 20)
        Me.txtLOB.TabIndex = 3
        '
        'lblFileBoxNo
        '
        Me.lblFileBoxNo.Location = New System.Drawing.Point(265, 78)
        Me.lblFileBoxNo.Name = "lblFileBoxNo"
        Me.lblFileBoxNo.Size = New System.Drawing.Size(52, 13)
        Me.lblFileBoxNo.TabIndex = 24
        Me.lblFileBoxNo.Text = "File Box #:"
        '
        'txtFileBoxNo
        '
        Me.txtFileBoxNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileBoxNo.Location = New System.Drawing.Point(341, 75)
        Me.txtFileBoxNo.Name = "txtFileBoxNo"
        Me.txtFileBoxNo.Size = New System.Drawing.Size(183, 20)
        Me.txtFileBoxNo.TabIndex = 6
        '
        'txtCorporateName
        '
        Me.txtCorporateName.EditValue = ""
        Me.txtCorporateName.Location = New System.Drawing.Point(68, 23)
        Me.txtCorporateName.Name = "txtCorporateName"
        Me.txtCorporateName.Size = New System.Drawing.Size(183, 20)
        Me.txtCorporateName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 26)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        '
        'lblAltName
        '
        Me.lblAltName.Location = New System.Drawing.Point(265, 26)
        Me.lblAltName.Name = "lblAltName"
        Me.lblAltName.Size = New System.Drawing.Size(51, 13)
        Me.lblAltName.TabIndex = 14
        Me.lblAltName.Text = "Alt. Name:"
        '
        'txtAltName
        '
        Me.txtAltName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltName.Location = New System.Drawing.Point(341, 23)
        Me.txtAltName.Name = "txtAltName"
        Me.txtAltName.Size = New System.Drawing.Size(183, 20)
        Me.txtAltName.TabIndex = 4
        '
        'lblIdNo
        '
        Me.lblIdNo.Location = New System.Drawing.Point(10, 78)
        Me.lblIdNo.Name = "lblIdNo"
        Me.lblIdNo.Size = New System.Drawing.Size(25, 13)
        Me.lblIdNo.TabIndex = 15
        Me.lblIdNo.Text = "Id #:"
        '
        'lblAltPhoneNo
        '
        Me.lblAltPhoneNo.Location = New System.Drawing.Point(265, 52)
        Me.lblAltPhoneNo.Name = "lblAltPhoneNo"
        Me.lblAltPhoneNo.Size = New System.Drawing.Size(61, 13)
        Me.lblAltPhoneNo.TabIndex = 22
        Me.lblAltPhoneNo.Text = "Alt Phone #:"
        '
        'lblPhoneNo
        '
        Me.lblPhoneNo.Location = New System.Drawing.Point(10, 52)
        Me.lblPhoneNo.Name = "lblPhoneNo"
        Me.lblPhoneNo.Size = New System.Drawing.Size(45, 13)
        Me.lblPhoneNo.TabIndex = 20
        Me.lblPhoneNo.Text = "Phone #:"
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(68, 75)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(183, 20)
        Me.txtIdNumber.TabIndex = 2
        '
        'txtAltPhoneNo
        '
        Me.txtAltPhoneNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltPhoneNo.Location = New System.Drawing.Point(341, 49)
        Me.txtAltPhoneNo.Name = "txtAltPhoneNo"
        Me.txtAltPhoneNo.Size = New System.Drawing.Size(183, 20)
        Me.txtAltPhoneNo.TabIndex = 5
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.Location = New System.Drawing.Point(68, 49)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(183, 20)
        Me.txtPhoneNo.TabIndex = 1
        '
        'grpContactInfo
        '
        Me.grpContactInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContactInfo.AppearanceCaption.Options.UseFont = True
        Me.grpContactInfo.Controls.Add(Me.txtContactExtension)
        Me.grpContactInfo.Controls.Add(Me.ddlTitle)
        Me.grpContactInfo.Controls.Add(Me.txtContactFirstName)
        Me.grpContactInfo.Controls.Add(Me.txtContactLastName)
        Me.grpContactInfo.Controls.Add(Me.txtContactPhoneNo)
        Me.grpContactInfo.Controls.Add(Me.lblContactPhoneNo)
        Me.grpContactInfo.Controls.Add(Me.txtContactJobTitle)
        Me.grpContactInfo.Controls.Add(Me.lblJobTitle)
        Me.grpContactInfo.Controls.Add(Me.txtContactMobileNo)
        Me.grpContactInfo.Controls.Add(Me.txtContactEmail)
        Me.grpContactInfo.Controls.Add(Me.lblMobileNo)
        Me.grpContactInfo.Controls.Add(Me.lblContactName)
        Me.grpContactInfo.Controls.Add(Me.lblEmail)
        Me.grpContactInfo.Location = New System.Drawing.Point(3, 134)
        Me.grpContactInfo.Name = "grpContactInfo"
        Me.grpContactInfo.Size = New System.Drawing.Size(338, 131)
        Me.grpContactInfo.TabIndex = 1
        Me.grpContactInfo.Text = "Contact Info."
        '
        'txtContactExtension
        '
        Me.txtContactExtension.EditValue = ""
        Me.txtContactExtension.Location = New System.Drawing.Point(300, 76)
        Me.txtContactExtension.Name = "txtContactExtension"
        Me.txtContactExtension.Size = New System.Drawing.Size(32, 20)
        Me.txtContactExtension.TabIndex = 78
        '
        'ddlTitle
        '
        Me.ddlTitle.Location = New System.Drawing.Point(68, 23)
        Me.ddlTitle.Name = "ddlTitle"
        Me.ddlTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTitle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlTitle.Properties.NullText = ""
        Me.ddlTitle.Properties.ShowHeader = False
        Me.ddlTitle.Size = New System.Drawing.Size(65, 20)
        Me.ddlTitle.TabIndex = 0
        '
        'txtContactFirstName
        '
        Me.txtContactFirstName.EditValue = ""
        Me.txtContactFirstName.Location = New System.Drawing.Point(138, 23)
        Me.txtContactFirstName.Name = "txtContactFirstName"
        Me.txtContactFirstName.Properties.NullValuePrompt = "First"
        Me.txtContactFirstName.Size = New System.Drawing.Size(94, 20)
        Me.txtContactFirstName.TabIndex = 1
        '
        'txtContactLastName
        '
        Me.txtContactLastName.EditValue = ""
        Me.txtContactLastName.Location = New System.Drawing.Point(238, 23)
        Me.txtContactLastName.Name = "txtContactLastName"
        Me.txtContactLastName.Properties.NullValuePrompt = "Last"
        Me.txtContactLastName.Size = New System.Drawing.Size(94, 20)
        Me.txtContactLastName.TabIndex = 2
        '
        'txtContactPhoneNo
        '
        Me.txtContactPhoneNo.EditValue = ""
        Me.txtContactPhoneNo.Location = New System.Drawing.Point(219, 76)
        Me.txtContactPhoneNo.Name = "txtContactPhoneNo"
        Me.txtContactPhoneNo.Size = New System.Drawing.Size(75, 20)
        Me.txtContactPhoneNo.TabIndex = 6
        '
        'lblContactPhoneNo
        '
        Me.lblContactPhoneNo.Location = New System.Drawing.Point(168, 79)
        Me.lblContactPhoneNo.Name = "lblContactPhoneNo"
        Me.lblContactPhoneNo.Size = New System.Drawing.Size(45, 13)
        Me.lblContactPhoneNo.TabIndex = 77
        Me.lblContactPhoneNo.Text = "Phone #:"
        '
        'txtContactJobTitle
        '
        Me.txtContactJobTitle.Location = New System.Drawing.Point(68, 49)
        Me.txtContactJobTitle.Name = "txtContactJobTitle"
        Me.txtContactJobTitle.Size = New System.Drawing.Size(264, 20)
        Me.txtContactJobTitle.TabIndex = 3
        '
        'lblJobTitle
        '
        Me.lblJobTitle.Location = New System.Drawing.Point(10, 52)
        Me.lblJobTitle.Name = "lblJobTitle"
        Me.lblJobTitle.Size = New System.Drawing.Size(44, 13)
        Me.lblJobTitle.TabIndex = 75
        Me.lblJobTitle.Text = "Job Title:"
        '
        'txtContactMobileNo
        '
        Me.txtContactMobileNo.Location = New System.Drawing.Point(68, 75)
        Me.txtContactMobileNo.Name = "txtContactMobileNo"
        Me.txtContactMobileNo.Size = New System.Drawing.Size(94, 20)
        Me.txtContactMobileNo.TabIndex = 4
        '
        'lblMobileNo
        '
        Me.lblMobileNo.Location = New System.Drawing.Point(10, 78)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(45, 13)
        Me.lblMobileNo.TabIndex = 73
        Me.lblMobileNo.Text = "Mobile #:"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(10, 104)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail.TabIndex = 29
        Me.lblEmail.Text = "Email:"
        '
        'lblFaxNo
        '
        Me.lblFaxNo.Location = New System.Drawing.Point(6, 76)
        Me.lblFaxNo.Name = "lblFaxNo"
        Me.lblFaxNo.Size = New System.Drawing.Size(33, 13)
        Me.lblFaxNo.TabIndex = 62
        Me.lblFaxNo.Text = "Fax #:"
        '
        'txtFaxNo
        '
        Me.txtFaxNo.Location = New System.Drawing.Point(75, 76)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(130, 20)
        Me.txtFaxNo.TabIndex = 8
        '
        'grpNote
        '
        Me.grpNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpNote.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpNote.AppearanceCaption.Options.UseFont = True
        Me.grpNote.Controls.Add(Me.txtNote)
        Me.grpNote.Location = New System.Drawing.Point(564, 134)
        Me.grpNote.Name = "grpNote"
        Me.grpNote.Size = New System.Drawing.Size(139, 131)
        Me.grpNote.TabIndex = 3
        Me.grpNote.Text = "Note"
        '
        'grpLogo
        '
        Me.grpLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLogo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpLogo.AppearanceCaption.Options.UseFont = True
        Me.grpLogo.Controls.Add(Me.PhotoCtl1)
        Me.grpLogo.Location = New System.Drawing.Point(536, 3)
        Me.grpLogo.Name = "grpLogo"
        Me.grpLogo.Size = New System.Drawing.Size(167, 127)
        Me.grpLogo.TabIndex = 4
        Me.grpLogo.Text = "Logo"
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
        Me.PhotoCtl1.Size = New System.Drawing.Size(163, 105)
        Me.PhotoCtl1.TabIndex = 1
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(7, 14)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 31
        Me.lblCountry.Text = "Country:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'lblEmail2
        '
        Me.lblEmail2.Location = New System.Drawing.Point(6, 27)
        Me.lblEmail2.Name = "lblEmail2"
        Me.lblEmail2.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail2.TabIndex = 31
        Me.lblEmail2.Text = "Email:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(75, 24)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(127, 20)
        Me.txtEmail.TabIndex = 30
        '
        'grpCompanyInfo
        '
        Me.grpCompanyInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpCompanyInfo.AppearanceCaption.Options.UseFont = True
        Me.grpCompanyInfo.Controls.Add(Me.txtEmail)
        Me.grpCompanyInfo.Controls.Add(Me.lblEmail2)
        Me.grpCompanyInfo.Controls.Add(Me.txtWebsite)
        Me.grpCompanyInfo.Controls.Add(Me.lblFaxNo)
        Me.grpCompanyInfo.Controls.Add(Me.lblWebsite)
        Me.grpCompanyInfo.Controls.Add(Me.txtFaxNo)
        Me.grpCompanyInfo.Location = New System.Drawing.Point(346, 134)
        Me.grpCompanyInfo.Name = "grpCompanyInfo"
        Me.grpCompanyInfo.Size = New System.Drawing.Size(213, 131)
        Me.grpCompanyInfo.TabIndex = 2
        Me.grpCompanyInfo.Text = "Company Info"
        '
        'txtBlock
        '
        Me.txtBlock.Location = New System.Drawing.Point(237, 36)
        Me.txtBlock.Name = "txtBlock"
        Me.txtBlock.Size = New System.Drawing.Size(102, 20)
        Me.txtBlock.TabIndex = 2
        '
        'txtStreet
        '
        Me.txtStreet.Location = New System.Drawing.Point(409, 10)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(102, 20)
        Me.txtStreet.TabIndex = 3
        '
        'txtBuilding
        '
        Me.txtBuilding.Location = New System.Drawing.Point(409, 36)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(102, 20)
        Me.txtBuilding.TabIndex = 4
        '
        'txtFloor
        '
        Me.txtFloor.Location = New System.Drawing.Point(581, 10)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(102, 20)
        Me.txtFloor.TabIndex = 5
        '
        'txtOffice
        '
        Me.txtOffice.Location = New System.Drawing.Point(581, 36)
        Me.txtOffice.Name = "txtOffice"
        Me.txtOffice.Size = New System.Drawing.Size(102, 20)
        Me.txtOffice.TabIndex = 6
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
        'lblStreet
        '
        Me.lblStreet.Location = New System.Drawing.Point(349, 14)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(34, 13)
        Me.lblStreet.TabIndex = 50
        Me.lblStreet.Text = "Street:"
        '
        'lblBuilding
        '
        Me.lblBuilding.Location = New System.Drawing.Point(349, 40)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(40, 13)
        Me.lblBuilding.TabIndex = 51
        Me.lblBuilding.Text = "Building:"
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
        'txtAddressLine2
        '
        Me.txtAddressLine2.Location = New System.Drawing.Point(64, 38)
        Me.txtAddressLine2.Name = "txtAddressLine2"
        Me.txtAddressLine2.Size = New System.Drawing.Size(264, 20)
        Me.txtAddressLine2.TabIndex = 2
        '
        'lblLine1
        '
        Me.lblLine1.Location = New System.Drawing.Point(6, 15)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(32, 13)
        Me.lblLine1.TabIndex = 33
        Me.lblLine1.Text = "Line 1:"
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
        'lblAltLine2
        '
        Me.lblAltLine2.Location = New System.Drawing.Point(362, 41)
        Me.lblAltLine2.Name = "lblAltLine2"
        Me.lblAltLine2.Size = New System.Drawing.Size(52, 13)
        Me.lblAltLine2.TabIndex = 39
        Me.lblAltLine2.Text = "Alt. Line 2:"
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
        'lblAltLine1
        '
        Me.lblAltLine1.Location = New System.Drawing.Point(362, 15)
        Me.lblAltLine1.Name = "lblAltLine1"
        Me.lblAltLine1.Size = New System.Drawing.Size(52, 13)
        Me.lblAltLine1.TabIndex = 38
        Me.lblAltLine1.Text = "Alt. Line 1:"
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
        'lblOffice
        '
        Me.lblOffice.Location = New System.Drawing.Point(533, 40)
        Me.lblOffice.Name = "lblOffice"
        Me.lblOffice.Size = New System.Drawing.Size(33, 13)
        Me.lblOffice.TabIndex = 53
        Me.lblOffice.Text = "Office:"
        '
        'lblFloor
        '
        Me.lblFloor.Location = New System.Drawing.Point(533, 14)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(28, 13)
        Me.lblFloor.TabIndex = 52
        Me.lblFloor.Text = "Floor:"
        '
        'tabAddress
        '
        Me.tabAddress.Location = New System.Drawing.Point(3, 269)
        Me.tabAddress.Name = "tabAddress"
        Me.tabAddress.SelectedTabPage = Me.tabAddress2Lines
        Me.tabAddress.Size = New System.Drawing.Size(700, 103)
        Me.tabAddress.TabIndex = 31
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
        'CorporateProfileCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabAddress)
        Me.Controls.Add(Me.grpCompanyInfo)
        Me.Controls.Add(Me.grpMainInfo)
        Me.Controls.Add(Me.grpContactInfo)
        Me.Controls.Add(Me.grpNote)
        Me.Controls.Add(Me.grpLogo)
        Me.Name = "CorporateProfileCtrl"
        Me.Size = New System.Drawing.Size(706, 374)
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMainInfo.ResumeLayout(False)
        Me.grpMainInfo.PerformLayout()
        CType(Me.txtAltLOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorporateName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltPhoneNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpContactInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContactInfo.ResumeLayout(False)
        Me.grpContactInfo.PerformLayout()
        CType(Me.txtContactExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPhoneNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactJobTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNote.ResumeLayout(False)
        CType(Me.grpLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLogo.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCompanyInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCompanyInfo.ResumeLayout(False)
        Me.grpCompanyInfo.PerformLayout()
        CType(Me.txtBlock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOffice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAddress.ResumeLayout(False)
        Me.tabAddress2Lines.ResumeLayout(False)
        Me.tabAddress2Lines.PerformLayout()
        Me.tabAddressDetailed.ResumeLayout(False)
        Me.tabAddressDetailed.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblContactName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grpMainInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCorporateName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPhoneNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltPhoneNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpContactInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpNote As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpLogo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMobileNo As DevExpress.XtraEditors.LabelControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtContactPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblContactPhoneNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactJobTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblJobTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFaxNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFaxNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlTitle As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtContactFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFileBoxNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFileBoxNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpCompanyInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStreet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBlock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOffice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBuilding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStreet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBlock As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLine2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddressLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLine1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltLine2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltAddressLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltLine1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOffice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFloor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBuilding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAtlBusiness As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltLOB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBusiness As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLOB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhotoCtl1 As LORSAZO.PhotoCtl
    Friend WithEvents txtContactExtension As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlArea As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabAddress As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabAddress2Lines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabAddressDetailed As DevExpress.XtraTab.XtraTabPage

End Class
