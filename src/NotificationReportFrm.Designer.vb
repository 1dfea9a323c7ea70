<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificationReportFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotificationReportFrm))
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colImageIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlImageIndex = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpiryPeriod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlDocType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.tabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.tabIdExpiry = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPassportExpiry = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDocument = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCRMActivities = New DevExpress.XtraTab.XtraTabPage()
        Me.tabProbation = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPendingTrans = New DevExpress.XtraTab.XtraTabPage()
        Me.lblCount = New DevExpress.XtraEditors.LabelControl()
        Me.lblNoNotifications = New DevExpress.XtraEditors.LabelControl()
        Me.chkShowOnStartup = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        CType(Me.chkShowOnStartup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdList.Location = New System.Drawing.Point(2, 36)
        Me.grdList.MainView = Me.grdView
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlImageIndex, Me.ddlDocType})
        Me.grdList.Size = New System.Drawing.Size(723, 496)
        Me.grdList.TabIndex = 9
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colImageIndex, Me.colTransNo, Me.colTransNo2, Me.colTransName, Me.colTransTypeName, Me.colDescription, Me.colTransDate, Me.colExpiryPeriod})
        GridFormatRule1.Name = "Not-Notified"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "Notified"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.DarkGray
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.FormatRules.Add(GridFormatRule2)
        Me.grdView.GridControl = Me.grdList
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsView.EnableAppearanceOddRow = True
        Me.grdView.OptionsView.RowAutoHeight = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        Me.grdView.OptionsView.ShowIndicator = False
        '
        'colImageIndex
        '
        Me.colImageIndex.Caption = " "
        Me.colImageIndex.ColumnEdit = Me.ddlImageIndex
        Me.colImageIndex.FieldName = "ImageIndex"
        Me.colImageIndex.MaxWidth = 25
        Me.colImageIndex.MinWidth = 25
        Me.colImageIndex.Name = "colImageIndex"
        Me.colImageIndex.OptionsColumn.AllowEdit = False
        Me.colImageIndex.Visible = True
        Me.colImageIndex.VisibleIndex = 0
        Me.colImageIndex.Width = 25
        '
        'ddlImageIndex
        '
        Me.ddlImageIndex.AutoHeight = False
        Me.ddlImageIndex.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlImageIndex.Name = "ddlImageIndex"
        '
        'colTransNo
        '
        Me.colTransNo.Caption = "TransNo"
        Me.colTransNo.FieldName = "TransNo"
        Me.colTransNo.Name = "colTransNo"
        Me.colTransNo.Visible = True
        Me.colTransNo.VisibleIndex = 1
        Me.colTransNo.Width = 62
        '
        'colTransNo2
        '
        Me.colTransNo2.Caption = "TransNo2"
        Me.colTransNo2.FieldName = "TransNo2"
        Me.colTransNo2.Name = "colTransNo2"
        Me.colTransNo2.Visible = True
        Me.colTransNo2.VisibleIndex = 2
        Me.colTransNo2.Width = 73
        '
        'colTransName
        '
        Me.colTransName.Caption = "TransName"
        Me.colTransName.FieldName = "TransName"
        Me.colTransName.Name = "colTransName"
        Me.colTransName.Visible = True
        Me.colTransName.VisibleIndex = 3
        Me.colTransName.Width = 159
        '
        'colTransTypeName
        '
        Me.colTransTypeName.Caption = "TransTypeName"
        Me.colTransTypeName.FieldName = "TransTypeName"
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colTransTypeName.Visible = True
        Me.colTransTypeName.VisibleIndex = 6
        Me.colTransTypeName.Width = 87
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 5
        Me.colDescription.Width = 154
        '
        'colTransDate
        '
        Me.colTransDate.Caption = "Expiry Date"
        Me.colTransDate.FieldName = "TransDate"
        Me.colTransDate.Name = "colTransDate"
        Me.colTransDate.Visible = True
        Me.colTransDate.VisibleIndex = 4
        Me.colTransDate.Width = 77
        '
        'colExpiryPeriod
        '
        Me.colExpiryPeriod.Caption = "Expiry Period"
        Me.colExpiryPeriod.FieldName = "ExpiryPeriod"
        Me.colExpiryPeriod.Name = "colExpiryPeriod"
        Me.colExpiryPeriod.Visible = True
        Me.colExpiryPeriod.VisibleIndex = 7
        Me.colExpiryPeriod.Width = 82
        '
        'ddlDocType
        '
        Me.ddlDocType.AutoHeight = False
        Me.ddlDocType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocType.Name = "ddlDocType"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(425, 537)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(335, 537)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 23)
        Me.btnRefresh.TabIndex = 10
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.Visible = False
        '
        'tabControl
        '
        Me.tabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabControl.Location = New System.Drawing.Point(2, 3)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedTabPage = Me.tabIdExpiry
        Me.tabControl.Size = New System.Drawing.Size(726, 34)
        Me.tabControl.TabIndex = 12
        Me.tabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabIdExpiry, Me.tabPassportExpiry, Me.tabDocument, Me.tabCRMActivities, Me.tabProbation, Me.tabPendingTrans})
        '
        'tabIdExpiry
        '
        Me.tabIdExpiry.ImageOptions.SvgImage = CType(resources.GetObject("tabIdExpiry.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabIdExpiry.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabIdExpiry.Name = "tabIdExpiry"
        Me.tabIdExpiry.Size = New System.Drawing.Size(720, 0)
        Me.tabIdExpiry.Text = "ID Cards"
        '
        'tabPassportExpiry
        '
        Me.tabPassportExpiry.ImageOptions.SvgImage = CType(resources.GetObject("tabPassportExpiry.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabPassportExpiry.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabPassportExpiry.Name = "tabPassportExpiry"
        Me.tabPassportExpiry.Size = New System.Drawing.Size(720, 0)
        Me.tabPassportExpiry.Text = "Passports"
        '
        'tabDocument
        '
        Me.tabDocument.ImageOptions.SvgImage = CType(resources.GetObject("tabDocument.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabDocument.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabDocument.Name = "tabDocument"
        Me.tabDocument.Size = New System.Drawing.Size(720, 0)
        Me.tabDocument.Text = "Documents"
        '
        'tabCRMActivities
        '
        Me.tabCRMActivities.ImageOptions.SvgImage = CType(resources.GetObject("tabCRMActivities.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabCRMActivities.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabCRMActivities.Name = "tabCRMActivities"
        Me.tabCRMActivities.Size = New System.Drawing.Size(720, 0)
        Me.tabCRMActivities.Text = "Activities"
        '
        'tabProbation
        '
        Me.tabProbation.ImageOptions.SvgImage = CType(resources.GetObject("tabProbation.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabProbation.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabProbation.Name = "tabProbation"
        Me.tabProbation.Size = New System.Drawing.Size(720, 0)
        Me.tabProbation.Text = "Probation Evaluation"
        '
        'tabPendingTrans
        '
        Me.tabPendingTrans.ImageOptions.SvgImage = CType(resources.GetObject("tabPendingTrans.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabPendingTrans.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.tabPendingTrans.Name = "tabPendingTrans"
        Me.tabPendingTrans.Size = New System.Drawing.Size(720, 0)
        Me.tabPendingTrans.Text = "Pending Trans."
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCount.Appearance.Options.UseFont = True
        Me.lblCount.Location = New System.Drawing.Point(605, 544)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(111, 13)
        Me.lblCount.TabIndex = 13
        Me.lblCount.Text = "(0) record(s) found."
        '
        'lblNoNotifications
        '
        Me.lblNoNotifications.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lblNoNotifications.Appearance.Options.UseFont = True
        Me.lblNoNotifications.Location = New System.Drawing.Point(260, 265)
        Me.lblNoNotifications.Name = "lblNoNotifications"
        Me.lblNoNotifications.Size = New System.Drawing.Size(215, 23)
        Me.lblNoNotifications.TabIndex = 14
        Me.lblNoNotifications.Text = "No Notifications Available!"
        Me.lblNoNotifications.Visible = False
        '
        'chkShowOnStartup
        '
        Me.chkShowOnStartup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowOnStartup.Location = New System.Drawing.Point(3, 535)
        Me.chkShowOnStartup.Name = "chkShowOnStartup"
        Me.chkShowOnStartup.Properties.Caption = "Show Notifications on Startup"
        Me.chkShowOnStartup.Properties.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkShowOnStartup.Properties.CheckBoxOptions.SvgColorChecked = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.chkShowOnStartup.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.DarkGray
        Me.chkShowOnStartup.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkShowOnStartup.Size = New System.Drawing.Size(203, 28)
        Me.chkShowOnStartup.TabIndex = 15
        '
        'NotificationReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 566)
        Me.Controls.Add(Me.chkShowOnStartup)
        Me.Controls.Add(Me.lblNoNotifications)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnCancel)
        Me.IconOptions.Icon = CType(resources.GetObject("NotificationReportFrm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "NotificationReportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notifications Center"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        CType(Me.chkShowOnStartup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colImageIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlImageIndex As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colTransNo2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpiryPeriod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlDocType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabIdExpiry As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabPassportExpiry As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDocument As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabCRMActivities As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabProbation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNoNotifications As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkShowOnStartup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabPendingTrans As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colTransTypeName As DevExpress.XtraGrid.Columns.GridColumn
End Class
