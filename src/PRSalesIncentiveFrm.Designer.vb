<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRSalesIncentiveFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRSalesIncentiveFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colHasError = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValidate = New DevExpress.XtraEditors.SimpleButton()
        Me.lnkDownload = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.chkAlert1 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOpenFile = New DevExpress.XtraEditors.SimpleButton()
        Me.txtWKDate = New DevExpress.XtraEditors.TextEdit()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJoiningDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPDType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dtpIncentiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.ddlProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblProject = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkAlert1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWKDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIncentiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIncentiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colHasError
        '
        Me.colHasError.Caption = "Has Error"
        Me.colHasError.FieldName = "HasError"
        Me.colHasError.Name = "colHasError"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(935, 572)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnExport)
        Me.tabGeneral.Controls.Add(Me.btnValidate)
        Me.tabGeneral.Controls.Add(Me.lnkDownload)
        Me.tabGeneral.Controls.Add(Me.chkAlert1)
        Me.tabGeneral.Controls.Add(Me.btnOpenFile)
        Me.tabGeneral.Controls.Add(Me.txtWKDate)
        Me.tabGeneral.Controls.Add(Me.grdData)
        Me.tabGeneral.Controls.Add(Me.dtpIncentiveDate)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.lblMonth)
        Me.tabGeneral.Controls.Add(Me.ddlProject)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Controls.Add(Me.lblProject)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(929, 544)
        Me.tabGeneral.Text = "General"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(782, 50)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(117, 36)
        Me.btnExport.TabIndex = 45
        Me.btnExport.Text = "Export..."
        '
        'btnValidate
        '
        Me.btnValidate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValidate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnValidate.Appearance.Options.UseFont = True
        Me.btnValidate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnValidate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnValidate.ImageOptions.SvgImage = CType(resources.GetObject("btnValidate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnValidate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnValidate.Location = New System.Drawing.Point(659, 50)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(117, 36)
        Me.btnValidate.TabIndex = 15
        Me.btnValidate.Text = "Validate"
        '
        'lnkDownload
        '
        Me.lnkDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDownload.Location = New System.Drawing.Point(782, 16)
        Me.lnkDownload.Name = "lnkDownload"
        Me.lnkDownload.Size = New System.Drawing.Size(117, 13)
        Me.lnkDownload.TabIndex = 28
        Me.lnkDownload.Text = "Download data template"
        '
        'chkAlert1
        '
        Me.chkAlert1.Location = New System.Drawing.Point(10, 92)
        Me.chkAlert1.Name = "chkAlert1"
        Me.chkAlert1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAlert1.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkAlert1.Properties.Appearance.Options.UseFont = True
        Me.chkAlert1.Properties.Appearance.Options.UseForeColor = True
        Me.chkAlert1.Properties.Caption = "There are {0} employees have no sales agent job role"
        Me.chkAlert1.Size = New System.Drawing.Size(355, 19)
        Me.chkAlert1.TabIndex = 46
        Me.chkAlert1.Visible = False
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenFile.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpenFile.Appearance.Options.UseFont = True
        Me.btnOpenFile.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOpenFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOpenFile.ImageOptions.SvgImage = CType(resources.GetObject("btnOpenFile.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOpenFile.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOpenFile.Location = New System.Drawing.Point(659, 8)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(117, 36)
        Me.btnOpenFile.TabIndex = 12
        Me.btnOpenFile.Text = "Open file..."
        '
        'txtWKDate
        '
        Me.txtWKDate.Location = New System.Drawing.Point(95, 66)
        Me.txtWKDate.Name = "txtWKDate"
        Me.txtWKDate.Properties.ReadOnly = True
        Me.txtWKDate.Size = New System.Drawing.Size(178, 20)
        Me.txtWKDate.TabIndex = 44
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 117)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPDType})
        Me.grdData.Size = New System.Drawing.Size(919, 424)
        Me.grdData.TabIndex = 43
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colEmployeeName, Me.colJobRole, Me.colAmount, Me.colHasError, Me.colNote, Me.colJoiningDate, Me.colEndDate})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colHasError
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue2
        Me.grdvData.FormatRules.Add(GridFormatRule1)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Id #"
        Me.GridColumn1.FieldName = "IdNumber"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 108
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 0
        Me.colEmployeeName.Width = 231
        '
        'colJobRole
        '
        Me.colJobRole.Caption = "Job Role"
        Me.colJobRole.FieldName = "JobRoleName"
        Me.colJobRole.Name = "colJobRole"
        Me.colJobRole.Visible = True
        Me.colJobRole.VisibleIndex = 2
        Me.colJobRole.Width = 108
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAmount.AppearanceCell.Options.UseFont = True
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 5
        Me.colAmount.Width = 85
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 6
        '
        'colJoiningDate
        '
        Me.colJoiningDate.Caption = "Joining Date"
        Me.colJoiningDate.FieldName = "JoiningDate"
        Me.colJoiningDate.Name = "colJoiningDate"
        Me.colJoiningDate.Visible = True
        Me.colJoiningDate.VisibleIndex = 3
        '
        'colEndDate
        '
        Me.colEndDate.Caption = "End Date"
        Me.colEndDate.FieldName = "EndDate"
        Me.colEndDate.Name = "colEndDate"
        Me.colEndDate.Visible = True
        Me.colEndDate.VisibleIndex = 4
        '
        'ddlPDType
        '
        Me.ddlPDType.AutoHeight = False
        Me.ddlPDType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPDType.Name = "ddlPDType"
        '
        'dtpIncentiveDate
        '
        Me.dtpIncentiveDate.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpIncentiveDate.Location = New System.Drawing.Point(95, 39)
        Me.dtpIncentiveDate.Name = "dtpIncentiveDate"
        Me.dtpIncentiveDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpIncentiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIncentiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIncentiveDate.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpIncentiveDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpIncentiveDate.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpIncentiveDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpIncentiveDate.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpIncentiveDate.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.dtpIncentiveDate.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpIncentiveDate.Properties.ShowToday = False
        Me.dtpIncentiveDate.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpIncentiveDate.Size = New System.Drawing.Size(178, 20)
        Me.dtpIncentiveDate.TabIndex = 38
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl1.TabIndex = 37
        Me.LabelControl1.Text = "Incentive Month:"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(10, 69)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(69, 13)
        Me.lblMonth.TabIndex = 35
        Me.lblMonth.Text = "Payroll Month:"
        '
        'ddlProject
        '
        Me.ddlProject.Location = New System.Drawing.Point(95, 13)
        Me.ddlProject.Name = "ddlProject"
        Me.ddlProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlProject.Properties.NullText = ""
        Me.ddlProject.Properties.ShowHeader = False
        Me.ddlProject.Size = New System.Drawing.Size(178, 20)
        Me.ddlProject.TabIndex = 33
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(279, 11)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(374, 75)
        Me.txtNote.TabIndex = 31
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(10, 16)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(38, 13)
        Me.lblProject.TabIndex = 15
        Me.lblProject.Text = "Project:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(945, 635)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'PRSalesIncentiveFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 635)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PRSalesIncentiveFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job Roles"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkAlert1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWKDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIncentiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIncentiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblProject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ddlProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIncentiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkDownload As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents btnOpenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValidate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHasError As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPDType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents txtWKDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAlert1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colJoiningDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
