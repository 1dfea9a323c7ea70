<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockItemsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockItemsFrm))
        Me.colHasError = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHasChanged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlItemWarehouse = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.RepositoryItemTreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.pnlSave = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lblItemsSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lblCount = New DevExpress.XtraEditors.LabelControl()
        Me.lblItemsCount = New DevExpress.XtraEditors.LabelControl()
        Me.grpWarehouse = New DevExpress.XtraEditors.GroupControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.lblProductNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtItemCode = New DevExpress.XtraEditors.TextEdit()
        Me.btnSetWarehouse = New DevExpress.XtraEditors.SimpleButton()
        Me.ddlWarehouse = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.grpExpiryDate = New DevExpress.XtraEditors.GroupControl()
        Me.btnSetExpiryDate = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpSerialNo = New DevExpress.XtraEditors.GroupControl()
        Me.lnkDownload = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.btnExcelFile = New DevExpress.XtraEditors.SimpleButton()
        Me.colLookupName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.pnlSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSave.SuspendLayout()
        CType(Me.grpWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWarehouse.SuspendLayout()
        CType(Me.txtItemCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpExpiryDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExpiryDate.SuspendLayout()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSerialNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSerialNo.SuspendLayout()
        Me.SuspendLayout()
        '
        'colHasError
        '
        Me.colHasError.Caption = "Has Error"
        Me.colHasError.FieldName = "HasError"
        Me.colHasError.Name = "colHasError"
        '
        'colSerialNo
        '
        Me.colSerialNo.Caption = "Serial #"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 8
        Me.colSerialNo.Width = 116
        '
        'colHasChanged
        '
        Me.colHasChanged.Caption = " "
        Me.colHasChanged.FieldName = "HasChanged"
        Me.colHasChanged.Name = "colHasChanged"
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlItemWarehouse})
        Me.grdData.Size = New System.Drawing.Size(832, 563)
        Me.grdData.TabIndex = 2
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colUPC, Me.colSKU, Me.colSerialNo, Me.colHasError, Me.colExpiryDate, Me.colProductNo, Me.colWarehouseId, Me.colHasChanged, Me.colTransNo, Me.colTransTypeName, Me.colTransDate})
        GridFormatRule1.Column = Me.colHasError
        GridFormatRule1.ColumnApplyTo = Me.colSerialNo
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colHasChanged
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdvData.FormatRules.Add(GridFormatRule1)
        Me.grdvData.FormatRules.Add(GridFormatRule2)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvData.OptionsSelection.MultiSelect = True
        Me.grdvData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvData.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvData.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvData.OptionsView.ShowFooter = True
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product Name"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductName", "{0}")})
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 1
        Me.colProductName.Width = 103
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 3
        Me.colUPC.Width = 51
        '
        'colSKU
        '
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.OptionsColumn.AllowEdit = False
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 4
        Me.colSKU.Width = 60
        '
        'colExpiryDate
        '
        Me.colExpiryDate.Caption = "Expiry Date"
        Me.colExpiryDate.FieldName = "ExpiryDate"
        Me.colExpiryDate.Name = "colExpiryDate"
        Me.colExpiryDate.Visible = True
        Me.colExpiryDate.VisibleIndex = 9
        Me.colExpiryDate.Width = 80
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 2
        Me.colProductNo.Width = 66
        '
        'colWarehouseId
        '
        Me.colWarehouseId.Caption = "Location"
        Me.colWarehouseId.ColumnEdit = Me.ddlItemWarehouse
        Me.colWarehouseId.FieldName = "WarehouseId"
        Me.colWarehouseId.Name = "colWarehouseId"
        Me.colWarehouseId.Visible = True
        Me.colWarehouseId.VisibleIndex = 10
        Me.colWarehouseId.Width = 121
        '
        'ddlItemWarehouse
        '
        Me.ddlItemWarehouse.AutoHeight = False
        Me.ddlItemWarehouse.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlItemWarehouse.Name = "ddlItemWarehouse"
        Me.ddlItemWarehouse.TreeList = Me.RepositoryItemTreeListLookUpEdit1TreeList
        '
        'RepositoryItemTreeListLookUpEdit1TreeList
        '
        Me.RepositoryItemTreeListLookUpEdit1TreeList.Location = New System.Drawing.Point(390, 190)
        Me.RepositoryItemTreeListLookUpEdit1TreeList.Name = "RepositoryItemTreeListLookUpEdit1TreeList"
        Me.RepositoryItemTreeListLookUpEdit1TreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.RepositoryItemTreeListLookUpEdit1TreeList.Size = New System.Drawing.Size(153, 127)
        Me.RepositoryItemTreeListLookUpEdit1TreeList.TabIndex = 0
        '
        'colTransNo
        '
        Me.colTransNo.Caption = "Trans. #"
        Me.colTransNo.FieldName = "TransNo"
        Me.colTransNo.Name = "colTransNo"
        Me.colTransNo.OptionsColumn.AllowEdit = False
        Me.colTransNo.Visible = True
        Me.colTransNo.VisibleIndex = 6
        Me.colTransNo.Width = 71
        '
        'colTransTypeName
        '
        Me.colTransTypeName.Caption = "Trans. Type"
        Me.colTransTypeName.FieldName = "TransTypeName"
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colTransTypeName.OptionsColumn.AllowEdit = False
        Me.colTransTypeName.Visible = True
        Me.colTransTypeName.VisibleIndex = 5
        Me.colTransTypeName.Width = 73
        '
        'colTransDate
        '
        Me.colTransDate.Caption = "Trans. Date"
        Me.colTransDate.FieldName = "TransDate"
        Me.colTransDate.Name = "colTransDate"
        Me.colTransDate.OptionsColumn.AllowEdit = False
        Me.colTransDate.Visible = True
        Me.colTransDate.VisibleIndex = 7
        Me.colTransDate.Width = 73
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.pnlSave)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpWarehouse)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpExpiryDate)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpSerialNo)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1017, 563)
        Me.SplitContainerControl1.SplitterPosition = 180
        Me.SplitContainerControl1.TabIndex = 3
        '
        'pnlSave
        '
        Me.pnlSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSave.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSave.Controls.Add(Me.btnSave)
        Me.pnlSave.Controls.Add(Me.lblSelected)
        Me.pnlSave.Controls.Add(Me.lblItemsSelected)
        Me.pnlSave.Controls.Add(Me.lblCount)
        Me.pnlSave.Controls.Add(Me.lblItemsCount)
        Me.pnlSave.Location = New System.Drawing.Point(3, 460)
        Me.pnlSave.Name = "pnlSave"
        Me.pnlSave.Size = New System.Drawing.Size(175, 100)
        Me.pnlSave.TabIndex = 27
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(5, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(164, 25)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        '
        'lblSelected
        '
        Me.lblSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelected.Appearance.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblSelected.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSelected.Appearance.Options.UseBackColor = True
        Me.lblSelected.Appearance.Options.UseForeColor = True
        Me.lblSelected.Appearance.Options.UseTextOptions = True
        Me.lblSelected.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSelected.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSelected.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblSelected.Location = New System.Drawing.Point(90, 67)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Padding = New System.Windows.Forms.Padding(3)
        Me.lblSelected.Size = New System.Drawing.Size(78, 18)
        Me.lblSelected.TabIndex = 18
        Me.lblSelected.Text = "0"
        '
        'lblItemsSelected
        '
        Me.lblItemsSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItemsSelected.Location = New System.Drawing.Point(2, 70)
        Me.lblItemsSelected.Name = "lblItemsSelected"
        Me.lblItemsSelected.Size = New System.Drawing.Size(45, 13)
        Me.lblItemsSelected.TabIndex = 19
        Me.lblItemsSelected.Text = "Selected:"
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.Appearance.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblCount.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblCount.Appearance.Options.UseBackColor = True
        Me.lblCount.Appearance.Options.UseForeColor = True
        Me.lblCount.Appearance.Options.UseTextOptions = True
        Me.lblCount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCount.Location = New System.Drawing.Point(90, 43)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Padding = New System.Windows.Forms.Padding(3)
        Me.lblCount.Size = New System.Drawing.Size(78, 18)
        Me.lblCount.TabIndex = 20
        Me.lblCount.Text = "0"
        '
        'lblItemsCount
        '
        Me.lblItemsCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItemsCount.Location = New System.Drawing.Point(2, 46)
        Me.lblItemsCount.Name = "lblItemsCount"
        Me.lblItemsCount.Size = New System.Drawing.Size(63, 13)
        Me.lblItemsCount.TabIndex = 21
        Me.lblItemsCount.Text = "Items Count:"
        '
        'grpWarehouse
        '
        Me.grpWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpWarehouse.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpWarehouse.AppearanceCaption.Options.UseFont = True
        Me.grpWarehouse.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.grpWarehouse.Controls.Add(Me.btnReset)
        Me.grpWarehouse.Controls.Add(Me.lblProductNo)
        Me.grpWarehouse.Controls.Add(Me.txtItemCode)
        Me.grpWarehouse.Controls.Add(Me.btnSetWarehouse)
        Me.grpWarehouse.Controls.Add(Me.ddlWarehouse)
        Me.grpWarehouse.Location = New System.Drawing.Point(5, 6)
        Me.grpWarehouse.Name = "grpWarehouse"
        Me.grpWarehouse.Size = New System.Drawing.Size(170, 166)
        Me.grpWarehouse.TabIndex = 25
        Me.grpWarehouse.Text = "Warehouse Location"
        Me.grpWarehouse.Visible = False
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnReset.ImageOptions.SvgImage = CType(resources.GetObject("btnReset.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReset.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnReset.Location = New System.Drawing.Point(4, 85)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(158, 25)
        Me.btnReset.TabIndex = 36
        Me.btnReset.Text = "Reset"
        '
        'lblProductNo
        '
        Me.lblProductNo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblProductNo.Appearance.Options.UseFont = True
        Me.lblProductNo.Location = New System.Drawing.Point(8, 119)
        Me.lblProductNo.Name = "lblProductNo"
        Me.lblProductNo.Size = New System.Drawing.Size(62, 13)
        Me.lblProductNo.TabIndex = 35
        Me.lblProductNo.Text = "Item Code:"
        '
        'txtItemCode
        '
        Me.txtItemCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtItemCode.Location = New System.Drawing.Point(7, 138)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(160, 20)
        Me.txtItemCode.TabIndex = 34
        '
        'btnSetWarehouse
        '
        Me.btnSetWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetWarehouse.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSetWarehouse.Appearance.Options.UseFont = True
        Me.btnSetWarehouse.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSetWarehouse.ImageOptions.SvgImage = CType(resources.GetObject("btnSetWarehouse.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSetWarehouse.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSetWarehouse.Location = New System.Drawing.Point(6, 54)
        Me.btnSetWarehouse.Name = "btnSetWarehouse"
        Me.btnSetWarehouse.Size = New System.Drawing.Size(158, 25)
        Me.btnSetWarehouse.TabIndex = 33
        Me.btnSetWarehouse.Text = "Set Location"
        '
        'ddlWarehouse
        '
        Me.ddlWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlWarehouse.EditValue = ""
        Me.ddlWarehouse.Location = New System.Drawing.Point(4, 31)
        Me.ddlWarehouse.Name = "ddlWarehouse"
        Me.ddlWarehouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWarehouse.Properties.TreeList = Me.TreeListLookUpEdit1TreeList
        Me.ddlWarehouse.Size = New System.Drawing.Size(160, 20)
        Me.ddlWarehouse.TabIndex = 32
        '
        'TreeListLookUpEdit1TreeList
        '
        Me.TreeListLookUpEdit1TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn2})
        Me.TreeListLookUpEdit1TreeList.Location = New System.Drawing.Point(-120, 7)
        Me.TreeListLookUpEdit1TreeList.Name = "TreeListLookUpEdit1TreeList"
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowColumns = False
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndicator = False
        Me.TreeListLookUpEdit1TreeList.Size = New System.Drawing.Size(393, 200)
        Me.TreeListLookUpEdit1TreeList.TabIndex = 0
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "LookupName"
        Me.TreeListColumn2.FieldName = "LookupName"
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 0
        '
        'grpExpiryDate
        '
        Me.grpExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpExpiryDate.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpExpiryDate.AppearanceCaption.Options.UseFont = True
        Me.grpExpiryDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.grpExpiryDate.Controls.Add(Me.btnSetExpiryDate)
        Me.grpExpiryDate.Controls.Add(Me.dtpExpiryDate)
        Me.grpExpiryDate.Location = New System.Drawing.Point(5, 91)
        Me.grpExpiryDate.Name = "grpExpiryDate"
        Me.grpExpiryDate.Size = New System.Drawing.Size(170, 81)
        Me.grpExpiryDate.TabIndex = 26
        Me.grpExpiryDate.Text = "Expiry Date"
        Me.grpExpiryDate.Visible = False
        '
        'btnSetExpiryDate
        '
        Me.btnSetExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetExpiryDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSetExpiryDate.Appearance.Options.UseFont = True
        Me.btnSetExpiryDate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSetExpiryDate.ImageOptions.SvgImage = CType(resources.GetObject("btnSetExpiryDate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSetExpiryDate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSetExpiryDate.Location = New System.Drawing.Point(6, 49)
        Me.btnSetExpiryDate.Name = "btnSetExpiryDate"
        Me.btnSetExpiryDate.Size = New System.Drawing.Size(158, 25)
        Me.btnSetExpiryDate.TabIndex = 15
        Me.btnSetExpiryDate.Text = "Set Expiry Date"
        '
        'dtpExpiryDate
        '
        Me.dtpExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpExpiryDate.EditValue = Nothing
        Me.dtpExpiryDate.Location = New System.Drawing.Point(5, 23)
        Me.dtpExpiryDate.Name = "dtpExpiryDate"
        Me.dtpExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Size = New System.Drawing.Size(159, 20)
        Me.dtpExpiryDate.TabIndex = 14
        '
        'grpSerialNo
        '
        Me.grpSerialNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSerialNo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpSerialNo.AppearanceCaption.Options.UseFont = True
        Me.grpSerialNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.grpSerialNo.Controls.Add(Me.lnkDownload)
        Me.grpSerialNo.Controls.Add(Me.btnExcelFile)
        Me.grpSerialNo.Location = New System.Drawing.Point(5, 3)
        Me.grpSerialNo.Name = "grpSerialNo"
        Me.grpSerialNo.Size = New System.Drawing.Size(170, 82)
        Me.grpSerialNo.TabIndex = 22
        Me.grpSerialNo.Text = "Serial Numbers"
        Me.grpSerialNo.Visible = False
        '
        'lnkDownload
        '
        Me.lnkDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDownload.Location = New System.Drawing.Point(7, 61)
        Me.lnkDownload.Name = "lnkDownload"
        Me.lnkDownload.Size = New System.Drawing.Size(117, 13)
        Me.lnkDownload.TabIndex = 28
        Me.lnkDownload.Text = "Download data template"
        '
        'btnExcelFile
        '
        Me.btnExcelFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcelFile.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExcelFile.Appearance.Options.UseFont = True
        Me.btnExcelFile.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExcelFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExcelFile.ImageOptions.SvgImage = CType(resources.GetObject("btnExcelFile.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExcelFile.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExcelFile.Location = New System.Drawing.Point(6, 30)
        Me.btnExcelFile.Name = "btnExcelFile"
        Me.btnExcelFile.Size = New System.Drawing.Size(158, 25)
        Me.btnExcelFile.TabIndex = 12
        Me.btnExcelFile.Text = "Open file..."
        '
        'colLookupName
        '
        Me.colLookupName.Caption = "LookupName"
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 0
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "LookupName"
        Me.TreeListColumn1.FieldName = "LookupName"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        '
        'StockItemsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 563)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "StockItemsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items List"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.pnlSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSave.ResumeLayout(False)
        Me.pnlSave.PerformLayout()
        CType(Me.grpWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWarehouse.ResumeLayout(False)
        Me.grpWarehouse.PerformLayout()
        CType(Me.txtItemCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpExpiryDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExpiryDate.ResumeLayout(False)
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSerialNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSerialNo.ResumeLayout(False)
        Me.grpSerialNo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHasError As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlItemWarehouse As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents RepositoryItemTreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents lblItemsCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblItemsSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colLookupName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents grpExpiryDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpWarehouse As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpSerialNo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lnkDownload As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents btnExcelFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSetExpiryDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSetWarehouse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents txtItemCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProductNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colHasChanged As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlSave As DevExpress.XtraEditors.PanelControl
End Class
