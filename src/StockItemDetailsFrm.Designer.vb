<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockItemDetailsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockItemDetailsFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.lblSKU = New DevExpress.XtraEditors.LabelControl()
        Me.txtSKU = New DevExpress.XtraEditors.TextEdit()
        Me.lblUPC = New DevExpress.XtraEditors.LabelControl()
        Me.txtUPC = New DevExpress.XtraEditors.TextEdit()
        Me.lblProductNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtProductNo = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabLocation = New DevExpress.XtraTab.XtraTabPage()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlItemWarehouse = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.RepositoryItemTreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabComponents = New DevExpress.XtraTab.XtraTabPage()
        Me.grdChildren = New DevExpress.XtraGrid.GridControl()
        Me.grdvChildren = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colProductNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabLocationTrack = New DevExpress.XtraTab.XtraTabPage()
        Me.grdItemTrack = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFromWarehouse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToWarehouse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblProductName = New DevExpress.XtraEditors.LabelControl()
        Me.txtProductName = New DevExpress.XtraEditors.TextEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtSKU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabLocation.SuspendLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComponents.SuspendLayout()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLocationTrack.SuspendLayout()
        CType(Me.grdItemTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(6, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(591, 499)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblSKU)
        Me.tabGeneral.Controls.Add(Me.txtSKU)
        Me.tabGeneral.Controls.Add(Me.lblUPC)
        Me.tabGeneral.Controls.Add(Me.txtUPC)
        Me.tabGeneral.Controls.Add(Me.lblProductNo)
        Me.tabGeneral.Controls.Add(Me.txtProductNo)
        Me.tabGeneral.Controls.Add(Me.XtraTabControl2)
        Me.tabGeneral.Controls.Add(Me.lblProductName)
        Me.tabGeneral.Controls.Add(Me.txtProductName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(585, 471)
        Me.tabGeneral.Text = "General"
        '
        'lblSKU
        '
        Me.lblSKU.Location = New System.Drawing.Point(409, 43)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(23, 13)
        Me.lblSKU.TabIndex = 25
        Me.lblSKU.Text = "SKU:"
        '
        'txtSKU
        '
        Me.txtSKU.Location = New System.Drawing.Point(458, 40)
        Me.txtSKU.Name = "txtSKU"
        Me.txtSKU.Properties.ReadOnly = True
        Me.txtSKU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSKU.Size = New System.Drawing.Size(113, 20)
        Me.txtSKU.TabIndex = 24
        '
        'lblUPC
        '
        Me.lblUPC.Location = New System.Drawing.Point(409, 17)
        Me.lblUPC.Name = "lblUPC"
        Me.lblUPC.Size = New System.Drawing.Size(24, 13)
        Me.lblUPC.TabIndex = 23
        Me.lblUPC.Text = "UPC:"
        '
        'txtUPC
        '
        Me.txtUPC.Location = New System.Drawing.Point(458, 14)
        Me.txtUPC.Name = "txtUPC"
        Me.txtUPC.Properties.ReadOnly = True
        Me.txtUPC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUPC.Size = New System.Drawing.Size(113, 20)
        Me.txtUPC.TabIndex = 22
        '
        'lblProductNo
        '
        Me.lblProductNo.Location = New System.Drawing.Point(11, 43)
        Me.lblProductNo.Name = "lblProductNo"
        Me.lblProductNo.Size = New System.Drawing.Size(61, 13)
        Me.lblProductNo.TabIndex = 21
        Me.lblProductNo.Text = "Product No.:"
        '
        'txtProductNo
        '
        Me.txtProductNo.Location = New System.Drawing.Point(100, 40)
        Me.txtProductNo.Name = "txtProductNo"
        Me.txtProductNo.Properties.ReadOnly = True
        Me.txtProductNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProductNo.Size = New System.Drawing.Size(253, 20)
        Me.txtProductNo.TabIndex = 20
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(5, 66)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabLocation
        Me.XtraTabControl2.Size = New System.Drawing.Size(580, 403)
        Me.XtraTabControl2.TabIndex = 19
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabComponents, Me.tabLocation, Me.tabLocationTrack})
        '
        'tabLocation
        '
        Me.tabLocation.Controls.Add(Me.grdData)
        Me.tabLocation.ImageOptions.SvgImage = CType(resources.GetObject("tabLocation.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabLocation.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabLocation.Name = "tabLocation"
        Me.tabLocation.Size = New System.Drawing.Size(574, 372)
        Me.tabLocation.Text = "Location"
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlItemWarehouse})
        Me.grdData.Size = New System.Drawing.Size(574, 372)
        Me.grdData.TabIndex = 3
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colProductTypeName, Me.colProductNo, Me.colUPC, Me.colSKU, Me.colWarehouseId, Me.colQuantity})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvData.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvData.OptionsView.ShowGroupPanel = False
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
        Me.colProductName.Width = 103
        '
        'colProductTypeName
        '
        Me.colProductTypeName.Caption = "Product Type"
        Me.colProductTypeName.FieldName = "ProductTypeName"
        Me.colProductTypeName.Name = "colProductTypeName"
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 1
        Me.colProductNo.Width = 66
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 2
        Me.colUPC.Width = 51
        '
        'colSKU
        '
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.OptionsColumn.AllowEdit = False
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 3
        Me.colSKU.Width = 60
        '
        'colWarehouseId
        '
        Me.colWarehouseId.Caption = "Location"
        Me.colWarehouseId.ColumnEdit = Me.ddlItemWarehouse
        Me.colWarehouseId.FieldName = "WarehouseId"
        Me.colWarehouseId.Name = "colWarehouseId"
        Me.colWarehouseId.Visible = True
        Me.colWarehouseId.VisibleIndex = 4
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
        'colQuantity
        '
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 5
        '
        'tabComponents
        '
        Me.tabComponents.Controls.Add(Me.grdChildren)
        Me.tabComponents.ImageOptions.SvgImage = CType(resources.GetObject("tabComponents.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabComponents.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabComponents.Name = "tabComponents"
        Me.tabComponents.Size = New System.Drawing.Size(574, 372)
        Me.tabComponents.Text = "Components"
        '
        'grdChildren
        '
        Me.grdChildren.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdChildren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChildren.Location = New System.Drawing.Point(0, 0)
        Me.grdChildren.MainView = Me.grdvChildren
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtQuantity})
        Me.grdChildren.Size = New System.Drawing.Size(574, 372)
        Me.grdChildren.TabIndex = 2
        Me.grdChildren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvChildren})
        '
        'grdvChildren
        '
        Me.grdvChildren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct, Me.colQty, Me.colProductNo2})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvChildren.FormatRules.Add(GridFormatRule1)
        Me.grdvChildren.GridControl = Me.grdChildren
        Me.grdvChildren.Name = "grdvChildren"
        Me.grdvChildren.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvChildren.OptionsBehavior.Editable = False
        Me.grdvChildren.OptionsDetail.EnableMasterViewMode = False
        Me.grdvChildren.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvChildren.OptionsView.ShowFooter = True
        Me.grdvChildren.OptionsView.ShowGroupPanel = False
        '
        'colProduct
        '
        Me.colProduct.Caption = "Component"
        Me.colProduct.FieldName = "ChildProductName"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.OptionsColumn.AllowEdit = False
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 0
        Me.colProduct.Width = 394
        '
        'colQty
        '
        Me.colQty.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colQty.AppearanceCell.Options.UseFont = True
        Me.colQty.AppearanceCell.Options.UseTextOptions = True
        Me.colQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQty.AppearanceHeader.Options.UseTextOptions = True
        Me.colQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQty.Caption = "Qty"
        Me.colQty.ColumnEdit = Me.txtQuantity
        Me.colQty.FieldName = "Quantity"
        Me.colQty.Name = "colQty"
        Me.colQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 2
        Me.colQty.Width = 53
        '
        'txtQuantity
        '
        Me.txtQuantity.AutoHeight = False
        Me.txtQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtQuantity.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtQuantity.Name = "txtQuantity"
        '
        'colProductNo2
        '
        Me.colProductNo2.Caption = "Product #"
        Me.colProductNo2.FieldName = "ChildProductNo"
        Me.colProductNo2.Name = "colProductNo2"
        Me.colProductNo2.Visible = True
        Me.colProductNo2.VisibleIndex = 1
        '
        'tabLocationTrack
        '
        Me.tabLocationTrack.Controls.Add(Me.grdItemTrack)
        Me.tabLocationTrack.ImageOptions.SvgImage = CType(resources.GetObject("tabLocationTrack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabLocationTrack.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabLocationTrack.Name = "tabLocationTrack"
        Me.tabLocationTrack.Size = New System.Drawing.Size(574, 372)
        Me.tabLocationTrack.Text = "Location Track"
        '
        'grdItemTrack
        '
        Me.grdItemTrack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdItemTrack.Location = New System.Drawing.Point(0, 0)
        Me.grdItemTrack.MainView = Me.GridView1
        Me.grdItemTrack.Name = "grdItemTrack"
        Me.grdItemTrack.Size = New System.Drawing.Size(574, 372)
        Me.grdItemTrack.TabIndex = 18
        Me.grdItemTrack.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromWarehouse, Me.colToWarehouse, Me.colBy, Me.colAt})
        Me.GridView1.GridControl = Me.grdItemTrack
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colFromWarehouse
        '
        Me.colFromWarehouse.Caption = "From"
        Me.colFromWarehouse.FieldName = "FromWarehousePath"
        Me.colFromWarehouse.Name = "colFromWarehouse"
        Me.colFromWarehouse.Visible = True
        Me.colFromWarehouse.VisibleIndex = 0
        Me.colFromWarehouse.Width = 139
        '
        'colToWarehouse
        '
        Me.colToWarehouse.Caption = "To"
        Me.colToWarehouse.FieldName = "ToWarehousePath"
        Me.colToWarehouse.Name = "colToWarehouse"
        Me.colToWarehouse.Visible = True
        Me.colToWarehouse.VisibleIndex = 1
        Me.colToWarehouse.Width = 139
        '
        'colBy
        '
        Me.colBy.Caption = "By"
        Me.colBy.FieldName = "ModifiedByName"
        Me.colBy.Name = "colBy"
        Me.colBy.Visible = True
        Me.colBy.VisibleIndex = 2
        Me.colBy.Width = 139
        '
        'colAt
        '
        Me.colAt.Caption = "On"
        Me.colAt.FieldName = "ModifiedAt"
        Me.colAt.Name = "colAt"
        Me.colAt.Visible = True
        Me.colAt.VisibleIndex = 3
        Me.colAt.Width = 142
        '
        'lblProductName
        '
        Me.lblProductName.Location = New System.Drawing.Point(11, 17)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(71, 13)
        Me.lblProductName.TabIndex = 17
        Me.lblProductName.Text = "Product Name:"
        '
        'txtProductName
        '
        Me.txtProductName.Location = New System.Drawing.Point(100, 14)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Properties.ReadOnly = True
        Me.txtProductName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProductName.Size = New System.Drawing.Size(253, 20)
        Me.txtProductName.TabIndex = 0
        '
        'StockItemDetailsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 508)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StockItemDetailsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Item Details"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtSKU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabLocation.ResumeLayout(False)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlItemWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComponents.ResumeLayout(False)
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLocationTrack.ResumeLayout(False)
        CType(Me.grdItemTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdItemTrack As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFromWarehouse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToWarehouse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblProductName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProductName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabLocation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabLocationTrack As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblSKU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSKU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUPC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProductNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProductNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabComponents As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdChildren As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvChildren As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlItemWarehouse As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents RepositoryItemTreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
