<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyFrm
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
        Dim CorporateProfile1 As LORSAZO.Model.Common.CorporateProfile = New LORSAZO.Model.Common.CorporateProfile()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompanyFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.CorporateProfileCtrl1 = New LORSAZO.CorporateProfileCtrl()
        Me.tabSetup = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClone = New DevExpress.XtraEditors.SimpleButton()
        Me.qbDefaultBankAccount = New LORSAZO.QBrowseFieldCtrl()
        Me.lblDefaultBankAccount = New DevExpress.XtraEditors.LabelControl()
        Me.grpSample = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblHeading = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrimary = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecondary = New DevExpress.XtraEditors.LabelControl()
        Me.clrSecondaryForeColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lblSecondaryForeColor = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrimaryForeColor = New DevExpress.XtraEditors.LabelControl()
        Me.clrPrimaryForeColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.clrSecondaryColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.ddlLCCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSecondaryColor = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeading1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrimaryColor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.clrHeading = New DevExpress.XtraEditors.ColorPickEdit()
        Me.clrPrimaryColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.tabLetterHead = New DevExpress.XtraTab.XtraTabPage()
        Me.phoLetterHead = New LORSAZO.PhotoCtl()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.txtPublicGUID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabSetup.SuspendLayout()
        CType(Me.grpSample, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSample.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.clrSecondaryForeColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrPrimaryForeColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrSecondaryColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLCCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrHeading.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrPrimaryColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLetterHead.SuspendLayout()
        Me.tabDocuments.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPublicGUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(736, 407)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabSetup, Me.tabLetterHead, Me.tabDocuments})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.CorporateProfileCtrl1)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(730, 379)
        Me.tabGeneral.Text = "General"
        '
        'CorporateProfileCtrl1
        '
        Me.CorporateProfileCtrl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CorporateProfile1.AddressLine1 = ""
        CorporateProfile1.AddressLine2 = ""
        CorporateProfile1.AddressTypeId = 1
        CorporateProfile1.AltAddressLine1 = ""
        CorporateProfile1.AltAddressLine2 = ""
        CorporateProfile1.AltCorporateName = ""
        CorporateProfile1.AltLOB = ""
        CorporateProfile1.AltPhoneNo = ""
        CorporateProfile1.AreaId = -1
        CorporateProfile1.AreaName = ""
        CorporateProfile1.Block = ""
        CorporateProfile1.Building = ""
        CorporateProfile1.ContactEmail = ""
        CorporateProfile1.ContactExtension = ""
        CorporateProfile1.ContactFirstName = ""
        CorporateProfile1.ContactJobTitle = ""
        CorporateProfile1.ContactLastName = ""
        CorporateProfile1.ContactMobileNo = ""
        CorporateProfile1.ContactPhoneNo = ""
        CorporateProfile1.ContactTitleId = 0
        CorporateProfile1.CorporateId = -1
        CorporateProfile1.CorporateInfo = ""
        CorporateProfile1.CorporateName = ""
        CorporateProfile1.CountryId = -1
        CorporateProfile1.CountryName = ""
        CorporateProfile1.Email = ""
        CorporateProfile1.FaxNo = ""
        CorporateProfile1.FileBoxNo = ""
        CorporateProfile1.Floor = ""
        CorporateProfile1.IdNumber = ""
        CorporateProfile1.LOB = ""
        CorporateProfile1.Logo = New Byte(-1) {}
        CorporateProfile1.Note = ""
        CorporateProfile1.Office = ""
        CorporateProfile1.PhoneNo = ""
        CorporateProfile1.RefId = 0
        CorporateProfile1.RefName = Nothing
        CorporateProfile1.Street = ""
        CorporateProfile1.Website = ""
        Me.CorporateProfileCtrl1.Profile = CorporateProfile1
        Me.CorporateProfileCtrl1.Location = New System.Drawing.Point(3, 5)
        Me.CorporateProfileCtrl1.Name = "CorporateProfileCtrl1"
        Me.CorporateProfileCtrl1.Size = New System.Drawing.Size(724, 374)
        Me.CorporateProfileCtrl1.TabIndex = 0
        '
        'tabSetup
        '
        Me.tabSetup.Controls.Add(Me.LabelControl1)
        Me.tabSetup.Controls.Add(Me.txtPublicGUID)
        Me.tabSetup.Controls.Add(Me.btnClone)
        Me.tabSetup.Controls.Add(Me.qbDefaultBankAccount)
        Me.tabSetup.Controls.Add(Me.lblDefaultBankAccount)
        Me.tabSetup.Controls.Add(Me.grpSample)
        Me.tabSetup.Controls.Add(Me.clrSecondaryForeColor)
        Me.tabSetup.Controls.Add(Me.lblSecondaryForeColor)
        Me.tabSetup.Controls.Add(Me.lblPrimaryForeColor)
        Me.tabSetup.Controls.Add(Me.clrPrimaryForeColor)
        Me.tabSetup.Controls.Add(Me.clrSecondaryColor)
        Me.tabSetup.Controls.Add(Me.ddlLCCurrency)
        Me.tabSetup.Controls.Add(Me.lblSecondaryColor)
        Me.tabSetup.Controls.Add(Me.lblHeading1)
        Me.tabSetup.Controls.Add(Me.lblPrimaryColor)
        Me.tabSetup.Controls.Add(Me.lblCurrency)
        Me.tabSetup.Controls.Add(Me.clrHeading)
        Me.tabSetup.Controls.Add(Me.clrPrimaryColor)
        Me.tabSetup.Name = "tabSetup"
        Me.tabSetup.Size = New System.Drawing.Size(730, 379)
        Me.tabSetup.Text = "Setup"
        '
        'btnClone
        '
        Me.btnClone.ImageOptions.Image = CType(resources.GetObject("btnClone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClone.Location = New System.Drawing.Point(131, 97)
        Me.btnClone.Name = "btnClone"
        Me.btnClone.Size = New System.Drawing.Size(271, 43)
        Me.btnClone.TabIndex = 29
        Me.btnClone.Text = "New Company Setup"
        '
        'qbDefaultBankAccount
        '
        Me.qbDefaultBankAccount.EditValue = -1
        Me.qbDefaultBankAccount.Location = New System.Drawing.Point(131, 44)
        Me.qbDefaultBankAccount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.qbDefaultBankAccount.Name = "qbDefaultBankAccount"
        Me.qbDefaultBankAccount.QBActiveOnly = True
        Me.qbDefaultBankAccount.QBEnabled = True
        Me.qbDefaultBankAccount.QBParam1 = CType(1, Long)
        Me.qbDefaultBankAccount.QBParam2 = CType(-1, Long)
        Me.qbDefaultBankAccount.QBText = ""
        Me.qbDefaultBankAccount.QBType = LORSAZO.Model.Common.ListType.FinBanks
        Me.qbDefaultBankAccount.QBView = QuickBrowseView.ListView
        Me.qbDefaultBankAccount.Size = New System.Drawing.Size(271, 20)
        Me.qbDefaultBankAccount.TabIndex = 28
        Me.qbDefaultBankAccount.TextFontSize = 8.25!
        '
        'lblDefaultBankAccount
        '
        Me.lblDefaultBankAccount.Location = New System.Drawing.Point(10, 48)
        Me.lblDefaultBankAccount.Name = "lblDefaultBankAccount"
        Me.lblDefaultBankAccount.Size = New System.Drawing.Size(107, 13)
        Me.lblDefaultBankAccount.TabIndex = 27
        Me.lblDefaultBankAccount.Text = "Default Bank Account:"
        '
        'grpSample
        '
        Me.grpSample.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSample.Appearance.Options.UseBackColor = True
        Me.grpSample.Controls.Add(Me.PanelControl1)
        Me.grpSample.Location = New System.Drawing.Point(419, 145)
        Me.grpSample.Name = "grpSample"
        Me.grpSample.Size = New System.Drawing.Size(295, 139)
        Me.grpSample.TabIndex = 26
        Me.grpSample.Text = "Sample"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblHeading)
        Me.PanelControl1.Controls.Add(Me.lblPrimary)
        Me.PanelControl1.Controls.Add(Me.lblSecondary)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(291, 117)
        Me.PanelControl1.TabIndex = 27
        '
        'lblHeading
        '
        Me.lblHeading.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.lblHeading.Appearance.Options.UseFont = True
        Me.lblHeading.Location = New System.Drawing.Point(10, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(89, 25)
        Me.lblHeading.TabIndex = 19
        Me.lblHeading.Text = "HEADING"
        '
        'lblPrimary
        '
        Me.lblPrimary.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPrimary.Location = New System.Drawing.Point(50, 44)
        Me.lblPrimary.Name = "lblPrimary"
        Me.lblPrimary.Size = New System.Drawing.Size(217, 24)
        Me.lblPrimary.TabIndex = 19
        Me.lblPrimary.Text = "   Primary Heading"
        '
        'lblSecondary
        '
        Me.lblSecondary.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSecondary.Location = New System.Drawing.Point(79, 74)
        Me.lblSecondary.Name = "lblSecondary"
        Me.lblSecondary.Size = New System.Drawing.Size(188, 24)
        Me.lblSecondary.TabIndex = 19
        Me.lblSecondary.Text = "   Secondary Heading"
        '
        'clrSecondaryForeColor
        '
        Me.clrSecondaryForeColor.EditValue = System.Drawing.Color.Empty
        Me.clrSecondaryForeColor.Location = New System.Drawing.Point(530, 119)
        Me.clrSecondaryForeColor.Name = "clrSecondaryForeColor"
        Me.clrSecondaryForeColor.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrSecondaryForeColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrSecondaryForeColor.Size = New System.Drawing.Size(184, 20)
        Me.clrSecondaryForeColor.TabIndex = 25
        '
        'lblSecondaryForeColor
        '
        Me.lblSecondaryForeColor.Location = New System.Drawing.Point(419, 122)
        Me.lblSecondaryForeColor.Name = "lblSecondaryForeColor"
        Me.lblSecondaryForeColor.Size = New System.Drawing.Size(108, 13)
        Me.lblSecondaryForeColor.TabIndex = 22
        Me.lblSecondaryForeColor.Text = "Secondary Font Color:"
        '
        'lblPrimaryForeColor
        '
        Me.lblPrimaryForeColor.Location = New System.Drawing.Point(419, 70)
        Me.lblPrimaryForeColor.Name = "lblPrimaryForeColor"
        Me.lblPrimaryForeColor.Size = New System.Drawing.Size(93, 13)
        Me.lblPrimaryForeColor.TabIndex = 23
        Me.lblPrimaryForeColor.Text = "Primary Font Color:"
        '
        'clrPrimaryForeColor
        '
        Me.clrPrimaryForeColor.EditValue = System.Drawing.Color.Empty
        Me.clrPrimaryForeColor.Location = New System.Drawing.Point(530, 67)
        Me.clrPrimaryForeColor.Name = "clrPrimaryForeColor"
        Me.clrPrimaryForeColor.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrPrimaryForeColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrPrimaryForeColor.Size = New System.Drawing.Size(186, 20)
        Me.clrPrimaryForeColor.TabIndex = 24
        '
        'clrSecondaryColor
        '
        Me.clrSecondaryColor.EditValue = System.Drawing.Color.Empty
        Me.clrSecondaryColor.Location = New System.Drawing.Point(530, 93)
        Me.clrSecondaryColor.Name = "clrSecondaryColor"
        Me.clrSecondaryColor.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrSecondaryColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrSecondaryColor.Size = New System.Drawing.Size(186, 20)
        Me.clrSecondaryColor.TabIndex = 21
        '
        'ddlLCCurrency
        '
        Me.ddlLCCurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlLCCurrency.Location = New System.Drawing.Point(131, 15)
        Me.ddlLCCurrency.Name = "ddlLCCurrency"
        Me.ddlLCCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLCCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlLCCurrency.Properties.NullText = ""
        Me.ddlLCCurrency.Properties.ShowHeader = False
        Me.ddlLCCurrency.Size = New System.Drawing.Size(271, 20)
        Me.ddlLCCurrency.TabIndex = 18
        '
        'lblSecondaryColor
        '
        Me.lblSecondaryColor.Location = New System.Drawing.Point(419, 96)
        Me.lblSecondaryColor.Name = "lblSecondaryColor"
        Me.lblSecondaryColor.Size = New System.Drawing.Size(83, 13)
        Me.lblSecondaryColor.TabIndex = 19
        Me.lblSecondaryColor.Text = "Secondary Color:"
        '
        'lblHeading1
        '
        Me.lblHeading1.Location = New System.Drawing.Point(419, 18)
        Me.lblHeading1.Name = "lblHeading1"
        Me.lblHeading1.Size = New System.Drawing.Size(43, 13)
        Me.lblHeading1.TabIndex = 19
        Me.lblHeading1.Text = "Heading:"
        '
        'lblPrimaryColor
        '
        Me.lblPrimaryColor.Location = New System.Drawing.Point(419, 44)
        Me.lblPrimaryColor.Name = "lblPrimaryColor"
        Me.lblPrimaryColor.Size = New System.Drawing.Size(68, 13)
        Me.lblPrimaryColor.TabIndex = 19
        Me.lblPrimaryColor.Text = "Primary Color:"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(10, 18)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(48, 13)
        Me.lblCurrency.TabIndex = 19
        Me.lblCurrency.Text = "Currency:"
        '
        'clrHeading
        '
        Me.clrHeading.EditValue = System.Drawing.Color.Empty
        Me.clrHeading.Location = New System.Drawing.Point(530, 15)
        Me.clrHeading.Name = "clrHeading"
        Me.clrHeading.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrHeading.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrHeading.Size = New System.Drawing.Size(186, 20)
        Me.clrHeading.TabIndex = 20
        '
        'clrPrimaryColor
        '
        Me.clrPrimaryColor.EditValue = System.Drawing.Color.Empty
        Me.clrPrimaryColor.Location = New System.Drawing.Point(530, 41)
        Me.clrPrimaryColor.Name = "clrPrimaryColor"
        Me.clrPrimaryColor.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrPrimaryColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrPrimaryColor.Size = New System.Drawing.Size(186, 20)
        Me.clrPrimaryColor.TabIndex = 20
        '
        'tabLetterHead
        '
        Me.tabLetterHead.Controls.Add(Me.phoLetterHead)
        Me.tabLetterHead.Name = "tabLetterHead"
        Me.tabLetterHead.Size = New System.Drawing.Size(730, 379)
        Me.tabLetterHead.Text = "Letter Head"
        '
        'phoLetterHead
        '
        Me.phoLetterHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.phoLetterHead.EnablePreview = False
        Me.phoLetterHead.Image = Nothing
        Me.phoLetterHead.Location = New System.Drawing.Point(0, 0)
        Me.phoLetterHead.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.phoLetterHead.Name = "phoLetterHead"
        Me.phoLetterHead.Photo = New Byte(-1) {}
        Me.phoLetterHead.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.phoLetterHead.Size = New System.Drawing.Size(730, 379)
        Me.phoLetterHead.TabIndex = 1
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(730, 379)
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
        Me.DocumentsCtrl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "coCompany"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(730, 379)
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(743, 471)
        Me.DetailsBarCtl1.TabIndex = 3
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'txtPublicGUID
        '
        Me.txtPublicGUID.Location = New System.Drawing.Point(131, 71)
        Me.txtPublicGUID.Name = "txtPublicGUID"
        Me.txtPublicGUID.Properties.ReadOnly = True
        Me.txtPublicGUID.Size = New System.Drawing.Size(271, 20)
        Me.txtPublicGUID.TabIndex = 30
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 73)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 31
        Me.LabelControl1.Text = "Public GUID:"
        '
        'CompanyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 471)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CompanyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabSetup.ResumeLayout(False)
        Me.tabSetup.PerformLayout()
        CType(Me.grpSample, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSample.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.clrSecondaryForeColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrPrimaryForeColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrSecondaryColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLCCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrHeading.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrPrimaryColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLetterHead.ResumeLayout(False)
        Me.tabDocuments.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPublicGUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlLCCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabSetup As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents clrSecondaryColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblSecondaryColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrimaryColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrPrimaryColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents grpSample As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrimary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecondary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrSecondaryForeColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblSecondaryForeColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrimaryForeColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrPrimaryForeColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblHeading1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrHeading As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents qbDefaultBankAccount As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblDefaultBankAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabLetterHead As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents phoLetterHead As PhotoCtl
    Friend WithEvents CorporateProfileCtrl1 As LORSAZO.CorporateProfileCtrl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPublicGUID As DevExpress.XtraEditors.TextEdit
End Class
