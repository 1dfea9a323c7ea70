<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyLicenseFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.grpIssueExpiry = New DevExpress.XtraEditors.GroupControl()
        Me.lblExpiryDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpLicenseInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblCommercialRegNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCommercialRegNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSocialSecurityNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicenseFileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblLicenseFileNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSocialSecurityNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblUnifiedNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnifiedNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtLicenseNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblLicenseNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblCivilId = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCivilId = New DevExpress.XtraEditors.TextEdit()
        Me.lblCompanyName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltCompanyName = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompanyFileNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCommercialName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompanyFileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblCommercialName = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltActivity = New DevExpress.XtraEditors.LabelControl()
        Me.txtActivityName = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltActivityName = New DevExpress.XtraEditors.TextEdit()
        Me.lblActivity = New DevExpress.XtraEditors.LabelControl()
        Me.grpAddress = New DevExpress.XtraEditors.GroupControl()
        Me.lbleAddress = New DevExpress.XtraEditors.LabelControl()
        Me.txtEAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblPhone = New DevExpress.XtraEditors.LabelControl()
        Me.txtPhone = New DevExpress.XtraEditors.TextEdit()
        Me.lblMailCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtMailCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblPOBox = New DevExpress.XtraEditors.LabelControl()
        Me.txtPOBox = New DevExpress.XtraEditors.TextEdit()
        Me.lblOfficeNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtOffficeNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblFloor = New DevExpress.XtraEditors.LabelControl()
        Me.txtFloor = New DevExpress.XtraEditors.TextEdit()
        Me.lblBuilding = New DevExpress.XtraEditors.LabelControl()
        Me.txtBuilding = New DevExpress.XtraEditors.TextEdit()
        Me.lblStreet = New DevExpress.XtraEditors.LabelControl()
        Me.txtStreet = New DevExpress.XtraEditors.TextEdit()
        Me.txtBlockNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtJaddah = New DevExpress.XtraEditors.TextEdit()
        Me.lblPlotNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlotNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblJaddah = New DevExpress.XtraEditors.LabelControl()
        Me.lblBlockNo = New DevExpress.XtraEditors.LabelControl()
        Me.ddlGovernate = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblGovernate = New DevExpress.XtraEditors.LabelControl()
        Me.ddlArea = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblArea = New DevExpress.XtraEditors.LabelControl()
        Me.grpAuthorizedSignatory = New DevExpress.XtraEditors.GroupControl()
        Me.lblSigNationality = New DevExpress.XtraEditors.LabelControl()
        Me.txtSignatoryName = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltSignatoryName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSignCivilId = New DevExpress.XtraEditors.LabelControl()
        Me.txtSignatoryCivilIdNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSignAltName = New DevExpress.XtraEditors.LabelControl()
        Me.lblSignName = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSignatoryNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.tabLogo = New DevExpress.XtraTab.XtraTabPage()
        Me.grpLogo = New DevExpress.XtraEditors.GroupControl()
        Me.phLogo = New LORSAZO.PhotoCtl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.phLetterHead = New LORSAZO.PhotoCtl()
        Me.chkDominatesCompanyLH = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.grpIssueExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIssueExpiry.SuspendLayout()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLicenseInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLicenseInfo.SuspendLayout()
        CType(Me.txtCommercialRegNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLicenseFileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSocialSecurityNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnifiedNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCivilId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommercialName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyFileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivityName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltActivityName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddress.SuspendLayout()
        CType(Me.txtEAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMailCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPOBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOffficeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlockNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJaddah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlotNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlGovernate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAuthorizedSignatory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAuthorizedSignatory.SuspendLayout()
        CType(Me.txtSignatoryName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltSignatoryName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSignatoryCivilIdNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSignatoryNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDocuments.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLogo.SuspendLayout()
        CType(Me.grpLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLogo.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkDominatesCompanyLH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(630, 516)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabDocuments, Me.tabLogo})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.grpIssueExpiry)
        Me.tabGeneral.Controls.Add(Me.grpLicenseInfo)
        Me.tabGeneral.Controls.Add(Me.grpAddress)
        Me.tabGeneral.Controls.Add(Me.grpAuthorizedSignatory)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(624, 488)
        Me.tabGeneral.Text = "General"
        '
        'grpIssueExpiry
        '
        Me.grpIssueExpiry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpIssueExpiry.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpIssueExpiry.AppearanceCaption.Options.UseFont = True
        Me.grpIssueExpiry.Controls.Add(Me.lblExpiryDate)
        Me.grpIssueExpiry.Controls.Add(Me.dtpExpiryDate)
        Me.grpIssueExpiry.Controls.Add(Me.lblIssueDate)
        Me.grpIssueExpiry.Controls.Add(Me.dtpIssueDate)
        Me.grpIssueExpiry.Location = New System.Drawing.Point(367, 5)
        Me.grpIssueExpiry.Name = "grpIssueExpiry"
        Me.grpIssueExpiry.Size = New System.Drawing.Size(252, 83)
        Me.grpIssueExpiry.TabIndex = 2
        Me.grpIssueExpiry.Text = "Issue / Expiry"
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Location = New System.Drawing.Point(11, 55)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(60, 13)
        Me.lblExpiryDate.TabIndex = 28
        Me.lblExpiryDate.Text = "Expiry Date:"
        '
        'dtpExpiryDate
        '
        Me.dtpExpiryDate.EditValue = Nothing
        Me.dtpExpiryDate.Location = New System.Drawing.Point(102, 52)
        Me.dtpExpiryDate.Name = "dtpExpiryDate"
        Me.dtpExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Size = New System.Drawing.Size(145, 20)
        Me.dtpExpiryDate.TabIndex = 1
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Location = New System.Drawing.Point(11, 29)
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Size = New System.Drawing.Size(56, 13)
        Me.lblIssueDate.TabIndex = 26
        Me.lblIssueDate.Text = "Issue Date:"
        '
        'dtpIssueDate
        '
        Me.dtpIssueDate.EditValue = Nothing
        Me.dtpIssueDate.Location = New System.Drawing.Point(102, 26)
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.dtpIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIssueDate.Size = New System.Drawing.Size(145, 20)
        Me.dtpIssueDate.TabIndex = 0
        '
        'grpLicenseInfo
        '
        Me.grpLicenseInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpLicenseInfo.AppearanceCaption.Options.UseFont = True
        Me.grpLicenseInfo.Controls.Add(Me.lblCommercialRegNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtCommercialRegNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblSocialSecurityNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtLicenseFileNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblLicenseFileNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtSocialSecurityNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblUnifiedNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtUnifiedNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtLicenseNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblLicenseNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblCivilId)
        Me.grpLicenseInfo.Controls.Add(Me.txtCompanyName)
        Me.grpLicenseInfo.Controls.Add(Me.txtCivilId)
        Me.grpLicenseInfo.Controls.Add(Me.lblCompanyName)
        Me.grpLicenseInfo.Controls.Add(Me.txtAltCompanyName)
        Me.grpLicenseInfo.Controls.Add(Me.lblAltCompanyName)
        Me.grpLicenseInfo.Controls.Add(Me.lblCompanyFileNo)
        Me.grpLicenseInfo.Controls.Add(Me.txtCommercialName)
        Me.grpLicenseInfo.Controls.Add(Me.txtCompanyFileNo)
        Me.grpLicenseInfo.Controls.Add(Me.lblCommercialName)
        Me.grpLicenseInfo.Controls.Add(Me.lblAltActivity)
        Me.grpLicenseInfo.Controls.Add(Me.txtActivityName)
        Me.grpLicenseInfo.Controls.Add(Me.txtAltActivityName)
        Me.grpLicenseInfo.Controls.Add(Me.lblActivity)
        Me.grpLicenseInfo.Location = New System.Drawing.Point(5, 5)
        Me.grpLicenseInfo.Name = "grpLicenseInfo"
        Me.grpLicenseInfo.Size = New System.Drawing.Size(356, 339)
        Me.grpLicenseInfo.TabIndex = 0
        Me.grpLicenseInfo.Text = "License Info."
        '
        'lblCommercialRegNo
        '
        Me.lblCommercialRegNo.Location = New System.Drawing.Point(9, 316)
        Me.lblCommercialRegNo.Name = "lblCommercialRegNo"
        Me.lblCommercialRegNo.Size = New System.Drawing.Size(91, 13)
        Me.lblCommercialRegNo.TabIndex = 57
        Me.lblCommercialRegNo.Text = "Commercial Reg #:"
        '
        'txtCommercialRegNo
        '
        Me.txtCommercialRegNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommercialRegNo.Location = New System.Drawing.Point(122, 312)
        Me.txtCommercialRegNo.Name = "txtCommercialRegNo"
        Me.txtCommercialRegNo.Size = New System.Drawing.Size(228, 20)
        Me.txtCommercialRegNo.TabIndex = 11
        '
        'lblSocialSecurityNo
        '
        Me.lblSocialSecurityNo.Location = New System.Drawing.Point(9, 290)
        Me.lblSocialSecurityNo.Name = "lblSocialSecurityNo"
        Me.lblSocialSecurityNo.Size = New System.Drawing.Size(84, 13)
        Me.lblSocialSecurityNo.TabIndex = 55
        Me.lblSocialSecurityNo.Text = "Social Security #:"
        '
        'txtLicenseFileNo
        '
        Me.txtLicenseFileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicenseFileNo.Location = New System.Drawing.Point(123, 260)
        Me.txtLicenseFileNo.Name = "txtLicenseFileNo"
        Me.txtLicenseFileNo.Size = New System.Drawing.Size(228, 20)
        Me.txtLicenseFileNo.TabIndex = 9
        '
        'lblLicenseFileNo
        '
        Me.lblLicenseFileNo.Location = New System.Drawing.Point(10, 264)
        Me.lblLicenseFileNo.Name = "lblLicenseFileNo"
        Me.lblLicenseFileNo.Size = New System.Drawing.Size(69, 13)
        Me.lblLicenseFileNo.TabIndex = 42
        Me.lblLicenseFileNo.Text = "License File #:"
        '
        'txtSocialSecurityNo
        '
        Me.txtSocialSecurityNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSocialSecurityNo.Location = New System.Drawing.Point(122, 286)
        Me.txtSocialSecurityNo.Name = "txtSocialSecurityNo"
        Me.txtSocialSecurityNo.Size = New System.Drawing.Size(228, 20)
        Me.txtSocialSecurityNo.TabIndex = 10
        '
        'lblUnifiedNo
        '
        Me.lblUnifiedNo.Location = New System.Drawing.Point(10, 238)
        Me.lblUnifiedNo.Name = "lblUnifiedNo"
        Me.lblUnifiedNo.Size = New System.Drawing.Size(57, 13)
        Me.lblUnifiedNo.TabIndex = 53
        Me.lblUnifiedNo.Text = "Unified No.:"
        '
        'txtUnifiedNo
        '
        Me.txtUnifiedNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnifiedNo.Location = New System.Drawing.Point(123, 234)
        Me.txtUnifiedNo.Name = "txtUnifiedNo"
        Me.txtUnifiedNo.Size = New System.Drawing.Size(228, 20)
        Me.txtUnifiedNo.TabIndex = 8
        '
        'txtLicenseNo
        '
        Me.txtLicenseNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicenseNo.Location = New System.Drawing.Point(122, 26)
        Me.txtLicenseNo.Name = "txtLicenseNo"
        Me.txtLicenseNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLicenseNo.Size = New System.Drawing.Size(228, 20)
        Me.txtLicenseNo.TabIndex = 0
        '
        'lblLicenseNo
        '
        Me.lblLicenseNo.Location = New System.Drawing.Point(9, 29)
        Me.lblLicenseNo.Name = "lblLicenseNo"
        Me.lblLicenseNo.Size = New System.Drawing.Size(50, 13)
        Me.lblLicenseNo.TabIndex = 17
        Me.lblLicenseNo.Text = "License #:"
        '
        'lblCivilId
        '
        Me.lblCivilId.Location = New System.Drawing.Point(9, 186)
        Me.lblCivilId.Name = "lblCivilId"
        Me.lblCivilId.Size = New System.Drawing.Size(47, 13)
        Me.lblCivilId.TabIndex = 51
        Me.lblCivilId.Text = "Civil Id #:"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyName.Location = New System.Drawing.Point(122, 52)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyName.Size = New System.Drawing.Size(228, 20)
        Me.txtCompanyName.TabIndex = 1
        '
        'txtCivilId
        '
        Me.txtCivilId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCivilId.Location = New System.Drawing.Point(122, 182)
        Me.txtCivilId.Name = "txtCivilId"
        Me.txtCivilId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCivilId.Size = New System.Drawing.Size(228, 20)
        Me.txtCivilId.TabIndex = 6
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Location = New System.Drawing.Point(9, 56)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(79, 13)
        Me.lblCompanyName.TabIndex = 23
        Me.lblCompanyName.Text = "Company Name:"
        '
        'txtAltCompanyName
        '
        Me.txtAltCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltCompanyName.Location = New System.Drawing.Point(122, 78)
        Me.txtAltCompanyName.Name = "txtAltCompanyName"
        Me.txtAltCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAltCompanyName.Size = New System.Drawing.Size(228, 20)
        Me.txtAltCompanyName.TabIndex = 2
        '
        'lblAltCompanyName
        '
        Me.lblAltCompanyName.Location = New System.Drawing.Point(9, 82)
        Me.lblAltCompanyName.Name = "lblAltCompanyName"
        Me.lblAltCompanyName.Size = New System.Drawing.Size(95, 13)
        Me.lblAltCompanyName.TabIndex = 25
        Me.lblAltCompanyName.Text = "Alt Company Name:"
        '
        'lblCompanyFileNo
        '
        Me.lblCompanyFileNo.Location = New System.Drawing.Point(9, 212)
        Me.lblCompanyFileNo.Name = "lblCompanyFileNo"
        Me.lblCompanyFileNo.Size = New System.Drawing.Size(79, 13)
        Me.lblCompanyFileNo.TabIndex = 47
        Me.lblCompanyFileNo.Text = "Company File #:"
        '
        'txtCommercialName
        '
        Me.txtCommercialName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommercialName.Location = New System.Drawing.Point(122, 104)
        Me.txtCommercialName.Name = "txtCommercialName"
        Me.txtCommercialName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCommercialName.Size = New System.Drawing.Size(228, 20)
        Me.txtCommercialName.TabIndex = 3
        '
        'txtCompanyFileNo
        '
        Me.txtCompanyFileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyFileNo.Location = New System.Drawing.Point(122, 208)
        Me.txtCompanyFileNo.Name = "txtCompanyFileNo"
        Me.txtCompanyFileNo.Size = New System.Drawing.Size(228, 20)
        Me.txtCompanyFileNo.TabIndex = 7
        '
        'lblCommercialName
        '
        Me.lblCommercialName.Location = New System.Drawing.Point(9, 108)
        Me.lblCommercialName.Name = "lblCommercialName"
        Me.lblCommercialName.Size = New System.Drawing.Size(88, 13)
        Me.lblCommercialName.TabIndex = 27
        Me.lblCommercialName.Text = "Commercial Name:"
        '
        'lblAltActivity
        '
        Me.lblAltActivity.Location = New System.Drawing.Point(9, 160)
        Me.lblAltActivity.Name = "lblAltActivity"
        Me.lblAltActivity.Size = New System.Drawing.Size(56, 13)
        Me.lblAltActivity.TabIndex = 31
        Me.lblAltActivity.Text = "Alt Activity:"
        '
        'txtActivityName
        '
        Me.txtActivityName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtActivityName.Location = New System.Drawing.Point(122, 130)
        Me.txtActivityName.Name = "txtActivityName"
        Me.txtActivityName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtActivityName.Size = New System.Drawing.Size(228, 20)
        Me.txtActivityName.TabIndex = 4
        '
        'txtAltActivityName
        '
        Me.txtAltActivityName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltActivityName.Location = New System.Drawing.Point(122, 156)
        Me.txtAltActivityName.Name = "txtAltActivityName"
        Me.txtAltActivityName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAltActivityName.Size = New System.Drawing.Size(228, 20)
        Me.txtAltActivityName.TabIndex = 5
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(9, 134)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(40, 13)
        Me.lblActivity.TabIndex = 29
        Me.lblActivity.Text = "Activity:"
        '
        'grpAddress
        '
        Me.grpAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAddress.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpAddress.AppearanceCaption.Options.UseFont = True
        Me.grpAddress.Controls.Add(Me.chkDominatesCompanyLH)
        Me.grpAddress.Controls.Add(Me.lbleAddress)
        Me.grpAddress.Controls.Add(Me.txtEAddress)
        Me.grpAddress.Controls.Add(Me.lblPhone)
        Me.grpAddress.Controls.Add(Me.txtPhone)
        Me.grpAddress.Controls.Add(Me.lblMailCode)
        Me.grpAddress.Controls.Add(Me.txtMailCode)
        Me.grpAddress.Controls.Add(Me.lblPOBox)
        Me.grpAddress.Controls.Add(Me.txtPOBox)
        Me.grpAddress.Controls.Add(Me.lblOfficeNo)
        Me.grpAddress.Controls.Add(Me.txtOffficeNo)
        Me.grpAddress.Controls.Add(Me.lblFloor)
        Me.grpAddress.Controls.Add(Me.txtFloor)
        Me.grpAddress.Controls.Add(Me.lblBuilding)
        Me.grpAddress.Controls.Add(Me.txtBuilding)
        Me.grpAddress.Controls.Add(Me.lblStreet)
        Me.grpAddress.Controls.Add(Me.txtStreet)
        Me.grpAddress.Controls.Add(Me.txtBlockNo)
        Me.grpAddress.Controls.Add(Me.txtJaddah)
        Me.grpAddress.Controls.Add(Me.lblPlotNo)
        Me.grpAddress.Controls.Add(Me.txtPlotNo)
        Me.grpAddress.Controls.Add(Me.lblJaddah)
        Me.grpAddress.Controls.Add(Me.lblBlockNo)
        Me.grpAddress.Controls.Add(Me.ddlGovernate)
        Me.grpAddress.Controls.Add(Me.lblGovernate)
        Me.grpAddress.Controls.Add(Me.ddlArea)
        Me.grpAddress.Controls.Add(Me.lblArea)
        Me.grpAddress.Location = New System.Drawing.Point(366, 93)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(253, 390)
        Me.grpAddress.TabIndex = 3
        Me.grpAddress.Text = "Address"
        '
        'lbleAddress
        '
        Me.lbleAddress.Location = New System.Drawing.Point(12, 341)
        Me.lbleAddress.Name = "lbleAddress"
        Me.lbleAddress.Size = New System.Drawing.Size(64, 13)
        Me.lbleAddress.TabIndex = 57
        Me.lbleAddress.Text = "e-Address #:"
        '
        'txtEAddress
        '
        Me.txtEAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEAddress.Location = New System.Drawing.Point(103, 338)
        Me.txtEAddress.Name = "txtEAddress"
        Me.txtEAddress.Size = New System.Drawing.Size(145, 20)
        Me.txtEAddress.TabIndex = 12
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(12, 315)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(34, 13)
        Me.lblPhone.TabIndex = 55
        Me.lblPhone.Text = "Phone:"
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(103, 312)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(145, 20)
        Me.txtPhone.TabIndex = 11
        '
        'lblMailCode
        '
        Me.lblMailCode.Location = New System.Drawing.Point(12, 289)
        Me.lblMailCode.Name = "lblMailCode"
        Me.lblMailCode.Size = New System.Drawing.Size(50, 13)
        Me.lblMailCode.TabIndex = 53
        Me.lblMailCode.Text = "Mail Code:"
        '
        'txtMailCode
        '
        Me.txtMailCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMailCode.Location = New System.Drawing.Point(103, 286)
        Me.txtMailCode.Name = "txtMailCode"
        Me.txtMailCode.Size = New System.Drawing.Size(145, 20)
        Me.txtMailCode.TabIndex = 10
        '
        'lblPOBox
        '
        Me.lblPOBox.Location = New System.Drawing.Point(12, 263)
        Me.lblPOBox.Name = "lblPOBox"
        Me.lblPOBox.Size = New System.Drawing.Size(39, 13)
        Me.lblPOBox.TabIndex = 51
        Me.lblPOBox.Text = "PO Box:"
        '
        'txtPOBox
        '
        Me.txtPOBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPOBox.Location = New System.Drawing.Point(103, 260)
        Me.txtPOBox.Name = "txtPOBox"
        Me.txtPOBox.Size = New System.Drawing.Size(145, 20)
        Me.txtPOBox.TabIndex = 9
        '
        'lblOfficeNo
        '
        Me.lblOfficeNo.Location = New System.Drawing.Point(12, 237)
        Me.lblOfficeNo.Name = "lblOfficeNo"
        Me.lblOfficeNo.Size = New System.Drawing.Size(44, 13)
        Me.lblOfficeNo.TabIndex = 49
        Me.lblOfficeNo.Text = "Office #:"
        '
        'txtOffficeNo
        '
        Me.txtOffficeNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOffficeNo.Location = New System.Drawing.Point(103, 234)
        Me.txtOffficeNo.Name = "txtOffficeNo"
        Me.txtOffficeNo.Size = New System.Drawing.Size(145, 20)
        Me.txtOffficeNo.TabIndex = 8
        '
        'lblFloor
        '
        Me.lblFloor.Location = New System.Drawing.Point(12, 211)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(28, 13)
        Me.lblFloor.TabIndex = 47
        Me.lblFloor.Text = "Floor:"
        '
        'txtFloor
        '
        Me.txtFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFloor.Location = New System.Drawing.Point(103, 208)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(145, 20)
        Me.txtFloor.TabIndex = 7
        '
        'lblBuilding
        '
        Me.lblBuilding.Location = New System.Drawing.Point(12, 185)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(40, 13)
        Me.lblBuilding.TabIndex = 45
        Me.lblBuilding.Text = "Building:"
        '
        'txtBuilding
        '
        Me.txtBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuilding.Location = New System.Drawing.Point(103, 182)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(145, 20)
        Me.txtBuilding.TabIndex = 6
        '
        'lblStreet
        '
        Me.lblStreet.Location = New System.Drawing.Point(12, 159)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(34, 13)
        Me.lblStreet.TabIndex = 43
        Me.lblStreet.Text = "Street:"
        '
        'txtStreet
        '
        Me.txtStreet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStreet.Location = New System.Drawing.Point(103, 156)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(145, 20)
        Me.txtStreet.TabIndex = 5
        '
        'txtBlockNo
        '
        Me.txtBlockNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBlockNo.Location = New System.Drawing.Point(103, 78)
        Me.txtBlockNo.Name = "txtBlockNo"
        Me.txtBlockNo.Size = New System.Drawing.Size(145, 20)
        Me.txtBlockNo.TabIndex = 2
        '
        'txtJaddah
        '
        Me.txtJaddah.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJaddah.Location = New System.Drawing.Point(103, 104)
        Me.txtJaddah.Name = "txtJaddah"
        Me.txtJaddah.Size = New System.Drawing.Size(145, 20)
        Me.txtJaddah.TabIndex = 3
        '
        'lblPlotNo
        '
        Me.lblPlotNo.Location = New System.Drawing.Point(12, 133)
        Me.lblPlotNo.Name = "lblPlotNo"
        Me.lblPlotNo.Size = New System.Drawing.Size(33, 13)
        Me.lblPlotNo.TabIndex = 41
        Me.lblPlotNo.Text = "Plot #:"
        '
        'txtPlotNo
        '
        Me.txtPlotNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlotNo.Location = New System.Drawing.Point(103, 130)
        Me.txtPlotNo.Name = "txtPlotNo"
        Me.txtPlotNo.Size = New System.Drawing.Size(145, 20)
        Me.txtPlotNo.TabIndex = 4
        '
        'lblJaddah
        '
        Me.lblJaddah.Location = New System.Drawing.Point(12, 107)
        Me.lblJaddah.Name = "lblJaddah"
        Me.lblJaddah.Size = New System.Drawing.Size(39, 13)
        Me.lblJaddah.TabIndex = 40
        Me.lblJaddah.Text = "Jaddah:"
        '
        'lblBlockNo
        '
        Me.lblBlockNo.Location = New System.Drawing.Point(12, 81)
        Me.lblBlockNo.Name = "lblBlockNo"
        Me.lblBlockNo.Size = New System.Drawing.Size(39, 13)
        Me.lblBlockNo.TabIndex = 39
        Me.lblBlockNo.Text = "Block #:"
        '
        'ddlGovernate
        '
        Me.ddlGovernate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlGovernate.Location = New System.Drawing.Point(103, 26)
        Me.ddlGovernate.Name = "ddlGovernate"
        Me.ddlGovernate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlGovernate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlGovernate.Properties.NullText = ""
        Me.ddlGovernate.Properties.ShowHeader = False
        Me.ddlGovernate.Size = New System.Drawing.Size(145, 20)
        Me.ddlGovernate.TabIndex = 0
        '
        'lblGovernate
        '
        Me.lblGovernate.Location = New System.Drawing.Point(12, 31)
        Me.lblGovernate.Name = "lblGovernate"
        Me.lblGovernate.Size = New System.Drawing.Size(55, 13)
        Me.lblGovernate.TabIndex = 18
        Me.lblGovernate.Text = "Governate:"
        '
        'ddlArea
        '
        Me.ddlArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlArea.Location = New System.Drawing.Point(103, 52)
        Me.ddlArea.Name = "ddlArea"
        Me.ddlArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlArea.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlArea.Properties.NullText = ""
        Me.ddlArea.Properties.ShowHeader = False
        Me.ddlArea.Size = New System.Drawing.Size(145, 20)
        Me.ddlArea.TabIndex = 1
        '
        'lblArea
        '
        Me.lblArea.Location = New System.Drawing.Point(12, 55)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(27, 13)
        Me.lblArea.TabIndex = 21
        Me.lblArea.Text = "Area:"
        '
        'grpAuthorizedSignatory
        '
        Me.grpAuthorizedSignatory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpAuthorizedSignatory.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpAuthorizedSignatory.AppearanceCaption.Options.UseFont = True
        Me.grpAuthorizedSignatory.Controls.Add(Me.lblSigNationality)
        Me.grpAuthorizedSignatory.Controls.Add(Me.txtSignatoryName)
        Me.grpAuthorizedSignatory.Controls.Add(Me.txtAltSignatoryName)
        Me.grpAuthorizedSignatory.Controls.Add(Me.lblSignCivilId)
        Me.grpAuthorizedSignatory.Controls.Add(Me.txtSignatoryCivilIdNo)
        Me.grpAuthorizedSignatory.Controls.Add(Me.lblSignAltName)
        Me.grpAuthorizedSignatory.Controls.Add(Me.lblSignName)
        Me.grpAuthorizedSignatory.Controls.Add(Me.ddlSignatoryNationality)
        Me.grpAuthorizedSignatory.Location = New System.Drawing.Point(5, 349)
        Me.grpAuthorizedSignatory.Name = "grpAuthorizedSignatory"
        Me.grpAuthorizedSignatory.Size = New System.Drawing.Size(356, 134)
        Me.grpAuthorizedSignatory.TabIndex = 1
        Me.grpAuthorizedSignatory.Text = "Authorized Signatory"
        '
        'lblSigNationality
        '
        Me.lblSigNationality.Location = New System.Drawing.Point(9, 110)
        Me.lblSigNationality.Name = "lblSigNationality"
        Me.lblSigNationality.Size = New System.Drawing.Size(55, 13)
        Me.lblSigNationality.TabIndex = 43
        Me.lblSigNationality.Text = "Nationality:"
        '
        'txtSignatoryName
        '
        Me.txtSignatoryName.Location = New System.Drawing.Point(122, 29)
        Me.txtSignatoryName.Name = "txtSignatoryName"
        Me.txtSignatoryName.Size = New System.Drawing.Size(228, 20)
        Me.txtSignatoryName.TabIndex = 0
        '
        'txtAltSignatoryName
        '
        Me.txtAltSignatoryName.Location = New System.Drawing.Point(122, 55)
        Me.txtAltSignatoryName.Name = "txtAltSignatoryName"
        Me.txtAltSignatoryName.Size = New System.Drawing.Size(228, 20)
        Me.txtAltSignatoryName.TabIndex = 1
        '
        'lblSignCivilId
        '
        Me.lblSignCivilId.Location = New System.Drawing.Point(9, 84)
        Me.lblSignCivilId.Name = "lblSignCivilId"
        Me.lblSignCivilId.Size = New System.Drawing.Size(47, 13)
        Me.lblSignCivilId.TabIndex = 41
        Me.lblSignCivilId.Text = "Civil Id #:"
        '
        'txtSignatoryCivilIdNo
        '
        Me.txtSignatoryCivilIdNo.Location = New System.Drawing.Point(122, 81)
        Me.txtSignatoryCivilIdNo.Name = "txtSignatoryCivilIdNo"
        Me.txtSignatoryCivilIdNo.Size = New System.Drawing.Size(228, 20)
        Me.txtSignatoryCivilIdNo.TabIndex = 2
        '
        'lblSignAltName
        '
        Me.lblSignAltName.Location = New System.Drawing.Point(9, 58)
        Me.lblSignAltName.Name = "lblSignAltName"
        Me.lblSignAltName.Size = New System.Drawing.Size(47, 13)
        Me.lblSignAltName.TabIndex = 40
        Me.lblSignAltName.Text = "Alt Name:"
        '
        'lblSignName
        '
        Me.lblSignName.Location = New System.Drawing.Point(9, 29)
        Me.lblSignName.Name = "lblSignName"
        Me.lblSignName.Size = New System.Drawing.Size(31, 13)
        Me.lblSignName.TabIndex = 39
        Me.lblSignName.Text = "Name:"
        '
        'ddlSignatoryNationality
        '
        Me.ddlSignatoryNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlSignatoryNationality.Location = New System.Drawing.Point(122, 107)
        Me.ddlSignatoryNationality.Name = "ddlSignatoryNationality"
        Me.ddlSignatoryNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSignatoryNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSignatoryNationality.Properties.NullText = ""
        Me.ddlSignatoryNationality.Properties.ShowHeader = False
        Me.ddlSignatoryNationality.Size = New System.Drawing.Size(228, 20)
        Me.ddlSignatoryNationality.TabIndex = 3
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(624, 488)
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1._CompanyId = -1
        Me.DocumentsCtrl1.DMSDocumentId = ""
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.DocumentsReadOnly = False
        Me.DocumentsCtrl1.FolderId = -1
        Me.DocumentsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "hrCompanyLicense"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(624, 488)
        Me.DocumentsCtrl1.TabIndex = 0
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(636, 579)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'tabLogo
        '
        Me.tabLogo.Controls.Add(Me.GroupControl1)
        Me.tabLogo.Controls.Add(Me.grpLogo)
        Me.tabLogo.Name = "tabLogo"
        Me.tabLogo.PageVisible = False
        Me.tabLogo.Size = New System.Drawing.Size(624, 488)
        Me.tabLogo.Text = "Logo && Letterhead"
        '
        'grpLogo
        '
        Me.grpLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLogo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpLogo.AppearanceCaption.Options.UseFont = True
        Me.grpLogo.Controls.Add(Me.phLogo)
        Me.grpLogo.Location = New System.Drawing.Point(5, 3)
        Me.grpLogo.Name = "grpLogo"
        Me.grpLogo.Size = New System.Drawing.Size(242, 127)
        Me.grpLogo.TabIndex = 5
        Me.grpLogo.Text = "Logo"
        '
        'phLogo
        '
        Me.phLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.phLogo.EnablePreview = True
        Me.phLogo.Image = Nothing
        Me.phLogo.Location = New System.Drawing.Point(2, 20)
        Me.phLogo.Name = "phLogo"
        Me.phLogo.Photo = New Byte(-1) {}
        Me.phLogo.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.phLogo.Size = New System.Drawing.Size(238, 105)
        Me.phLogo.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.phLetterHead)
        Me.GroupControl1.Location = New System.Drawing.Point(251, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(370, 482)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Letter Head"
        '
        'phLetterHead
        '
        Me.phLetterHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.phLetterHead.EnablePreview = True
        Me.phLetterHead.Image = Nothing
        Me.phLetterHead.Location = New System.Drawing.Point(2, 20)
        Me.phLetterHead.Name = "phLetterHead"
        Me.phLetterHead.Photo = New Byte(-1) {}
        Me.phLetterHead.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.phLetterHead.Size = New System.Drawing.Size(366, 460)
        Me.phLetterHead.TabIndex = 1
        '
        'chkDominatesCompanyLH
        '
        Me.chkDominatesCompanyLH.Location = New System.Drawing.Point(9, 366)
        Me.chkDominatesCompanyLH.Name = "chkDominatesCompanyLH"
        Me.chkDominatesCompanyLH.Properties.Caption = "Use custom logo and letter head"
        Me.chkDominatesCompanyLH.Size = New System.Drawing.Size(239, 19)
        Me.chkDominatesCompanyLH.TabIndex = 58
        '
        'CompanyLicenseFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 579)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CompanyLicenseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company License"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.grpIssueExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIssueExpiry.ResumeLayout(False)
        Me.grpIssueExpiry.PerformLayout()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLicenseInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLicenseInfo.ResumeLayout(False)
        Me.grpLicenseInfo.PerformLayout()
        CType(Me.txtCommercialRegNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLicenseFileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSocialSecurityNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnifiedNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCivilId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommercialName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyFileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivityName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltActivityName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        CType(Me.txtEAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMailCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPOBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOffficeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlockNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJaddah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlotNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlGovernate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAuthorizedSignatory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAuthorizedSignatory.ResumeLayout(False)
        Me.grpAuthorizedSignatory.PerformLayout()
        CType(Me.txtSignatoryName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltSignatoryName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSignatoryCivilIdNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSignatoryNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDocuments.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLogo.ResumeLayout(False)
        CType(Me.grpLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLogo.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkDominatesCompanyLH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblLicenseNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicenseNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblGovernate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlGovernate As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As DocumentsCtrl
    Friend WithEvents lblAltActivity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltActivityName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblActivity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtActivityName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCommercialName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCommercialName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlArea As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents grpAuthorizedSignatory As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblSigNationality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSignatoryName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltSignatoryName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSignCivilId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSignatoryCivilIdNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSignAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSignName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlSignatoryNationality As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCompanyFileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyFileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpAddress As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBlockNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJaddah As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPlotNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlotNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblJaddah As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBlockNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCivilId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCivilId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStreet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStreet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpLicenseInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbleAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMailCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMailCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPOBox As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPOBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOfficeNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOffficeNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFloor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBuilding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBuilding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpIssueExpiry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblExpiryDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCommercialRegNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCommercialRegNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSocialSecurityNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicenseFileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLicenseFileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSocialSecurityNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUnifiedNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnifiedNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabLogo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpLogo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents phLogo As PhotoCtl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents phLetterHead As PhotoCtl
    Friend WithEvents chkDominatesCompanyLH As DevExpress.XtraEditors.CheckEdit
End Class
