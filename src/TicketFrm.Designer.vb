<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TicketFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TicketFrm))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.txtTicketNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblTicketNo = New DevExpress.XtraEditors.LabelControl()
        Me.ddlAssignedTo = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPriority = New DevExpress.XtraEditors.LabelControl()
        Me.lblAssignedTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ddlProgress = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblProgress = New DevExpress.XtraEditors.LabelControl()
        Me.grpDescription = New DevExpress.XtraEditors.GroupControl()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl()
        Me.dtpReportedOn = New DevExpress.XtraEditors.DateEdit()
        Me.lblReportedOn = New DevExpress.XtraEditors.LabelControl()
        Me.txtReportedBy = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.lblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.qbReportedBy = New LORSAZO.QBrowseFieldCtrl()
        Me.lblReportedBy = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPriority = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.tabAttachments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.tabComments = New DevExpress.XtraTab.XtraTabPage()
        Me.btnAddComment = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIsInternal = New DevExpress.XtraEditors.CheckEdit()
        Me.txtComment = New DevExpress.XtraEditors.TextEdit()
        Me.grdComments = New DevExpress.XtraGrid.GridControl()
        Me.grdvComments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCommentText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedByName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedAt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsInternal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtTicketNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAssignedTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDescription.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReportedOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReportedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttachments.SuspendLayout()
        Me.tabComments.SuspendLayout()
        CType(Me.chkIsInternal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdComments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvComments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(557, 280)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabAttachments, Me.tabComments})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtTicketNo)
        Me.tabGeneral.Controls.Add(Me.lblTicketNo)
        Me.tabGeneral.Controls.Add(Me.ddlAssignedTo)
        Me.tabGeneral.Controls.Add(Me.ddlCategory)
        Me.tabGeneral.Controls.Add(Me.lblPriority)
        Me.tabGeneral.Controls.Add(Me.lblAssignedTo)
        Me.tabGeneral.Controls.Add(Me.lblStatus)
        Me.tabGeneral.Controls.Add(Me.ddlProgress)
        Me.tabGeneral.Controls.Add(Me.lblProgress)
        Me.tabGeneral.Controls.Add(Me.grpDescription)
        Me.tabGeneral.Controls.Add(Me.lblCategory)
        Me.tabGeneral.Controls.Add(Me.dtpReportedOn)
        Me.tabGeneral.Controls.Add(Me.lblReportedOn)
        Me.tabGeneral.Controls.Add(Me.txtReportedBy)
        Me.tabGeneral.Controls.Add(Me.txtSubject)
        Me.tabGeneral.Controls.Add(Me.lblSubject)
        Me.tabGeneral.Controls.Add(Me.qbReportedBy)
        Me.tabGeneral.Controls.Add(Me.lblReportedBy)
        Me.tabGeneral.Controls.Add(Me.ddlPriority)
        Me.tabGeneral.Controls.Add(Me.ddlStatus)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(551, 252)
        Me.tabGeneral.Text = "General"
        '
        'txtTicketNo
        '
        Me.txtTicketNo.Location = New System.Drawing.Point(342, 39)
        Me.txtTicketNo.Name = "txtTicketNo"
        Me.txtTicketNo.Properties.ReadOnly = True
        Me.txtTicketNo.Size = New System.Drawing.Size(203, 20)
        Me.txtTicketNo.TabIndex = 89
        '
        'lblTicketNo
        '
        Me.lblTicketNo.Location = New System.Drawing.Point(277, 43)
        Me.lblTicketNo.Name = "lblTicketNo"
        Me.lblTicketNo.Size = New System.Drawing.Size(43, 13)
        Me.lblTicketNo.TabIndex = 88
        Me.lblTicketNo.Text = "Ticket #:"
        '
        'ddlAssignedTo
        '
        Me.ddlAssignedTo.Location = New System.Drawing.Point(96, 65)
        Me.ddlAssignedTo.Name = "ddlAssignedTo"
        Me.ddlAssignedTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAssignedTo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name4", "Name4")})
        Me.ddlAssignedTo.Properties.NullText = ""
        Me.ddlAssignedTo.Properties.ShowHeader = False
        Me.ddlAssignedTo.Size = New System.Drawing.Size(173, 20)
        Me.ddlAssignedTo.TabIndex = 87
        '
        'ddlCategory
        '
        Me.ddlCategory.Location = New System.Drawing.Point(96, 39)
        Me.ddlCategory.Name = "ddlCategory"
        Me.ddlCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCategory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCategory.Properties.NullText = ""
        Me.ddlCategory.Properties.ShowHeader = False
        Me.ddlCategory.Size = New System.Drawing.Size(173, 20)
        Me.ddlCategory.TabIndex = 86
        '
        'lblPriority
        '
        Me.lblPriority.Location = New System.Drawing.Point(8, 172)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(38, 13)
        Me.lblPriority.TabIndex = 85
        Me.lblPriority.Text = "Priority:"
        '
        'lblAssignedTo
        '
        Me.lblAssignedTo.Location = New System.Drawing.Point(8, 69)
        Me.lblAssignedTo.Name = "lblAssignedTo"
        Me.lblAssignedTo.Size = New System.Drawing.Size(60, 13)
        Me.lblAssignedTo.TabIndex = 83
        Me.lblAssignedTo.Text = "Assigned to:"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 224)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 81
        Me.lblStatus.Text = "Status:"
        '
        'ddlProgress
        '
        Me.ddlProgress.Location = New System.Drawing.Point(96, 195)
        Me.ddlProgress.Name = "ddlProgress"
        Me.ddlProgress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlProgress.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlProgress.Properties.NullText = ""
        Me.ddlProgress.Properties.ShowHeader = False
        Me.ddlProgress.Size = New System.Drawing.Size(173, 20)
        Me.ddlProgress.TabIndex = 7
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(8, 198)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(46, 13)
        Me.lblProgress.TabIndex = 80
        Me.lblProgress.Text = "Progress:"
        '
        'grpDescription
        '
        Me.grpDescription.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDescription.AppearanceCaption.Options.UseFont = True
        Me.grpDescription.Controls.Add(Me.txtDescription)
        Me.grpDescription.Location = New System.Drawing.Point(275, 68)
        Me.grpDescription.Name = "grpDescription"
        Me.grpDescription.Size = New System.Drawing.Size(270, 173)
        Me.grpDescription.TabIndex = 9
        Me.grpDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(2, 20)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(266, 151)
        Me.txtDescription.TabIndex = 0
        '
        'lblCategory
        '
        Me.lblCategory.Location = New System.Drawing.Point(8, 43)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(49, 13)
        Me.lblCategory.TabIndex = 75
        Me.lblCategory.Text = "Category:"
        '
        'dtpReportedOn
        '
        Me.dtpReportedOn.EditValue = Nothing
        Me.dtpReportedOn.Location = New System.Drawing.Point(96, 143)
        Me.dtpReportedOn.Name = "dtpReportedOn"
        Me.dtpReportedOn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpReportedOn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReportedOn.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReportedOn.Size = New System.Drawing.Size(173, 20)
        Me.dtpReportedOn.TabIndex = 5
        '
        'lblReportedOn
        '
        Me.lblReportedOn.Location = New System.Drawing.Point(8, 146)
        Me.lblReportedOn.Name = "lblReportedOn"
        Me.lblReportedOn.Size = New System.Drawing.Size(64, 13)
        Me.lblReportedOn.TabIndex = 73
        Me.lblReportedOn.Text = "Reported on:"
        '
        'txtReportedBy
        '
        Me.txtReportedBy.Location = New System.Drawing.Point(96, 117)
        Me.txtReportedBy.Name = "txtReportedBy"
        Me.txtReportedBy.Size = New System.Drawing.Size(173, 20)
        Me.txtReportedBy.TabIndex = 4
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(96, 13)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(449, 20)
        Me.txtSubject.TabIndex = 0
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(8, 16)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(40, 13)
        Me.lblSubject.TabIndex = 12
        Me.lblSubject.Text = "Subject:"
        '
        'qbReportedBy
        '
        Me.qbReportedBy.[EditValue] = -1
        Me.qbReportedBy.Location = New System.Drawing.Point(96, 91)
        Me.qbReportedBy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.qbReportedBy.Name = "qbReportedBy"
        Me.qbReportedBy.QBActiveOnly = True
        Me.qbReportedBy.QBEnabled = True
        Me.qbReportedBy.QBParam1 = -1
        Me.qbReportedBy.QBParam2 = -1
        Me.qbReportedBy.QBText = ""
        Me.qbReportedBy.QBType = LORSAZO.Model.Common.ListType.User
        Me.qbReportedBy.QBView = QuickBrowseView.ListView
        Me.qbReportedBy.Size = New System.Drawing.Size(172, 20)
        Me.qbReportedBy.TabIndex = 3
        Me.qbReportedBy.TextFontSize = 7.8!
        '
        'lblReportedBy
        '
        Me.lblReportedBy.Location = New System.Drawing.Point(8, 95)
        Me.lblReportedBy.Name = "lblReportedBy"
        Me.lblReportedBy.Size = New System.Drawing.Size(64, 13)
        Me.lblReportedBy.TabIndex = 14
        Me.lblReportedBy.Text = "Reported By:"
        '
        'ddlPriority
        '
        Me.ddlPriority.Location = New System.Drawing.Point(96, 169)
        Me.ddlPriority.Name = "ddlPriority"
        Me.ddlPriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPriority.Properties.PopupSizeable = True
        Me.ddlPriority.Size = New System.Drawing.Size(173, 20)
        Me.ddlPriority.TabIndex = 6
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(96, 221)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Size = New System.Drawing.Size(173, 20)
        Me.ddlStatus.TabIndex = 8
        '
        'tabAttachments
        '
        Me.tabAttachments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabAttachments.Name = "tabAttachments"
        Me.tabAttachments.Size = New System.Drawing.Size(551, 252)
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
        Me.DocumentsCtrl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "crTicket"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(551, 252)
        Me.DocumentsCtrl1.TabIndex = 0
        '
        'tabComments
        '
        Me.tabComments.Controls.Add(Me.btnAddComment)
        Me.tabComments.Controls.Add(Me.chkIsInternal)
        Me.tabComments.Controls.Add(Me.txtComment)
        Me.tabComments.Controls.Add(Me.grdComments)
        Me.tabComments.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tabComments.Name = "tabComments"
        Me.tabComments.Size = New System.Drawing.Size(551, 252)
        Me.tabComments.Text = "Comments"
        '
        'btnAddComment
        '
        Me.btnAddComment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddComment.ImageOptions.Image = CType(resources.GetObject("btnAddComment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddComment.Location = New System.Drawing.Point(523, 2)
        Me.btnAddComment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAddComment.Name = "btnAddComment"
        Me.btnAddComment.Size = New System.Drawing.Size(24, 19)
        Me.btnAddComment.TabIndex = 3
        '
        'chkIsInternal
        '
        Me.chkIsInternal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIsInternal.Location = New System.Drawing.Point(453, 4)
        Me.chkIsInternal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIsInternal.Name = "chkIsInternal"
        Me.chkIsInternal.Properties.Caption = "Internal"
        Me.chkIsInternal.Size = New System.Drawing.Size(64, 19)
        Me.chkIsInternal.TabIndex = 2
        Me.chkIsInternal.Visible = False
        '
        'txtComment
        '
        Me.txtComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComment.Location = New System.Drawing.Point(4, 3)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(444, 20)
        Me.txtComment.TabIndex = 1
        '
        'grdComments
        '
        Me.grdComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdComments.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GridLevelNode1.RelationName = "Level1"
        Me.grdComments.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdComments.Location = New System.Drawing.Point(4, 26)
        Me.grdComments.MainView = Me.grdvComments
        Me.grdComments.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grdComments.Name = "grdComments"
        Me.grdComments.Size = New System.Drawing.Size(543, 223)
        Me.grdComments.TabIndex = 0
        Me.grdComments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvComments})
        '
        'grdvComments
        '
        Me.grdvComments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCommentText, Me.colCreatedByName, Me.colCreatedAt, Me.colIsInternal})
        Me.grdvComments.GridControl = Me.grdComments
        Me.grdvComments.Name = "grdvComments"
        Me.grdvComments.OptionsBehavior.Editable = False
        Me.grdvComments.OptionsView.ShowGroupPanel = False
        Me.grdvComments.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCreatedAt, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colCommentText
        '
        Me.colCommentText.Caption = "Comment"
        Me.colCommentText.FieldName = "CommentText"
        Me.colCommentText.Name = "colCommentText"
        Me.colCommentText.Visible = True
        Me.colCommentText.VisibleIndex = 0
        Me.colCommentText.Width = 309
        '
        'colCreatedByName
        '
        Me.colCreatedByName.Caption = "By"
        Me.colCreatedByName.FieldName = "CreatedByName"
        Me.colCreatedByName.Name = "colCreatedByName"
        Me.colCreatedByName.Visible = True
        Me.colCreatedByName.VisibleIndex = 2
        Me.colCreatedByName.Width = 106
        '
        'colCreatedAt
        '
        Me.colCreatedAt.Caption = "On"
        Me.colCreatedAt.FieldName = "CreatedAt"
        Me.colCreatedAt.Name = "colCreatedAt"
        Me.colCreatedAt.Visible = True
        Me.colCreatedAt.VisibleIndex = 3
        Me.colCreatedAt.Width = 141
        '
        'colIsInternal
        '
        Me.colIsInternal.Caption = "Internal"
        Me.colIsInternal.FieldName = "IsInternal"
        Me.colIsInternal.Name = "colIsInternal"
        Me.colIsInternal.Visible = True
        Me.colIsInternal.VisibleIndex = 1
        Me.colIsInternal.Width = 57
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
        Me.DetailsBarCtl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(563, 343)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'TicketFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 343)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TicketFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ticket"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtTicketNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAssignedTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDescription.ResumeLayout(False)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReportedOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReportedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAttachments.ResumeLayout(False)
        Me.tabComments.ResumeLayout(False)
        CType(Me.chkIsInternal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdComments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvComments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtReportedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents qbReportedBy As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblReportedBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpReportedOn As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblReportedOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpDescription As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblAssignedTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlProgress As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblProgress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabAttachments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblPriority As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents ddlPriority As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents tabComments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkIsInternal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdComments As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvComments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCommentText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedByName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedAt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsInternal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAddComment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlCategory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddlAssignedTo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtTicketNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTicketNo As DevExpress.XtraEditors.LabelControl
End Class
