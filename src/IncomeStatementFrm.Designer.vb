<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncomeStatementFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IncomeStatementFrm))
        Dim TreeListFormatRule1 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule2 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colIsRoot = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAccountNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.trvData = New DevExpress.XtraTreeList.TreeList()
        Me.colAccountName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBalance = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colRatio = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpDatePeriod = New DevExpress.XtraEditors.GroupControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.grpConsolidation = New DevExpress.XtraEditors.GroupControl()
        Me.lstCompanies = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.grpOptions = New DevExpress.XtraEditors.GroupControl()
        Me.chkNonPosted = New DevExpress.XtraEditors.CheckEdit()
        Me.txtLCExchRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblExchRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCurrency = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDatePeriod.SuspendLayout()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConsolidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConsolidation.SuspendLayout()
        CType(Me.lstCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptions.SuspendLayout()
        CType(Me.chkNonPosted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLCExchRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colIsRoot
        '
        Me.colIsRoot.Caption = "IsRoot"
        Me.colIsRoot.FieldName = "IsRoot"
        Me.colIsRoot.Name = "colIsRoot"
        '
        'colAccountNo
        '
        Me.colAccountNo.Caption = "Account"
        Me.colAccountNo.FieldName = "AccountNo"
        Me.colAccountNo.Name = "colAccountNo"
        Me.colAccountNo.OptionsColumn.AllowSort = False
        Me.colAccountNo.Visible = True
        Me.colAccountNo.VisibleIndex = 0
        Me.colAccountNo.Width = 118
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnApply, Me.btnPrint, Me.btnPreview, Me.btnExport})
        Me.BarManager1.MaxItemId = 4
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPreview, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnExport, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.Id = 0
        Me.btnApply.ImageOptions.SvgImage = CType(resources.GetObject("btnApply.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnApply.Name = "btnApply"
        '
        'btnPreview
        '
        Me.btnPreview.Caption = "Preview"
        Me.btnPreview.Id = 2
        Me.btnPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPreview.Name = "btnPreview"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Id = 1
        Me.btnPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnPrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrint.Name = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Caption = "Export to Excel"
        Me.btnExport.Id = 3
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.Name = "btnExport"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(945, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 493)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(945, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 462)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(945, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 462)
        '
        'trvData
        '
        Me.trvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvData.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colAccountNo, Me.colAccountName, Me.colBalance, Me.colIsRoot, Me.colRatio})
        TreeListFormatRule1.ApplyToRow = True
        TreeListFormatRule1.Column = Me.colIsRoot
        TreeListFormatRule1.ColumnApplyTo = Me.colIsRoot
        TreeListFormatRule1.Name = "Format1"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        TreeListFormatRule1.Rule = FormatConditionRuleValue1
        TreeListFormatRule2.ApplyToRow = True
        TreeListFormatRule2.Column = Me.colAccountNo
        TreeListFormatRule2.ColumnApplyTo = Me.colAccountNo
        TreeListFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = ""
        TreeListFormatRule2.Rule = FormatConditionRuleValue2
        Me.trvData.FormatRules.Add(TreeListFormatRule1)
        Me.trvData.FormatRules.Add(TreeListFormatRule2)
        Me.trvData.Location = New System.Drawing.Point(4, 4)
        Me.trvData.Name = "trvData"
        Me.trvData.OptionsBehavior.Editable = False
        Me.trvData.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.Size = New System.Drawing.Size(732, 453)
        Me.trvData.TabIndex = 96
        '
        'colAccountName
        '
        Me.colAccountName.Caption = "Account Name"
        Me.colAccountName.FieldName = "AccountName"
        Me.colAccountName.Name = "colAccountName"
        Me.colAccountName.OptionsColumn.AllowSort = False
        Me.colAccountName.Visible = True
        Me.colAccountName.VisibleIndex = 1
        Me.colAccountName.Width = 520
        '
        'colBalance
        '
        Me.colBalance.Caption = "Balance"
        Me.colBalance.FieldName = "LCBalance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowSort = False
        Me.colBalance.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 2
        Me.colBalance.Width = 135
        '
        'colRatio
        '
        Me.colRatio.Caption = "Ratio"
        Me.colRatio.FieldName = "Ratio"
        Me.colRatio.Name = "colRatio"
        Me.colRatio.Visible = True
        Me.colRatio.VisibleIndex = 3
        Me.colRatio.Width = 147
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 31)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpDatePeriod)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpConsolidation)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpOptions)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.trvData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(945, 462)
        Me.SplitContainerControl1.SplitterPosition = 198
        Me.SplitContainerControl1.TabIndex = 101
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grpDatePeriod
        '
        Me.grpDatePeriod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDatePeriod.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDatePeriod.AppearanceCaption.Options.UseFont = True
        Me.grpDatePeriod.Controls.Add(Me.lblFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpTo)
        Me.grpDatePeriod.Controls.Add(Me.lblTo)
        Me.grpDatePeriod.Location = New System.Drawing.Point(3, 3)
        Me.grpDatePeriod.Name = "grpDatePeriod"
        Me.grpDatePeriod.Size = New System.Drawing.Size(192, 75)
        Me.grpDatePeriod.TabIndex = 71
        Me.grpDatePeriod.Text = "Date Period"
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(6, 26)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 73
        Me.lblFrom.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(40, 23)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpFrom.Size = New System.Drawing.Size(147, 20)
        Me.dtpFrom.TabIndex = 0
        '
        'dtpTo
        '
        Me.dtpTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(40, 49)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpTo.Size = New System.Drawing.Size(147, 20)
        Me.dtpTo.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(6, 52)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 75
        Me.lblTo.Text = "To:"
        '
        'grpConsolidation
        '
        Me.grpConsolidation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpConsolidation.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpConsolidation.AppearanceCaption.Options.UseFont = True
        Me.grpConsolidation.Controls.Add(Me.lstCompanies)
        Me.grpConsolidation.Location = New System.Drawing.Point(3, 235)
        Me.grpConsolidation.Name = "grpConsolidation"
        Me.grpConsolidation.Size = New System.Drawing.Size(192, 223)
        Me.grpConsolidation.TabIndex = 87
        Me.grpConsolidation.Text = "Consolidation"
        Me.grpConsolidation.Visible = False
        '
        'lstCompanies
        '
        Me.lstCompanies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCompanies.Location = New System.Drawing.Point(2, 20)
        Me.lstCompanies.Name = "lstCompanies"
        Me.lstCompanies.Size = New System.Drawing.Size(188, 201)
        Me.lstCompanies.TabIndex = 83
        '
        'grpOptions
        '
        Me.grpOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOptions.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpOptions.AppearanceCaption.Options.UseFont = True
        Me.grpOptions.Controls.Add(Me.chkNonPosted)
        Me.grpOptions.Controls.Add(Me.txtLCExchRate)
        Me.grpOptions.Controls.Add(Me.lblExchRate)
        Me.grpOptions.Controls.Add(Me.lblCurrency)
        Me.grpOptions.Controls.Add(Me.ddlCurrency)
        Me.grpOptions.Location = New System.Drawing.Point(3, 83)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(192, 147)
        Me.grpOptions.TabIndex = 77
        Me.grpOptions.Text = "Options"
        '
        'chkNonPosted
        '
        Me.chkNonPosted.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNonPosted.Location = New System.Drawing.Point(5, 116)
        Me.chkNonPosted.MenuManager = Me.BarManager1
        Me.chkNonPosted.Name = "chkNonPosted"
        Me.chkNonPosted.Properties.Caption = "Include non-posted transactions"
        Me.chkNonPosted.Size = New System.Drawing.Size(177, 19)
        Me.chkNonPosted.TabIndex = 1
        '
        'txtLCExchRate
        '
        Me.txtLCExchRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLCExchRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtLCExchRate.Location = New System.Drawing.Point(5, 90)
        Me.txtLCExchRate.MenuManager = Me.BarManager1
        Me.txtLCExchRate.Name = "txtLCExchRate"
        Me.txtLCExchRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLCExchRate.Size = New System.Drawing.Size(177, 20)
        Me.txtLCExchRate.TabIndex = 70
        '
        'lblExchRate
        '
        Me.lblExchRate.Location = New System.Drawing.Point(10, 71)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Size = New System.Drawing.Size(57, 13)
        Me.lblExchRate.TabIndex = 69
        Me.lblExchRate.Text = "Exch. Rate:"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(5, 26)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(48, 13)
        Me.lblCurrency.TabIndex = 67
        Me.lblCurrency.Text = "Currency:"
        '
        'ddlCurrency
        '
        Me.ddlCurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlCurrency.Location = New System.Drawing.Point(5, 45)
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCurrency.Properties.NullText = ""
        Me.ddlCurrency.Properties.ShowHeader = False
        Me.ddlCurrency.Size = New System.Drawing.Size(177, 20)
        Me.ddlCurrency.TabIndex = 2
        '
        'IncomeStatementFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 493)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "IncomeStatementFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Income Statement"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDatePeriod.ResumeLayout(False)
        Me.grpDatePeriod.PerformLayout()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConsolidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConsolidation.ResumeLayout(False)
        CType(Me.lstCompanies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        CType(Me.chkNonPosted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLCExchRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents trvData As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colAccountNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAccountName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBalance As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colIsRoot As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colRatio As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpDatePeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpConsolidation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstCompanies As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents grpOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkNonPosted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtLCExchRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnExport As DevExpress.XtraBars.BarButtonItem
End Class
