<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemPickListFrm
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
        Dim FormatConditionRuleExpression19 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemPickListFrm))
        Me.colQtyAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdProducts = New DevExpress.XtraGrid.GridControl()
        Me.grdvProducts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCollected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemaining = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlItemWarehouse = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.RepositoryItemTreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdWarehouse = New DevExpress.XtraGrid.GridControl()
        Me.grdvWarehouse = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlWarehouse = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.RepositoryItemTreeListLookUpEdit2TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colWarehouseNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTreeListLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.TreeList2 = New DevExpress.XtraTreeList.TreeList()
        Me.grdPickList = New DevExpress.XtraGrid.GridControl()
        Me.grdvPickList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCollectedProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCollectedWarehouseId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPickWarehouseId = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.TreeList3 = New DevExpress.XtraTreeList.TreeList()
        Me.RepositoryItemTreeListLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.lblWarehousLocation = New DevExpress.XtraEditors.LabelControl()
        Me.lblProductNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtWarehouseNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtProductNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.grdWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit2TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPickList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPickList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPickWarehouseId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWarehouseNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colQtyAvailable
        '
        Me.colQtyAvailable.Caption = "Available"
        Me.colQtyAvailable.FieldName = "AvailableQuantity"
        Me.colQtyAvailable.Name = "colQtyAvailable"
        Me.colQtyAvailable.Visible = True
        Me.colQtyAvailable.VisibleIndex = 6
        Me.colQtyAvailable.Width = 55
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Required"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "SUM={0:0.##}")})
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 5
        Me.colQuantity.Width = 54
        '
        'colProductId
        '
        Me.colProductId.Caption = "ProductId"
        Me.colProductId.FieldName = "ProductId"
        Me.colProductId.Name = "colProductId"
        Me.colProductId.Visible = True
        Me.colProductId.VisibleIndex = 2
        '
        'grdProducts
        '
        Me.grdProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProducts.Location = New System.Drawing.Point(0, 0)
        Me.grdProducts.MainView = Me.grdvProducts
        Me.grdProducts.Name = "grdProducts"
        Me.grdProducts.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlItemWarehouse})
        Me.grdProducts.Size = New System.Drawing.Size(838, 220)
        Me.grdProducts.TabIndex = 0
        Me.grdProducts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvProducts})
        '
        'grdvProducts
        '
        Me.grdvProducts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colProductTypeName, Me.colProductNo, Me.colUPC, Me.colSKU, Me.colQuantity, Me.colQtyAvailable, Me.colCollected, Me.colRemaining})
        FormatConditionRuleExpression19.AllowAnimation = DevExpress.Utils.DefaultBoolean.[False]
        FormatConditionRuleExpression19.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleExpression19.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression19.Expression = "[AvailableQuantity] < [Quantity]"
        GridFormatRule10.Column = Me.colQtyAvailable
        GridFormatRule10.ColumnApplyTo = Me.colQtyAvailable
        GridFormatRule10.Name = "Format0"
        GridFormatRule10.Rule = FormatConditionRuleExpression19
        Me.grdvProducts.FormatRules.Add(GridFormatRule10)
        Me.grdvProducts.GridControl = Me.grdProducts
        Me.grdvProducts.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvProducts.Name = "grdvProducts"
        Me.grdvProducts.OptionsBehavior.Editable = False
        Me.grdvProducts.OptionsDetail.EnableMasterViewMode = False
        Me.grdvProducts.OptionsDetail.SmartDetailHeight = True
        Me.grdvProducts.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvProducts.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvProducts.OptionsView.ShowFooter = True
        Me.grdvProducts.OptionsView.ShowGroupPanel = False
        Me.grdvProducts.OptionsView.ShowViewCaption = True
        Me.grdvProducts.ViewCaption = "Required Stock Items"
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product Name"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductName", "{0}")})
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 185
        '
        'colProductTypeName
        '
        Me.colProductTypeName.Caption = "Product Type"
        Me.colProductTypeName.FieldName = "ProductTypeName"
        Me.colProductTypeName.Name = "colProductTypeName"
        Me.colProductTypeName.Visible = True
        Me.colProductTypeName.VisibleIndex = 4
        Me.colProductTypeName.Width = 87
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 1
        Me.colProductNo.Width = 109
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 2
        Me.colUPC.Width = 64
        '
        'colSKU
        '
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.OptionsColumn.AllowEdit = False
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 3
        Me.colSKU.Width = 81
        '
        'colCollected
        '
        Me.colCollected.Caption = "Collected"
        Me.colCollected.FieldName = "CollectedQuantity"
        Me.colCollected.Name = "colCollected"
        Me.colCollected.Visible = True
        Me.colCollected.VisibleIndex = 7
        Me.colCollected.Width = 52
        '
        'colRemaining
        '
        Me.colRemaining.Caption = "Remaining"
        Me.colRemaining.FieldName = "RemainingQuantity"
        Me.colRemaining.Name = "colRemaining"
        Me.colRemaining.Visible = True
        Me.colRemaining.VisibleIndex = 8
        Me.colRemaining.Width = 67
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
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnPrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrint.Location = New System.Drawing.Point(5, 536)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(105, 30)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print Preview"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 37)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdProducts)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(838, 493)
        Me.SplitContainerControl1.SplitterPosition = 220
        Me.SplitContainerControl1.TabIndex = 5
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.grdWarehouse)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.grdPickList)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(838, 268)
        Me.SplitContainerControl2.SplitterPosition = 414
        Me.SplitContainerControl2.TabIndex = 6
        '
        'grdWarehouse
        '
        Me.grdWarehouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWarehouse.Location = New System.Drawing.Point(0, 0)
        Me.grdWarehouse.MainView = Me.grdvWarehouse
        Me.grdWarehouse.Name = "grdWarehouse"
        Me.grdWarehouse.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTreeListLookUpEdit1, Me.ddlWarehouse})
        Me.grdWarehouse.Size = New System.Drawing.Size(414, 268)
        Me.grdWarehouse.TabIndex = 0
        Me.grdWarehouse.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvWarehouse})
        '
        'grdvWarehouse
        '
        Me.grdvWarehouse.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colWarehouseId, Me.colWarehouseNo, Me.colWarehouseQuantity})
        Me.grdvWarehouse.GridControl = Me.grdWarehouse
        Me.grdvWarehouse.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvWarehouse.Name = "grdvWarehouse"
        Me.grdvWarehouse.OptionsBehavior.Editable = False
        Me.grdvWarehouse.OptionsDetail.AutoZoomDetail = True
        Me.grdvWarehouse.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.grdvWarehouse.OptionsDetail.ShowDetailTabs = False
        Me.grdvWarehouse.OptionsDetail.SmartDetailHeight = True
        Me.grdvWarehouse.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvWarehouse.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvWarehouse.OptionsView.ShowFooter = True
        Me.grdvWarehouse.OptionsView.ShowGroupPanel = False
        Me.grdvWarehouse.OptionsView.ShowViewCaption = True
        Me.grdvWarehouse.ViewCaption = "Items Available in:"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "WarehouseId"
        Me.GridColumn1.FieldName = "WarehouseId"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 81
        '
        'colWarehouseId
        '
        Me.colWarehouseId.Caption = "Location"
        Me.colWarehouseId.ColumnEdit = Me.ddlWarehouse
        Me.colWarehouseId.FieldName = "WarehouseId"
        Me.colWarehouseId.Name = "colWarehouseId"
        Me.colWarehouseId.Visible = True
        Me.colWarehouseId.VisibleIndex = 0
        Me.colWarehouseId.Width = 177
        '
        'ddlWarehouse
        '
        Me.ddlWarehouse.AutoHeight = False
        Me.ddlWarehouse.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWarehouse.Name = "ddlWarehouse"
        Me.ddlWarehouse.TreeList = Me.RepositoryItemTreeListLookUpEdit2TreeList
        '
        'RepositoryItemTreeListLookUpEdit2TreeList
        '
        Me.RepositoryItemTreeListLookUpEdit2TreeList.Location = New System.Drawing.Point(0, 0)
        Me.RepositoryItemTreeListLookUpEdit2TreeList.Name = "RepositoryItemTreeListLookUpEdit2TreeList"
        Me.RepositoryItemTreeListLookUpEdit2TreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.RepositoryItemTreeListLookUpEdit2TreeList.Size = New System.Drawing.Size(400, 200)
        Me.RepositoryItemTreeListLookUpEdit2TreeList.TabIndex = 0
        '
        'colWarehouseNo
        '
        Me.colWarehouseNo.Caption = "Warehouse No."
        Me.colWarehouseNo.FieldName = "WarehouseNo"
        Me.colWarehouseNo.Name = "colWarehouseNo"
        Me.colWarehouseNo.Visible = True
        Me.colWarehouseNo.VisibleIndex = 1
        Me.colWarehouseNo.Width = 113
        '
        'colWarehouseQuantity
        '
        Me.colWarehouseQuantity.Caption = "Quantity"
        Me.colWarehouseQuantity.FieldName = "Quantity"
        Me.colWarehouseQuantity.Name = "colWarehouseQuantity"
        Me.colWarehouseQuantity.Visible = True
        Me.colWarehouseQuantity.VisibleIndex = 2
        Me.colWarehouseQuantity.Width = 106
        '
        'RepositoryItemTreeListLookUpEdit1
        '
        Me.RepositoryItemTreeListLookUpEdit1.AutoHeight = False
        Me.RepositoryItemTreeListLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTreeListLookUpEdit1.Name = "RepositoryItemTreeListLookUpEdit1"
        Me.RepositoryItemTreeListLookUpEdit1.TreeList = Me.TreeList2
        '
        'TreeList2
        '
        Me.TreeList2.Location = New System.Drawing.Point(390, 120)
        Me.TreeList2.Name = "TreeList2"
        Me.TreeList2.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList2.Size = New System.Drawing.Size(153, 127)
        Me.TreeList2.TabIndex = 0
        '
        'grdPickList
        '
        Me.grdPickList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPickList.Location = New System.Drawing.Point(0, 0)
        Me.grdPickList.MainView = Me.grdvPickList
        Me.grdPickList.Name = "grdPickList"
        Me.grdPickList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTreeListLookUpEdit3, Me.ddlPickWarehouseId})
        Me.grdPickList.Size = New System.Drawing.Size(419, 268)
        Me.grdPickList.TabIndex = 0
        Me.grdPickList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPickList})
        '
        'grdvPickList
        '
        Me.grdvPickList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCollectedProductNo, Me.colCollectedWarehouseId})
        Me.grdvPickList.GridControl = Me.grdPickList
        Me.grdvPickList.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvPickList.Name = "grdvPickList"
        Me.grdvPickList.OptionsBehavior.Editable = False
        Me.grdvPickList.OptionsDetail.AutoZoomDetail = True
        Me.grdvPickList.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.grdvPickList.OptionsDetail.ShowDetailTabs = False
        Me.grdvPickList.OptionsDetail.SmartDetailHeight = True
        Me.grdvPickList.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvPickList.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvPickList.OptionsView.ShowFooter = True
        Me.grdvPickList.OptionsView.ShowGroupPanel = False
        Me.grdvPickList.OptionsView.ShowViewCaption = True
        Me.grdvPickList.ViewCaption = "Collected Stock Items"
        '
        'colCollectedProductNo
        '
        Me.colCollectedProductNo.Caption = "Product #"
        Me.colCollectedProductNo.FieldName = "ProductNo"
        Me.colCollectedProductNo.Name = "colCollectedProductNo"
        Me.colCollectedProductNo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductNo", "{0}")})
        Me.colCollectedProductNo.Visible = True
        Me.colCollectedProductNo.VisibleIndex = 0
        Me.colCollectedProductNo.Width = 171
        '
        'colCollectedWarehouseId
        '
        Me.colCollectedWarehouseId.Caption = "Location"
        Me.colCollectedWarehouseId.ColumnEdit = Me.ddlPickWarehouseId
        Me.colCollectedWarehouseId.FieldName = "WarehouseId"
        Me.colCollectedWarehouseId.Name = "colCollectedWarehouseId"
        Me.colCollectedWarehouseId.Visible = True
        Me.colCollectedWarehouseId.VisibleIndex = 1
        Me.colCollectedWarehouseId.Width = 164
        '
        'ddlPickWarehouseId
        '
        Me.ddlPickWarehouseId.AutoHeight = False
        Me.ddlPickWarehouseId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPickWarehouseId.Name = "ddlPickWarehouseId"
        Me.ddlPickWarehouseId.TreeList = Me.TreeList3
        '
        'TreeList3
        '
        Me.TreeList3.Location = New System.Drawing.Point(0, -72)
        Me.TreeList3.Name = "TreeList3"
        Me.TreeList3.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList3.Size = New System.Drawing.Size(400, 200)
        Me.TreeList3.TabIndex = 0
        '
        'RepositoryItemTreeListLookUpEdit3
        '
        Me.RepositoryItemTreeListLookUpEdit3.AutoHeight = False
        Me.RepositoryItemTreeListLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTreeListLookUpEdit3.Name = "RepositoryItemTreeListLookUpEdit3"
        Me.RepositoryItemTreeListLookUpEdit3.TreeList = Me.TreeList1
        '
        'TreeList1
        '
        Me.TreeList1.Location = New System.Drawing.Point(390, 48)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList1.Size = New System.Drawing.Size(153, 127)
        Me.TreeList1.TabIndex = 0
        '
        'lblWarehousLocation
        '
        Me.lblWarehousLocation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblWarehousLocation.Appearance.Options.UseFont = True
        Me.lblWarehousLocation.Location = New System.Drawing.Point(272, 13)
        Me.lblWarehousLocation.Name = "lblWarehousLocation"
        Me.lblWarehousLocation.Size = New System.Drawing.Size(118, 13)
        Me.lblWarehousLocation.TabIndex = 6
        Me.lblWarehousLocation.Text = "Warehouse Location:"
        '
        'lblProductNo
        '
        Me.lblProductNo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblProductNo.Appearance.Options.UseFont = True
        Me.lblProductNo.Location = New System.Drawing.Point(5, 13)
        Me.lblProductNo.Name = "lblProductNo"
        Me.lblProductNo.Size = New System.Drawing.Size(67, 13)
        Me.lblProductNo.TabIndex = 7
        Me.lblProductNo.Text = "Product No.:"
        '
        'txtWarehouseNo
        '
        Me.txtWarehouseNo.Location = New System.Drawing.Point(401, 9)
        Me.txtWarehouseNo.Name = "txtWarehouseNo"
        Me.txtWarehouseNo.Size = New System.Drawing.Size(164, 20)
        Me.txtWarehouseNo.TabIndex = 1
        '
        'txtProductNo
        '
        Me.txtProductNo.Location = New System.Drawing.Point(82, 9)
        Me.txtProductNo.Name = "txtProductNo"
        Me.txtProductNo.Size = New System.Drawing.Size(164, 20)
        Me.txtProductNo.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(622, 536)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 30)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCancel.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCancel.Location = New System.Drawing.Point(733, 536)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(105, 30)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'ItemPickListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 571)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtProductNo)
        Me.Controls.Add(Me.txtWarehouseNo)
        Me.Controls.Add(Me.lblProductNo)
        Me.Controls.Add(Me.lblWarehousLocation)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.btnPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ItemPickListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pick List"
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.grdWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit2TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPickList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPickList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPickWarehouseId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWarehouseNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdProducts As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvProducts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlItemWarehouse As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents RepositoryItemTreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colProductId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdWarehouse As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvWarehouse As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTreeListLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents TreeList2 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colWarehouseId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents RepositoryItemTreeListLookUpEdit2TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdPickList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPickList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCollectedProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCollectedWarehouseId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPickWarehouseId As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents TreeList3 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents RepositoryItemTreeListLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblWarehousLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProductNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWarehouseNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProductNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCollected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRemaining As DevExpress.XtraGrid.Columns.GridColumn
End Class
