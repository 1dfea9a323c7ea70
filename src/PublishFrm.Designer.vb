<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PublishFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PublishFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabBody = New DevExpress.XtraTab.XtraTabPage()
        Me.RichEditCtrl1 = New LORSAZO.RichEditCtrl()
        Me.tabBodyHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtBodyHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.tabRecepients = New DevExpress.XtraTab.XtraTabPage()
        Me.btnValidateEmails = New DevExpress.XtraEditors.SimpleButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAddEmployees = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddCandidates = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddVendors = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddUsers = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddProspects = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddLeads = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddCustomers = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.grdRecepients = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRefNameIcon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colRecordName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabAttachments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblDays = New DevExpress.XtraEditors.LabelControl()
        Me.lblFor = New DevExpress.XtraEditors.LabelControl()
        Me.txtPublishDays = New DevExpress.XtraEditors.SpinEdit()
        Me.dtpPublishDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblPublishDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.ddlPublishType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ddlDistributionMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.rdoPublishFormat = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabBody.SuspendLayout()
        Me.tabBodyHTML.SuspendLayout()
        CType(Me.txtBodyHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRecepients.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.grdRecepients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttachments.SuspendLayout()
        CType(Me.txtPublishDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPublishDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPublishDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPublishType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ddlDistributionMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPublishFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 104)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabBody
        Me.XtraTabControl1.Size = New System.Drawing.Size(963, 401)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBody, Me.tabBodyHTML, Me.tabRecepients, Me.tabAttachments})
        '
        'tabBody
        '
        Me.tabBody.Controls.Add(Me.RichEditCtrl1)
        Me.tabBody.Name = "tabBody"
        Me.tabBody.Size = New System.Drawing.Size(957, 373)
        Me.tabBody.Text = "Body"
        '
        'RichEditCtrl1
        '
        Me.RichEditCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.RichEditCtrl1.Name = "RichEditCtrl1"
        Me.RichEditCtrl1.Size = New System.Drawing.Size(957, 373)
        Me.RichEditCtrl1.TabIndex = 0
        '
        'tabBodyHTML
        '
        Me.tabBodyHTML.Controls.Add(Me.txtBodyHTML)
        Me.tabBodyHTML.Name = "tabBodyHTML"
        Me.tabBodyHTML.PageVisible = False
        Me.tabBodyHTML.Size = New System.Drawing.Size(957, 373)
        Me.tabBodyHTML.Text = "HTML Code"
        '
        'txtBodyHTML
        '
        Me.txtBodyHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBodyHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtBodyHTML.Name = "txtBodyHTML"
        Me.txtBodyHTML.Size = New System.Drawing.Size(957, 373)
        Me.txtBodyHTML.TabIndex = 0
        '
        'tabRecepients
        '
        Me.tabRecepients.Controls.Add(Me.btnValidateEmails)
        Me.tabRecepients.Controls.Add(Me.FlowLayoutPanel1)
        Me.tabRecepients.Controls.Add(Me.btnSend)
        Me.tabRecepients.Controls.Add(Me.grdRecepients)
        Me.tabRecepients.Name = "tabRecepients"
        Me.tabRecepients.Size = New System.Drawing.Size(957, 373)
        Me.tabRecepients.Text = "Receptients"
        '
        'btnValidateEmails
        '
        Me.btnValidateEmails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnValidateEmails.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnValidateEmails.Appearance.Options.UseFont = True
        Me.btnValidateEmails.Appearance.Options.UseTextOptions = True
        Me.btnValidateEmails.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnValidateEmails.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnValidateEmails.ImageOptions.SvgImage = CType(resources.GetObject("btnValidateEmails.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnValidateEmails.Location = New System.Drawing.Point(5, 279)
        Me.btnValidateEmails.Name = "btnValidateEmails"
        Me.btnValidateEmails.Size = New System.Drawing.Size(102, 31)
        Me.btnValidateEmails.TabIndex = 9
        Me.btnValidateEmails.Text = "Validate"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddEmployees)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddCandidates)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddVendors)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddUsers)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddProspects)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddLeads)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAddCustomers)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDeleteAll)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(5, 4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(109, 250)
        Me.FlowLayoutPanel1.TabIndex = 8
        '
        'btnAddEmployees
        '
        Me.btnAddEmployees.Appearance.Options.UseTextOptions = True
        Me.btnAddEmployees.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddEmployees.ImageOptions.Image = CType(resources.GetObject("btnAddEmployees.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddEmployees.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddEmployees.Location = New System.Drawing.Point(3, 3)
        Me.btnAddEmployees.Name = "btnAddEmployees"
        Me.btnAddEmployees.Size = New System.Drawing.Size(102, 26)
        Me.btnAddEmployees.TabIndex = 1
        Me.btnAddEmployees.Text = "Employees"
        Me.btnAddEmployees.Visible = False
        '
        'btnAddCandidates
        '
        Me.btnAddCandidates.Appearance.Options.UseTextOptions = True
        Me.btnAddCandidates.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddCandidates.ImageOptions.Image = CType(resources.GetObject("btnAddCandidates.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddCandidates.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddCandidates.Location = New System.Drawing.Point(3, 35)
        Me.btnAddCandidates.Name = "btnAddCandidates"
        Me.btnAddCandidates.Size = New System.Drawing.Size(102, 26)
        Me.btnAddCandidates.TabIndex = 5
        Me.btnAddCandidates.Text = "Candidates"
        Me.btnAddCandidates.Visible = False
        '
        'btnAddVendors
        '
        Me.btnAddVendors.Appearance.Options.UseTextOptions = True
        Me.btnAddVendors.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddVendors.ImageOptions.Image = CType(resources.GetObject("btnAddVendors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddVendors.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddVendors.Location = New System.Drawing.Point(3, 67)
        Me.btnAddVendors.Name = "btnAddVendors"
        Me.btnAddVendors.Size = New System.Drawing.Size(102, 26)
        Me.btnAddVendors.TabIndex = 6
        Me.btnAddVendors.Text = "Vendors"
        Me.btnAddVendors.Visible = False
        '
        'btnAddUsers
        '
        Me.btnAddUsers.Appearance.Options.UseTextOptions = True
        Me.btnAddUsers.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddUsers.ImageOptions.Image = CType(resources.GetObject("btnAddUsers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddUsers.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddUsers.Location = New System.Drawing.Point(3, 99)
        Me.btnAddUsers.Name = "btnAddUsers"
        Me.btnAddUsers.Size = New System.Drawing.Size(102, 26)
        Me.btnAddUsers.TabIndex = 2
        Me.btnAddUsers.Text = "Users"
        Me.btnAddUsers.Visible = False
        '
        'btnAddProspects
        '
        Me.btnAddProspects.Appearance.Options.UseTextOptions = True
        Me.btnAddProspects.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddProspects.ImageOptions.Image = CType(resources.GetObject("btnAddProspects.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddProspects.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddProspects.Location = New System.Drawing.Point(3, 131)
        Me.btnAddProspects.Name = "btnAddProspects"
        Me.btnAddProspects.Size = New System.Drawing.Size(102, 26)
        Me.btnAddProspects.TabIndex = 7
        Me.btnAddProspects.Text = "Prospects"
        Me.btnAddProspects.Visible = False
        '
        'btnAddLeads
        '
        Me.btnAddLeads.Appearance.Options.UseTextOptions = True
        Me.btnAddLeads.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddLeads.ImageOptions.Image = CType(resources.GetObject("btnAddLeads.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddLeads.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddLeads.Location = New System.Drawing.Point(3, 163)
        Me.btnAddLeads.Name = "btnAddLeads"
        Me.btnAddLeads.Size = New System.Drawing.Size(102, 26)
        Me.btnAddLeads.TabIndex = 4
        Me.btnAddLeads.Text = "Leads"
        Me.btnAddLeads.Visible = False
        '
        'btnAddCustomers
        '
        Me.btnAddCustomers.Appearance.Options.UseTextOptions = True
        Me.btnAddCustomers.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddCustomers.ImageOptions.Image = CType(resources.GetObject("btnAddCustomers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddCustomers.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAddCustomers.Location = New System.Drawing.Point(3, 195)
        Me.btnAddCustomers.Name = "btnAddCustomers"
        Me.btnAddCustomers.Size = New System.Drawing.Size(102, 26)
        Me.btnAddCustomers.TabIndex = 3
        Me.btnAddCustomers.Text = "Customers"
        Me.btnAddCustomers.Visible = False
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btnDeleteAll.Appearance.Options.UseForeColor = True
        Me.btnDeleteAll.Appearance.Options.UseTextOptions = True
        Me.btnDeleteAll.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnDeleteAll.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDeleteAll.ImageOptions.SvgImage = CType(resources.GetObject("btnDeleteAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDeleteAll.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDeleteAll.Location = New System.Drawing.Point(3, 227)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(102, 26)
        Me.btnDeleteAll.TabIndex = 8
        Me.btnDeleteAll.Text = "Delete All"
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSend.Appearance.Options.UseFont = True
        Me.btnSend.Appearance.Options.UseTextOptions = True
        Me.btnSend.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSend.Enabled = False
        Me.btnSend.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSend.ImageOptions.SvgImage = CType(resources.GetObject("btnSend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSend.Location = New System.Drawing.Point(5, 318)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(102, 50)
        Me.btnSend.TabIndex = 7
        Me.btnSend.Text = "Send"
        '
        'grdRecepients
        '
        Me.grdRecepients.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdRecepients.Location = New System.Drawing.Point(114, 5)
        Me.grdRecepients.MainView = Me.grdView
        Me.grdRecepients.Name = "grdRecepients"
        Me.grdRecepients.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.grdRecepients.Size = New System.Drawing.Size(838, 365)
        Me.grdRecepients.TabIndex = 0
        Me.grdRecepients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRefNameIcon, Me.colRecordName, Me.colEmail})
        Me.grdView.GridControl = Me.grdRecepients
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colRefNameIcon
        '
        Me.colRefNameIcon.Caption = " "
        Me.colRefNameIcon.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.colRefNameIcon.FieldName = "RefName"
        Me.colRefNameIcon.Name = "colRefNameIcon"
        Me.colRefNameIcon.Visible = True
        Me.colRefNameIcon.VisibleIndex = 0
        Me.colRefNameIcon.Width = 21
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "hrEmployee", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "hrCandidate", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "coCustomer", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "coVendor", 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "crLead", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "coUser", 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "crProspect", 6)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "candidate.png")
        Me.ImageCollection1.Images.SetKeyName(1, "customer.png")
        Me.ImageCollection1.Images.SetKeyName(2, "emploees.png")
        Me.ImageCollection1.Images.SetKeyName(3, "leads.png")
        Me.ImageCollection1.Images.SetKeyName(4, "users.png")
        Me.ImageCollection1.Images.SetKeyName(5, "vendors.png")
        Me.ImageCollection1.Images.SetKeyName(6, "prospects.png")
        '
        'colRecordName
        '
        Me.colRecordName.Caption = "Name"
        Me.colRecordName.FieldName = "RecordName"
        Me.colRecordName.Name = "colRecordName"
        Me.colRecordName.Visible = True
        Me.colRecordName.VisibleIndex = 1
        Me.colRecordName.Width = 235
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 2
        Me.colEmail.Width = 189
        '
        'tabAttachments
        '
        Me.tabAttachments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabAttachments.Name = "tabAttachments"
        Me.tabAttachments.Size = New System.Drawing.Size(957, 373)
        Me.tabAttachments.Text = "Attachments"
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
        Me.DocumentsCtrl1.RefName = "coPublish"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(957, 373)
        Me.DocumentsCtrl1.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(11, 38)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 22
        Me.lblType.Text = "Type:"
        '
        'lblDays
        '
        Me.lblDays.Location = New System.Drawing.Point(595, 38)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(31, 13)
        Me.lblDays.TabIndex = 21
        Me.lblDays.Text = "day(s)"
        '
        'lblFor
        '
        Me.lblFor.Location = New System.Drawing.Point(508, 38)
        Me.lblFor.Name = "lblFor"
        Me.lblFor.Size = New System.Drawing.Size(18, 13)
        Me.lblFor.TabIndex = 20
        Me.lblFor.Text = "for:"
        '
        'txtPublishDays
        '
        Me.txtPublishDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPublishDays.Location = New System.Drawing.Point(532, 35)
        Me.txtPublishDays.Name = "txtPublishDays"
        Me.txtPublishDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPublishDays.Size = New System.Drawing.Size(57, 20)
        Me.txtPublishDays.TabIndex = 19
        '
        'dtpPublishDate
        '
        Me.dtpPublishDate.EditValue = Nothing
        Me.dtpPublishDate.Location = New System.Drawing.Point(322, 35)
        Me.dtpPublishDate.Name = "dtpPublishDate"
        Me.dtpPublishDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPublishDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPublishDate.Size = New System.Drawing.Size(171, 20)
        Me.dtpPublishDate.TabIndex = 18
        '
        'lblPublishDate
        '
        Me.lblPublishDate.Location = New System.Drawing.Point(264, 38)
        Me.lblPublishDate.Name = "lblPublishDate"
        Me.lblPublishDate.Size = New System.Drawing.Size(52, 13)
        Me.lblPublishDate.TabIndex = 16
        Me.lblPublishDate.Text = "Publish on:"
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(11, 12)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(40, 13)
        Me.lblSubject.TabIndex = 12
        Me.lblSubject.Text = "Subject:"
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(61, 10)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(568, 20)
        Me.txtSubject.TabIndex = 1
        '
        'ddlPublishType
        '
        Me.ddlPublishType.Location = New System.Drawing.Point(61, 35)
        Me.ddlPublishType.Name = "ddlPublishType"
        Me.ddlPublishType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPublishType.Properties.PopupSizeable = True
        Me.ddlPublishType.Size = New System.Drawing.Size(171, 20)
        Me.ddlPublishType.TabIndex = 23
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(973, 533)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.ddlDistributionMethod)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.rdoPublishFormat)
        Me.PanelControl1.Controls.Add(Me.lblSubject)
        Me.PanelControl1.Controls.Add(Me.txtSubject)
        Me.PanelControl1.Controls.Add(Me.lblDays)
        Me.PanelControl1.Controls.Add(Me.dtpPublishDate)
        Me.PanelControl1.Controls.Add(Me.lblPublishDate)
        Me.PanelControl1.Controls.Add(Me.lblFor)
        Me.PanelControl1.Controls.Add(Me.ddlPublishType)
        Me.PanelControl1.Controls.Add(Me.txtPublishDays)
        Me.PanelControl1.Controls.Add(Me.lblType)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 36)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(962, 62)
        Me.PanelControl1.TabIndex = 9
        '
        'ddlDistributionMethod
        '
        Me.ddlDistributionMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlDistributionMethod.Location = New System.Drawing.Point(783, 10)
        Me.ddlDistributionMethod.Name = "ddlDistributionMethod"
        Me.ddlDistributionMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDistributionMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDistributionMethod.Properties.NullText = ""
        Me.ddlDistributionMethod.Properties.ShowHeader = False
        Me.ddlDistributionMethod.Size = New System.Drawing.Size(174, 20)
        Me.ddlDistributionMethod.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(673, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Distribution Method:"
        '
        'rdoPublishFormat
        '
        Me.rdoPublishFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoPublishFormat.Location = New System.Drawing.Point(783, 36)
        Me.rdoPublishFormat.Name = "rdoPublishFormat"
        Me.rdoPublishFormat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoPublishFormat.Properties.Appearance.Options.UseBackColor = True
        Me.rdoPublishFormat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoPublishFormat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Designer"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "HTML")})
        Me.rdoPublishFormat.Size = New System.Drawing.Size(171, 21)
        Me.rdoPublishFormat.TabIndex = 24
        '
        'PublishFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 533)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.MinimizeBox = False
        Me.Name = "PublishFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Publication"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabBody.ResumeLayout(False)
        Me.tabBodyHTML.ResumeLayout(False)
        CType(Me.txtBodyHTML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRecepients.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.grdRecepients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAttachments.ResumeLayout(False)
        CType(Me.txtPublishDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPublishDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPublishDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPublishType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ddlDistributionMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPublishFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblPublishDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPublishDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dtpPublishDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPublishType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents tabRecepients As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdRecepients As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRecordName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAddVendors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddCandidates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddLeads As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddCustomers As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddUsers As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddEmployees As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefNameIcon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tabAttachments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents tabBody As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RichEditCtrl1 As RichEditCtrl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rdoPublishFormat As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tabBodyHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtBodyHTML As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAddProspects As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlDistributionMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnValidateEmails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteAll As DevExpress.XtraEditors.SimpleButton
End Class
