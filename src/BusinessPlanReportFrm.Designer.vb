<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BusinessPlanReportFrm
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
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BusinessPlanReportFrm))
        Dim TreeListFormatRule3 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim TreeListFormatRule4 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Me.colRowTypeId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSalesPerc = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFromMonth = New DevExpress.XtraEditors.DateEdit()
        Me.dtpToMonth = New DevExpress.XtraEditors.DateEdit()
        Me.trvData = New DevExpress.XtraTreeList.TreeList()
        Me.treeListBand1 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.colDimensionValueName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treeListBand2 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.colPlannedSales = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colActualSales = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSalesDiff = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treeListBand3 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.colPlannedCost = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colActualCost = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colCostDiff = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colCostPerc = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treeListBand4 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.colPlannedProfit = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colActualProfit = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colProfitDiff = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colProfitPerc = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCollapse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExpand = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.chkHighlight = New DevExpress.XtraEditors.CheckEdit()
        Me.trkHighlight = New DevExpress.XtraEditors.TrackBarControl()
        CType(Me.dtpFromMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.chkHighlight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkHighlight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRowTypeId
        '
        Me.colRowTypeId.Caption = "RowType"
        Me.colRowTypeId.FieldName = "RowTypeId"
        Me.colRowTypeId.MinWidth = 33
        Me.colRowTypeId.Name = "colRowTypeId"
        Me.colRowTypeId.OptionsColumn.AllowSort = False
        Me.colRowTypeId.Width = 92
        '
        'colSalesPerc
        '
        Me.colSalesPerc.Caption = "%"
        Me.colSalesPerc.FieldName = "SalesPerc"
        Me.colSalesPerc.Name = "colSalesPerc"
        Me.colSalesPerc.Visible = True
        Me.colSalesPerc.VisibleIndex = 4
        Me.colSalesPerc.Width = 55
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "From:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 48)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "To:"
        '
        'dtpFromMonth
        '
        Me.dtpFromMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFromMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpFromMonth.Location = New System.Drawing.Point(6, 22)
        Me.dtpFromMonth.Name = "dtpFromMonth"
        Me.dtpFromMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFromMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpFromMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpFromMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpFromMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpFromMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpFromMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpFromMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromMonth.Properties.ShowToday = False
        Me.dtpFromMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromMonth.Size = New System.Drawing.Size(120, 20)
        Me.dtpFromMonth.TabIndex = 1
        '
        'dtpToMonth
        '
        Me.dtpToMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpToMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpToMonth.Location = New System.Drawing.Point(6, 67)
        Me.dtpToMonth.Name = "dtpToMonth"
        Me.dtpToMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpToMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpToMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpToMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpToMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpToMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpToMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpToMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToMonth.Properties.ShowToday = False
        Me.dtpToMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToMonth.Size = New System.Drawing.Size(120, 20)
        Me.dtpToMonth.TabIndex = 2
        '
        'trvData
        '
        Me.trvData.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.trvData.Appearance.FocusedRow.Options.UseBackColor = True
        Me.trvData.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.treeListBand1, Me.treeListBand2, Me.treeListBand3, Me.treeListBand4})
        Me.trvData.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colDimensionValueName, Me.colRowTypeId, Me.colPlannedSales, Me.colActualSales, Me.colSalesDiff, Me.colSalesPerc, Me.colPlannedCost, Me.colActualCost, Me.colCostDiff, Me.colCostPerc, Me.colPlannedProfit, Me.colActualProfit, Me.colProfitDiff, Me.colProfitPerc})
        Me.trvData.Dock = System.Windows.Forms.DockStyle.Fill
        TreeListFormatRule3.ApplyToRow = True
        TreeListFormatRule3.Column = Me.colRowTypeId
        TreeListFormatRule3.Name = "Format0"
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 2
        TreeListFormatRule3.Rule = FormatConditionRuleValue3
        TreeListFormatRule4.ApplyToRow = True
        TreeListFormatRule4.Column = Me.colRowTypeId
        TreeListFormatRule4.Name = "Format1"
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = 3
        TreeListFormatRule4.Rule = FormatConditionRuleValue4
        Me.trvData.FormatRules.Add(TreeListFormatRule3)
        Me.trvData.FormatRules.Add(TreeListFormatRule4)
        Me.trvData.Location = New System.Drawing.Point(0, 0)
        Me.trvData.Name = "trvData"
        Me.trvData.OptionsBehavior.Editable = False
        Me.trvData.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.Size = New System.Drawing.Size(909, 560)
        Me.trvData.TabIndex = 26
        '
        'treeListBand1
        '
        Me.treeListBand1.Caption = "Info"
        Me.treeListBand1.Columns.Add(Me.colDimensionValueName)
        Me.treeListBand1.Columns.Add(Me.colRowTypeId)
        Me.treeListBand1.Name = "treeListBand1"
        Me.treeListBand1.Width = 175
        '
        'colDimensionValueName
        '
        Me.colDimensionValueName.Caption = "Description"
        Me.colDimensionValueName.FieldName = "DimensionValueName"
        Me.colDimensionValueName.MinWidth = 33
        Me.colDimensionValueName.Name = "colDimensionValueName"
        Me.colDimensionValueName.OptionsColumn.AllowEdit = False
        Me.colDimensionValueName.OptionsColumn.AllowSort = False
        Me.colDimensionValueName.Visible = True
        Me.colDimensionValueName.VisibleIndex = 0
        Me.colDimensionValueName.Width = 175
        '
        'treeListBand2
        '
        Me.treeListBand2.Caption = "Sales"
        Me.treeListBand2.Columns.Add(Me.colPlannedSales)
        Me.treeListBand2.Columns.Add(Me.colActualSales)
        Me.treeListBand2.Columns.Add(Me.colSalesDiff)
        Me.treeListBand2.Columns.Add(Me.colSalesPerc)
        Me.treeListBand2.Name = "treeListBand2"
        Me.treeListBand2.Width = 279
        '
        'colPlannedSales
        '
        Me.colPlannedSales.Caption = "Planned"
        Me.colPlannedSales.FieldName = "PlannedSales"
        Me.colPlannedSales.Name = "colPlannedSales"
        Me.colPlannedSales.OptionsColumn.AllowEdit = False
        Me.colPlannedSales.OptionsColumn.AllowSort = False
        Me.colPlannedSales.Visible = True
        Me.colPlannedSales.VisibleIndex = 1
        Me.colPlannedSales.Width = 90
        '
        'colActualSales
        '
        Me.colActualSales.Caption = "Actual"
        Me.colActualSales.FieldName = "ActualSales"
        Me.colActualSales.Name = "colActualSales"
        Me.colActualSales.Visible = True
        Me.colActualSales.VisibleIndex = 2
        Me.colActualSales.Width = 56
        '
        'colSalesDiff
        '
        Me.colSalesDiff.Caption = "Diff."
        Me.colSalesDiff.FieldName = "SalesDiff"
        Me.colSalesDiff.Name = "colSalesDiff"
        Me.colSalesDiff.Visible = True
        Me.colSalesDiff.VisibleIndex = 3
        Me.colSalesDiff.Width = 78
        '
        'treeListBand3
        '
        Me.treeListBand3.Caption = "Cost"
        Me.treeListBand3.Columns.Add(Me.colPlannedCost)
        Me.treeListBand3.Columns.Add(Me.colActualCost)
        Me.treeListBand3.Columns.Add(Me.colCostDiff)
        Me.treeListBand3.Columns.Add(Me.colCostPerc)
        Me.treeListBand3.Name = "treeListBand3"
        Me.treeListBand3.Width = 216
        '
        'colPlannedCost
        '
        Me.colPlannedCost.Caption = "Planned"
        Me.colPlannedCost.FieldName = "PlannedCost"
        Me.colPlannedCost.Name = "colPlannedCost"
        Me.colPlannedCost.Visible = True
        Me.colPlannedCost.VisibleIndex = 5
        Me.colPlannedCost.Width = 60
        '
        'colActualCost
        '
        Me.colActualCost.Caption = "Actual"
        Me.colActualCost.FieldName = "ActualCost"
        Me.colActualCost.Name = "colActualCost"
        Me.colActualCost.Visible = True
        Me.colActualCost.VisibleIndex = 6
        Me.colActualCost.Width = 50
        '
        'colCostDiff
        '
        Me.colCostDiff.Caption = "Diff."
        Me.colCostDiff.FieldName = "CostDiff"
        Me.colCostDiff.Name = "colCostDiff"
        Me.colCostDiff.Visible = True
        Me.colCostDiff.VisibleIndex = 7
        Me.colCostDiff.Width = 56
        '
        'colCostPerc
        '
        Me.colCostPerc.Caption = "%"
        Me.colCostPerc.FieldName = "CostPerc"
        Me.colCostPerc.Name = "colCostPerc"
        Me.colCostPerc.Visible = True
        Me.colCostPerc.VisibleIndex = 8
        Me.colCostPerc.Width = 50
        '
        'treeListBand4
        '
        Me.treeListBand4.Caption = "Profit"
        Me.treeListBand4.Columns.Add(Me.colPlannedProfit)
        Me.treeListBand4.Columns.Add(Me.colActualProfit)
        Me.treeListBand4.Columns.Add(Me.colProfitDiff)
        Me.treeListBand4.Columns.Add(Me.colProfitPerc)
        Me.treeListBand4.Name = "treeListBand4"
        Me.treeListBand4.Width = 221
        '
        'colPlannedProfit
        '
        Me.colPlannedProfit.Caption = "Planned"
        Me.colPlannedProfit.FieldName = "PlannedProfit"
        Me.colPlannedProfit.Name = "colPlannedProfit"
        Me.colPlannedProfit.Visible = True
        Me.colPlannedProfit.VisibleIndex = 9
        Me.colPlannedProfit.Width = 69
        '
        'colActualProfit
        '
        Me.colActualProfit.Caption = "Actual"
        Me.colActualProfit.FieldName = "ActualProfit"
        Me.colActualProfit.Name = "colActualProfit"
        Me.colActualProfit.Visible = True
        Me.colActualProfit.VisibleIndex = 10
        Me.colActualProfit.Width = 51
        '
        'colProfitDiff
        '
        Me.colProfitDiff.Caption = "Diff"
        Me.colProfitDiff.FieldName = "ProfitDiff"
        Me.colProfitDiff.Name = "colProfitDiff"
        Me.colProfitDiff.Visible = True
        Me.colProfitDiff.VisibleIndex = 11
        Me.colProfitDiff.Width = 51
        '
        'colProfitPerc
        '
        Me.colProfitPerc.Caption = "%"
        Me.colProfitPerc.FieldName = "ProfitPerc"
        Me.colProfitPerc.Name = "colProfitPerc"
        Me.colProfitPerc.Visible = True
        Me.colProfitPerc.VisibleIndex = 12
        Me.colProfitPerc.Width = 50
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(6, 93)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(120, 25)
        Me.btnRefresh.TabIndex = 27
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.Image = CType(ComponentResourceManager.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(7, 523)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(120, 25)
        Me.btnExport.TabIndex = 31
        Me.btnExport.Text = "Export to Excel"
        '
        'btnCollapse
        '
        Me.btnCollapse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCollapse.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCollapse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCollapse.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("btnCollapse.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCollapse.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCollapse.Location = New System.Drawing.Point(6, 154)
        Me.btnCollapse.Name = "btnCollapse"
        Me.btnCollapse.Size = New System.Drawing.Size(120, 25)
        Me.btnCollapse.TabIndex = 33
        Me.btnCollapse.Text = "Colllapse"
        '
        'btnExpand
        '
        Me.btnExpand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExpand.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExpand.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExpand.ImageOptions.SvgImage = CType(ComponentResourceManager.GetObject("btnExpand.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExpand.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExpand.Location = New System.Drawing.Point(6, 123)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(120, 25)
        Me.btnExpand.TabIndex = 32
        Me.btnExpand.Text = "Expand"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkHighlight)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.trkHighlight)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnCollapse)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpFromMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExpand)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpToMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.trvData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1043, 560)
        Me.SplitContainerControl1.SplitterPosition = 129
        Me.SplitContainerControl1.TabIndex = 34
        '
        'chkHighlight
        '
        Me.chkHighlight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkHighlight.Location = New System.Drawing.Point(7, 205)
        Me.chkHighlight.Name = "chkHighlight"
        Me.chkHighlight.Properties.Caption = "Highlight Difference"
        Me.chkHighlight.Size = New System.Drawing.Size(119, 19)
        Me.chkHighlight.TabIndex = 35
        '
        'trkHighlight
        '
        Me.trkHighlight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHighlight.EditValue = Nothing
        Me.trkHighlight.Location = New System.Drawing.Point(3, 230)
        Me.trkHighlight.Name = "trkHighlight"
        Me.trkHighlight.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkHighlight.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkHighlight.Properties.Maximum = 100
        Me.trkHighlight.Properties.ShowValueToolTip = True
        Me.trkHighlight.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkHighlight.Size = New System.Drawing.Size(123, 45)
        Me.trkHighlight.TabIndex = 27
        Me.trkHighlight.Visible = False
        '
        'BusinessPlanReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 560)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "BusinessPlanReportFrm"
        Me.Text = "Business Plan Report"
        CType(Me.dtpFromMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.chkHighlight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkHighlight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFromMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpToMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents trvData As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colDimensionValueName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colPlannedSales As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colRowTypeId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExpand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents colActualSales As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSalesDiff As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSalesPerc As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colPlannedCost As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colActualCost As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colCostDiff As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colCostPerc As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colPlannedProfit As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colActualProfit As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colProfitDiff As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colProfitPerc As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treeListBand1 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents treeListBand2 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents treeListBand3 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents treeListBand4 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents chkHighlight As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents trkHighlight As DevExpress.XtraEditors.TrackBarControl
End Class
