<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FACustodianFrm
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
        Me.grpContract = New DevExpress.XtraEditors.GroupControl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.dtpContractStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpContractEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.grpMainInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblVendor = New DevExpress.XtraEditors.LabelControl()
        Me.QBVendor = New LORSAZO.QBrowseFieldCtrl()
        Me.lblTag = New DevExpress.XtraEditors.LabelControl()
        Me.txtTag = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.grpAddress = New DevExpress.XtraEditors.GroupControl()
        Me.txtAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.grpPersonalInfo = New DevExpress.XtraEditors.GroupControl()
        Me.ddlNationality = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPOB = New DevExpress.XtraEditors.LabelControl()
        Me.lblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.txtPOB = New DevExpress.XtraEditors.TextEdit()
        Me.rdoGender = New DevExpress.XtraEditors.RadioGroup()
        Me.lblGender = New DevExpress.XtraEditors.LabelControl()
        Me.lblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDOB = New DevExpress.XtraEditors.DateEdit()
        Me.grpContactInfo = New DevExpress.XtraEditors.GroupControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.grpIdentity = New DevExpress.XtraEditors.GroupControl()
        Me.lblIdNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlIdType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpIdExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExpiryDate = New DevExpress.XtraEditors.LabelControl()
        Me.grpPassport = New DevExpress.XtraEditors.GroupControl()
        Me.lblPassportNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPassportNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblType2 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPassportType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpPassportExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpPassportIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpiryDate2 = New DevExpress.XtraEditors.LabelControl()
        Me.tabCustody = New DevExpress.XtraTab.XtraTabPage()
        Me.grdFACustody = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcodeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.tabNote = New DevExpress.XtraTab.XtraTabPage()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.grpContract, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContract.SuspendLayout()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContractStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContractStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContractEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContractEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMainInfo.SuspendLayout()
        CType(Me.txtTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddress.SuspendLayout()
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPersonalInfo.SuspendLayout()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpContactInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContactInfo.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIdentity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIdentity.SuspendLayout()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIdExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIdExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPassport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPassport.SuspendLayout()
        CType(Me.txtPassportNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPassportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPassportExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPassportIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPassportIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCustody.SuspendLayout()
        CType(Me.grdFACustody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDocuments.SuspendLayout()
        Me.tabNote.SuspendLayout()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(652, 463)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabCustody, Me.tabDocuments, Me.tabNote})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.grpContract)
        Me.tabGeneral.Controls.Add(Me.grpMainInfo)
        Me.tabGeneral.Controls.Add(Me.grpAddress)
        Me.tabGeneral.Controls.Add(Me.grpPersonalInfo)
        Me.tabGeneral.Controls.Add(Me.grpContactInfo)
        Me.tabGeneral.Controls.Add(Me.grpIdentity)
        Me.tabGeneral.Controls.Add(Me.grpPassport)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(646, 435)
        Me.tabGeneral.Text = "General"
        '
        'grpContract
        '
        Me.grpContract.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContract.AppearanceCaption.Options.UseFont = True
        Me.grpContract.Controls.Add(Me.ddlStatus)
        Me.grpContract.Controls.Add(Me.lblStatus)
        Me.grpContract.Controls.Add(Me.dtpContractStartDate)
        Me.grpContract.Controls.Add(Me.lblStartDate)
        Me.grpContract.Controls.Add(Me.dtpContractEndDate)
        Me.grpContract.Controls.Add(Me.lblEndDate)
        Me.grpContract.Location = New System.Drawing.Point(392, 260)
        Me.grpContract.Name = "grpContract"
        Me.grpContract.Size = New System.Drawing.Size(247, 109)
        Me.grpContract.TabIndex = 5
        Me.grpContract.Text = "Contract"
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(95, 78)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Size = New System.Drawing.Size(145, 20)
        Me.ddlStatus.TabIndex = 44
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(9, 81)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 45
        Me.lblStatus.Text = "Status:"
        '
        'dtpContractStartDate
        '
        Me.dtpContractStartDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpContractStartDate.EditValue = Nothing
        Me.dtpContractStartDate.Location = New System.Drawing.Point(95, 26)
        Me.dtpContractStartDate.Name = "dtpContractStartDate"
        Me.dtpContractStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpContractStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpContractStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpContractStartDate.Size = New System.Drawing.Size(145, 20)
        Me.dtpContractStartDate.TabIndex = 0
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(9, 29)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(28, 13)
        Me.lblStartDate.TabIndex = 43
        Me.lblStartDate.Text = "Start:"
        '
        'dtpContractEndDate
        '
        Me.dtpContractEndDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpContractEndDate.EditValue = Nothing
        Me.dtpContractEndDate.Location = New System.Drawing.Point(95, 52)
        Me.dtpContractEndDate.Name = "dtpContractEndDate"
        Me.dtpContractEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpContractEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpContractEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpContractEndDate.Size = New System.Drawing.Size(145, 20)
        Me.dtpContractEndDate.TabIndex = 1
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(9, 55)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(22, 13)
        Me.lblEndDate.TabIndex = 38
        Me.lblEndDate.Text = "End:"
        '
        'grpMainInfo
        '
        Me.grpMainInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMainInfo.AppearanceCaption.Options.UseFont = True
        Me.grpMainInfo.Controls.Add(Me.lblVendor)
        Me.grpMainInfo.Controls.Add(Me.QBVendor)
        Me.grpMainInfo.Controls.Add(Me.lblTag)
        Me.grpMainInfo.Controls.Add(Me.txtTag)
        Me.grpMainInfo.Controls.Add(Me.lblAltName)
        Me.grpMainInfo.Controls.Add(Me.txtAltName)
        Me.grpMainInfo.Controls.Add(Me.lblName)
        Me.grpMainInfo.Controls.Add(Me.txtName)
        Me.grpMainInfo.Location = New System.Drawing.Point(6, 6)
        Me.grpMainInfo.Name = "grpMainInfo"
        Me.grpMainInfo.Size = New System.Drawing.Size(633, 113)
        Me.grpMainInfo.TabIndex = 0
        Me.grpMainInfo.Text = "Main Information"
        '
        'lblVendor
        '
        Me.lblVendor.Location = New System.Drawing.Point(335, 84)
        Me.lblVendor.Name = "lblVendor"
        Me.lblVendor.Size = New System.Drawing.Size(38, 13)
        Me.lblVendor.TabIndex = 50
        Me.lblVendor.Text = "Vendor:"
        '
        'QBVendor
        '
        Me.QBVendor.EditValue = -1
        Me.QBVendor.Location = New System.Drawing.Point(385, 81)
        Me.QBVendor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.QBVendor.Name = "QBVendor"
        Me.QBVendor.QBActiveOnly = True
        Me.QBVendor.QBEnabled = True
        Me.QBVendor.QBParam1 = -1
        Me.QBVendor.QBParam2 = 4
        Me.QBVendor.QBText = ""
        Me.QBVendor.QBType = LORSAZO.Model.Common.ListType.VendorsCRM
        Me.QBVendor.QBView = LORSAZO.QuickBrowseView.ListView
        Me.QBVendor.Size = New System.Drawing.Size(241, 20)
        Me.QBVendor.TabIndex = 49
        Me.QBVendor.TextFontSize = 8.25!
        '
        'lblTag
        '
        Me.lblTag.Location = New System.Drawing.Point(10, 84)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(22, 13)
        Me.lblTag.TabIndex = 48
        Me.lblTag.Text = "Tag:"
        '
        'txtTag
        '
        Me.txtTag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTag.Location = New System.Drawing.Point(80, 81)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(236, 20)
        Me.txtTag.TabIndex = 2
        '
        'lblAltName
        '
        Me.lblAltName.Location = New System.Drawing.Point(10, 58)
        Me.lblAltName.Name = "lblAltName"
        Me.lblAltName.Size = New System.Drawing.Size(51, 13)
        Me.lblAltName.TabIndex = 46
        Me.lblAltName.Text = "Alt. Name:"
        '
        'txtAltName
        '
        Me.txtAltName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltName.Location = New System.Drawing.Point(80, 55)
        Me.txtAltName.Name = "txtAltName"
        Me.txtAltName.Size = New System.Drawing.Size(546, 20)
        Me.txtAltName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 32)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 44
        Me.lblName.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(80, 29)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(546, 20)
        Me.txtName.TabIndex = 0
        '
        'grpAddress
        '
        Me.grpAddress.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpAddress.AppearanceCaption.Options.UseFont = True
        Me.grpAddress.Controls.Add(Me.txtAddressLine1)
        Me.grpAddress.Location = New System.Drawing.Point(6, 375)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(633, 56)
        Me.grpAddress.TabIndex = 6
        Me.grpAddress.Text = "Address"
        '
        'txtAddressLine1
        '
        Me.txtAddressLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddressLine1.Location = New System.Drawing.Point(5, 29)
        Me.txtAddressLine1.Name = "txtAddressLine1"
        Me.txtAddressLine1.Size = New System.Drawing.Size(621, 20)
        Me.txtAddressLine1.TabIndex = 0
        '
        'grpPersonalInfo
        '
        Me.grpPersonalInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPersonalInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPersonalInfo.Controls.Add(Me.ddlNationality)
        Me.grpPersonalInfo.Controls.Add(Me.lblPOB)
        Me.grpPersonalInfo.Controls.Add(Me.lblNationality)
        Me.grpPersonalInfo.Controls.Add(Me.txtPOB)
        Me.grpPersonalInfo.Controls.Add(Me.rdoGender)
        Me.grpPersonalInfo.Controls.Add(Me.lblGender)
        Me.grpPersonalInfo.Controls.Add(Me.lblDOB)
        Me.grpPersonalInfo.Controls.Add(Me.dtpDOB)
        Me.grpPersonalInfo.Location = New System.Drawing.Point(390, 125)
        Me.grpPersonalInfo.Name = "grpPersonalInfo"
        Me.grpPersonalInfo.Size = New System.Drawing.Size(249, 130)
        Me.grpPersonalInfo.TabIndex = 3
        Me.grpPersonalInfo.Text = "Personal Info."
        '
        'ddlNationality
        '
        Me.ddlNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlNationality.Location = New System.Drawing.Point(97, 101)
        Me.ddlNationality.Name = "ddlNationality"
        Me.ddlNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlNationality.Properties.NullText = ""
        Me.ddlNationality.Properties.ShowHeader = False
        Me.ddlNationality.Size = New System.Drawing.Size(145, 20)
        Me.ddlNationality.TabIndex = 3
        '
        'lblPOB
        '
        Me.lblPOB.Location = New System.Drawing.Point(10, 78)
        Me.lblPOB.Name = "lblPOB"
        Me.lblPOB.Size = New System.Drawing.Size(67, 13)
        Me.lblPOB.TabIndex = 68
        Me.lblPOB.Text = "Place of Birth:"
        '
        'lblNationality
        '
        Me.lblNationality.Location = New System.Drawing.Point(9, 104)
        Me.lblNationality.Name = "lblNationality"
        Me.lblNationality.Size = New System.Drawing.Size(55, 13)
        Me.lblNationality.TabIndex = 37
        Me.lblNationality.Text = "Nationality:"
        '
        'txtPOB
        '
        Me.txtPOB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPOB.Location = New System.Drawing.Point(97, 75)
        Me.txtPOB.Name = "txtPOB"
        Me.txtPOB.Size = New System.Drawing.Size(145, 20)
        Me.txtPOB.TabIndex = 2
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
        Me.lblGender.Location = New System.Drawing.Point(11, 27)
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
        Me.dtpDOB.Location = New System.Drawing.Point(97, 49)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDOB.Size = New System.Drawing.Size(145, 20)
        Me.dtpDOB.TabIndex = 1
        '
        'grpContactInfo
        '
        Me.grpContactInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContactInfo.AppearanceCaption.Options.UseFont = True
        Me.grpContactInfo.Controls.Add(Me.txtEmail)
        Me.grpContactInfo.Controls.Add(Me.txtMobileNo)
        Me.grpContactInfo.Controls.Add(Me.txtAltMobileNo)
        Me.grpContactInfo.Controls.Add(Me.lblAltNo)
        Me.grpContactInfo.Controls.Add(Me.lblEmail)
        Me.grpContactInfo.Controls.Add(Me.lblMobileNo)
        Me.grpContactInfo.Location = New System.Drawing.Point(6, 260)
        Me.grpContactInfo.Name = "grpContactInfo"
        Me.grpContactInfo.Size = New System.Drawing.Size(380, 109)
        Me.grpContactInfo.TabIndex = 4
        Me.grpContactInfo.Text = "Contact Info"
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(128, 78)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(245, 20)
        Me.txtEmail.TabIndex = 2
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobileNo.Location = New System.Drawing.Point(129, 26)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(245, 20)
        Me.txtMobileNo.TabIndex = 0
        '
        'txtAltMobileNo
        '
        Me.txtAltMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltMobileNo.Location = New System.Drawing.Point(129, 52)
        Me.txtAltMobileNo.Name = "txtAltMobileNo"
        Me.txtAltMobileNo.Size = New System.Drawing.Size(245, 20)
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
        Me.grpIdentity.Location = New System.Drawing.Point(6, 125)
        Me.grpIdentity.Name = "grpIdentity"
        Me.grpIdentity.Size = New System.Drawing.Size(187, 130)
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
        Me.txtIdNumber.Location = New System.Drawing.Point(80, 52)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(101, 20)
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
        Me.ddlIdType.Location = New System.Drawing.Point(80, 26)
        Me.ddlIdType.Name = "ddlIdType"
        Me.ddlIdType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIdType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlIdType.Properties.NullText = ""
        Me.ddlIdType.Properties.ShowHeader = False
        Me.ddlIdType.Size = New System.Drawing.Size(101, 20)
        Me.ddlIdType.TabIndex = 0
        '
        'dtpIdExpiryDate
        '
        Me.dtpIdExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpIdExpiryDate.EditValue = Nothing
        Me.dtpIdExpiryDate.Location = New System.Drawing.Point(80, 78)
        Me.dtpIdExpiryDate.Name = "dtpIdExpiryDate"
        Me.dtpIdExpiryDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpIdExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIdExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIdExpiryDate.Size = New System.Drawing.Size(101, 20)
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
        Me.grpPassport.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPassport.AppearanceCaption.Options.UseFont = True
        Me.grpPassport.Controls.Add(Me.lblPassportNo)
        Me.grpPassport.Controls.Add(Me.txtPassportNo)
        Me.grpPassport.Controls.Add(Me.lblType2)
        Me.grpPassport.Controls.Add(Me.ddlPassportType)
        Me.grpPassport.Controls.Add(Me.dtpPassportExpiryDate)
        Me.grpPassport.Controls.Add(Me.dtpPassportIssueDate)
        Me.grpPassport.Controls.Add(Me.lblIssueDate)
        Me.grpPassport.Controls.Add(Me.lblExpiryDate2)
        Me.grpPassport.Location = New System.Drawing.Point(198, 125)
        Me.grpPassport.Name = "grpPassport"
        Me.grpPassport.Size = New System.Drawing.Size(187, 130)
        Me.grpPassport.TabIndex = 2
        Me.grpPassport.Text = "Passport"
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
        Me.txtPassportNo.Location = New System.Drawing.Point(80, 52)
        Me.txtPassportNo.Name = "txtPassportNo"
        Me.txtPassportNo.Size = New System.Drawing.Size(101, 20)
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
        Me.ddlPassportType.Location = New System.Drawing.Point(80, 26)
        Me.ddlPassportType.Name = "ddlPassportType"
        Me.ddlPassportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPassportType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPassportType.Properties.NullText = ""
        Me.ddlPassportType.Properties.ShowHeader = False
        Me.ddlPassportType.Size = New System.Drawing.Size(101, 20)
        Me.ddlPassportType.TabIndex = 0
        '
        'dtpPassportExpiryDate
        '
        Me.dtpPassportExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPassportExpiryDate.EditValue = Nothing
        Me.dtpPassportExpiryDate.Location = New System.Drawing.Point(80, 104)
        Me.dtpPassportExpiryDate.Name = "dtpPassportExpiryDate"
        Me.dtpPassportExpiryDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPassportExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportExpiryDate.Size = New System.Drawing.Size(101, 20)
        Me.dtpPassportExpiryDate.TabIndex = 3
        '
        'dtpPassportIssueDate
        '
        Me.dtpPassportIssueDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPassportIssueDate.EditValue = Nothing
        Me.dtpPassportIssueDate.Location = New System.Drawing.Point(80, 78)
        Me.dtpPassportIssueDate.Name = "dtpPassportIssueDate"
        Me.dtpPassportIssueDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPassportIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPassportIssueDate.Size = New System.Drawing.Size(101, 20)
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
        'tabCustody
        '
        Me.tabCustody.Controls.Add(Me.grdFACustody)
        Me.tabCustody.Name = "tabCustody"
        Me.tabCustody.Size = New System.Drawing.Size(646, 435)
        Me.tabCustody.Text = "Custody"
        '
        'grdFACustody
        '
        Me.grdFACustody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFACustody.Location = New System.Drawing.Point(0, 0)
        Me.grdFACustody.MainView = Me.GridView1
        Me.grdFACustody.Name = "grdFACustody"
        Me.grdFACustody.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemSpinEdit1})
        Me.grdFACustody.Size = New System.Drawing.Size(646, 435)
        Me.grdFACustody.TabIndex = 5
        Me.grdFACustody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemName, Me.colSerialNo2, Me.colBarcodeNo, Me.colNote2, Me.colFromDate2, Me.colToDate2})
        Me.GridView1.GridControl = Me.grdFACustody
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colItemName
        '
        Me.colItemName.Caption = "Item"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.Visible = True
        Me.colItemName.VisibleIndex = 0
        Me.colItemName.Width = 155
        '
        'colSerialNo2
        '
        Me.colSerialNo2.Caption = "Serial #"
        Me.colSerialNo2.FieldName = "SerialNo"
        Me.colSerialNo2.Name = "colSerialNo2"
        Me.colSerialNo2.Visible = True
        Me.colSerialNo2.VisibleIndex = 1
        Me.colSerialNo2.Width = 91
        '
        'colBarcodeNo
        '
        Me.colBarcodeNo.Caption = "Barcode #"
        Me.colBarcodeNo.FieldName = "BarcodeNo"
        Me.colBarcodeNo.Name = "colBarcodeNo"
        Me.colBarcodeNo.Visible = True
        Me.colBarcodeNo.VisibleIndex = 2
        Me.colBarcodeNo.Width = 77
        '
        'colNote2
        '
        Me.colNote2.Caption = "Note"
        Me.colNote2.FieldName = "Note"
        Me.colNote2.Name = "colNote2"
        Me.colNote2.Visible = True
        Me.colNote2.VisibleIndex = 3
        Me.colNote2.Width = 158
        '
        'colFromDate2
        '
        Me.colFromDate2.Caption = "From Date"
        Me.colFromDate2.FieldName = "FromDate"
        Me.colFromDate2.Name = "colFromDate2"
        Me.colFromDate2.Visible = True
        Me.colFromDate2.VisibleIndex = 4
        Me.colFromDate2.Width = 79
        '
        'colToDate2
        '
        Me.colToDate2.Caption = "To Date"
        Me.colToDate2.FieldName = "ToDate"
        Me.colToDate2.Name = "colToDate2"
        Me.colToDate2.Visible = True
        Me.colToDate2.VisibleIndex = 5
        Me.colToDate2.Width = 101
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ShowLines = False
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(646, 435)
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1._CompanyId = 0
        Me.DocumentsCtrl1.DMSDocumentId = ""
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.DocumentsReadOnly = False
        Me.DocumentsCtrl1.FolderId = -1
        Me.DocumentsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "hrEmployee"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(646, 435)
        Me.DocumentsCtrl1.TabIndex = 1
        '
        'tabNote
        '
        Me.tabNote.Controls.Add(Me.txtNote)
        Me.tabNote.Name = "tabNote"
        Me.tabNote.Size = New System.Drawing.Size(646, 435)
        Me.tabNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(5, 5)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(636, 425)
        Me.txtNote.TabIndex = 0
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(659, 526)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'FACustodianFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(659, 526)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FACustodianFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custodian"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.grpContract, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContract.ResumeLayout(False)
        Me.grpContract.PerformLayout()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContractStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContractStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContractEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContractEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMainInfo.ResumeLayout(False)
        Me.grpMainInfo.PerformLayout()
        CType(Me.txtTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddress.ResumeLayout(False)
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPersonalInfo.ResumeLayout(False)
        Me.grpPersonalInfo.PerformLayout()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpContactInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContactInfo.ResumeLayout(False)
        Me.grpContactInfo.PerformLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIdentity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIdentity.ResumeLayout(False)
        Me.grpIdentity.PerformLayout()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIdExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIdExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPassport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPassport.ResumeLayout(False)
        Me.grpPassport.PerformLayout()
        CType(Me.txtPassportNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPassportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPassportExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPassportIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPassportIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCustody.ResumeLayout(False)
        CType(Me.grdFACustody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDocuments.ResumeLayout(False)
        Me.tabNote.ResumeLayout(False)
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents grpPersonalInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ddlNationality As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblPOB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNationality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPOB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rdoGender As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblGender As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDOB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDOB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grpContactInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpIdentity As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlIdType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpIdExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblExpiryDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpPassport As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPassportNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassportNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblType2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPassportType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpPassportExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpPassportIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpiryDate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpAddress As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpMainInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents grpContract As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpContractStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpContractEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabCustody As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdFACustody As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colItemName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerialNo2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcodeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFromDate2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToDate2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTag As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabNote As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblVendor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QBVendor As LORSAZO.QBrowseFieldCtrl
End Class
