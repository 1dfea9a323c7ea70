<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DimensionSummaryFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DimensionSummaryFrm))
        Dim TreeListFormatRule3 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule7 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colAccountNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIsRoot = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCollapseAll = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.grpDatePeriod = New DevExpress.XtraEditors.GroupControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.grpOptions = New DevExpress.XtraEditors.GroupControl()
        Me.lblDimension = New DevExpress.XtraEditors.LabelControl()
        Me.chkNonPosted = New DevExpress.XtraEditors.CheckEdit()
        Me.txtLCExchRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblExchRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.trvData = New DevExpress.XtraTreeList.TreeList()
        Me.colAccountName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ddlDimension = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDatePeriod.SuspendLayout()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptions.SuspendLayout()
        CType(Me.chkNonPosted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLCExchRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDimension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colAccountNo
        '
        Me.colAccountNo.Caption = "Account"
        Me.colAccountNo.FieldName = "AccountNo"
        Me.colAccountNo.Name = "colAccountNo"
        Me.colAccountNo.OptionsColumn.AllowSort = False
        Me.colAccountNo.Visible = True
        Me.colAccountNo.VisibleIndex = 0
        Me.colAccountNo.Width = 161
        '
        'colIsRoot
        '
        Me.colIsRoot.Caption = "IsRoot"
        Me.colIsRoot.FieldName = "IsRoot"
        Me.colIsRoot.Name = "colIsRoot"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnApply, Me.btnPrint, Me.btnPreview, Me.btnExportToExcel, Me.btnCollapseAll, Me.btnExpandAll})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnExportToExcel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPreview, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExpandAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCollapseAll)})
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
        'btnExportToExcel
        '
        Me.btnExportToExcel.Caption = "Export to Excel"
        Me.btnExportToExcel.Id = 3
        Me.btnExportToExcel.ImageOptions.SvgImage = CType(resources.GetObject("btnExportToExcel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        '
        'btnPreview
        '
        Me.btnPreview.Caption = "Preview"
        Me.btnPreview.Id = 2
        Me.btnPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Id = 1
        Me.btnPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnPrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Caption = "Expand"
        Me.btnExpandAll.Id = 5
        Me.btnExpandAll.ImageOptions.SvgImage = CType(resources.GetObject("btnExpandAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExpandAll.Name = "btnExpandAll"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Caption = "Collapse"
        Me.btnCollapseAll.Id = 4
        Me.btnCollapseAll.ImageOptions.SvgImage = CType(resources.GetObject("btnCollapseAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCollapseAll.Name = "btnCollapseAll"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(948, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 393)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(948, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 362)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(948, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 362)
        '
        'grpDatePeriod
        '
        Me.grpDatePeriod.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDatePeriod.AppearanceCaption.Options.UseFont = True
        Me.grpDatePeriod.Controls.Add(Me.lblFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpTo)
        Me.grpDatePeriod.Controls.Add(Me.lblTo)
        Me.grpDatePeriod.Location = New System.Drawing.Point(5, 35)
        Me.grpDatePeriod.Name = "grpDatePeriod"
        Me.grpDatePeriod.Size = New System.Drawing.Size(137, 101)
        Me.grpDatePeriod.TabIndex = 72
        Me.grpDatePeriod.Text = "Date Period"
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(6, 28)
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
        Me.dtpFrom.Location = New System.Drawing.Point(40, 25)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpFrom.Size = New System.Drawing.Size(92, 20)
        Me.dtpFrom.TabIndex = 0
        '
        'dtpTo
        '
        Me.dtpTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(40, 51)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpTo.Size = New System.Drawing.Size(92, 20)
        Me.dtpTo.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(6, 54)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 75
        Me.lblTo.Text = "To:"
        '
        'grpOptions
        '
        Me.grpOptions.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpOptions.AppearanceCaption.Options.UseFont = True
        Me.grpOptions.Controls.Add(Me.ddlDimension)
        Me.grpOptions.Controls.Add(Me.lblDimension)
        Me.grpOptions.Controls.Add(Me.chkNonPosted)
        Me.grpOptions.Controls.Add(Me.txtLCExchRate)
        Me.grpOptions.Controls.Add(Me.lblExchRate)
        Me.grpOptions.Controls.Add(Me.lblCurrency)
        Me.grpOptions.Controls.Add(Me.ddlCurrency)
        Me.grpOptions.Location = New System.Drawing.Point(147, 35)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(360, 101)
        Me.grpOptions.TabIndex = 91
        Me.grpOptions.Text = "Options"
        '
        'lblDimension
        '
        Me.lblDimension.Location = New System.Drawing.Point(10, 28)
        Me.lblDimension.Name = "lblDimension"
        Me.lblDimension.Size = New System.Drawing.Size(52, 13)
        Me.lblDimension.TabIndex = 76
        Me.lblDimension.Text = "Dimension:"
        '
        'chkNonPosted
        '
        Me.chkNonPosted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNonPosted.Location = New System.Drawing.Point(155, 76)
        Me.chkNonPosted.MenuManager = Me.BarManager1
        Me.chkNonPosted.Name = "chkNonPosted"
        Me.chkNonPosted.Properties.Caption = "Include non-posted transactions"
        Me.chkNonPosted.Size = New System.Drawing.Size(200, 19)
        Me.chkNonPosted.TabIndex = 73
        '
        'txtLCExchRate
        '
        Me.txtLCExchRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLCExchRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtLCExchRate.Location = New System.Drawing.Point(73, 76)
        Me.txtLCExchRate.MenuManager = Me.BarManager1
        Me.txtLCExchRate.Name = "txtLCExchRate"
        Me.txtLCExchRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLCExchRate.Size = New System.Drawing.Size(76, 20)
        Me.txtLCExchRate.TabIndex = 72
        '
        'lblExchRate
        '
        Me.lblExchRate.Location = New System.Drawing.Point(10, 79)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Size = New System.Drawing.Size(57, 13)
        Me.lblExchRate.TabIndex = 71
        Me.lblExchRate.Text = "Exch. Rate:"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(10, 53)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(48, 13)
        Me.lblCurrency.TabIndex = 67
        Me.lblCurrency.Text = "Currency:"
        '
        'ddlCurrency
        '
        Me.ddlCurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlCurrency.Location = New System.Drawing.Point(73, 50)
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCurrency.Properties.NullText = ""
        Me.ddlCurrency.Properties.ShowHeader = False
        Me.ddlCurrency.Size = New System.Drawing.Size(282, 20)
        Me.ddlCurrency.TabIndex = 2
        '
        'trvData
        '
        Me.trvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvData.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colAccountNo, Me.colAccountName, Me.colIsRoot})
        TreeListFormatRule3.ApplyToRow = True
        TreeListFormatRule3.Column = Me.colAccountNo
        TreeListFormatRule3.Name = "Format1"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Aqua
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = ""
        TreeListFormatRule3.Rule = FormatConditionRuleValue3
        TreeListFormatRule7.ApplyToRow = True
        TreeListFormatRule7.Column = Me.colIsRoot
        TreeListFormatRule7.Name = "Format0"
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = True
        TreeListFormatRule7.Rule = FormatConditionRuleValue7
        Me.trvData.FormatRules.Add(TreeListFormatRule3)
        Me.trvData.FormatRules.Add(TreeListFormatRule7)
        Me.trvData.Location = New System.Drawing.Point(5, 142)
        Me.trvData.Name = "trvData"
        Me.trvData.OptionsBehavior.Editable = False
        Me.trvData.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.Size = New System.Drawing.Size(938, 246)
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
        Me.colAccountName.Width = 300
        '
        'ddlDimension
        '
        Me.ddlDimension.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlDimension.Location = New System.Drawing.Point(73, 24)
        Me.ddlDimension.Name = "ddlDimension"
        Me.ddlDimension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDimension.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDimension.Properties.NullText = ""
        Me.ddlDimension.Properties.ShowHeader = False
        Me.ddlDimension.Size = New System.Drawing.Size(282, 20)
        Me.ddlDimension.TabIndex = 77
        '
        'DimensionSummaryFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 393)
        Me.Controls.Add(Me.trvData)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.grpDatePeriod)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "DimensionSummaryFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dimension Summary"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDatePeriod.ResumeLayout(False)
        Me.grpDatePeriod.PerformLayout()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        CType(Me.chkNonPosted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLCExchRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDimension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grpDatePeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtLCExchRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkNonPosted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents trvData As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colAccountNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAccountName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents lblDimension As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExportToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCollapseAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colIsRoot As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ddlDimension As DevExpress.XtraEditors.LookUpEdit
End Class
