<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockItemsReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockItemsReportFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlItemWarehouse = New DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit()
        Me.RepositoryItemTreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grpWarehouse = New DevExpress.XtraEditors.GroupControl()
        Me.chkShowGrouped = New DevExpress.XtraEditors.CheckEdit()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.chkIncludeChildren = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlWarehouse = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.colLookupName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colUnitCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalCost = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.grpWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWarehouse.SuspendLayout()
        CType(Me.chkShowGrouped.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludeChildren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlItemWarehouse})
        Me.grdData.Size = New System.Drawing.Size(912, 563)
        Me.grdData.TabIndex = 2
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colProductTypeName, Me.colProductNo, Me.colUPC, Me.colSKU, Me.colCategoryName, Me.colWarehouseId, Me.colQuantity, Me.colUnitCost, Me.colTotalCost})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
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
        Me.colProductName.Width = 150
        '
        'colProductTypeName
        '
        Me.colProductTypeName.Caption = "Product Type"
        Me.colProductTypeName.FieldName = "ProductTypeName"
        Me.colProductTypeName.Name = "colProductTypeName"
        Me.colProductTypeName.Visible = True
        Me.colProductTypeName.VisibleIndex = 3
        Me.colProductTypeName.Width = 109
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "Product #"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 0
        Me.colProductNo.Width = 73
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 4
        Me.colUPC.Width = 73
        '
        'colSKU
        '
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.OptionsColumn.AllowEdit = False
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 5
        Me.colSKU.Width = 87
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.OptionsColumn.AllowEdit = False
        Me.colCategoryName.Visible = True
        Me.colCategoryName.VisibleIndex = 2
        Me.colCategoryName.Width = 109
        '
        'colWarehouseId
        '
        Me.colWarehouseId.Caption = "Location"
        Me.colWarehouseId.ColumnEdit = Me.ddlItemWarehouse
        Me.colWarehouseId.FieldName = "WarehouseId"
        Me.colWarehouseId.Name = "colWarehouseId"
        Me.colWarehouseId.Visible = True
        Me.colWarehouseId.VisibleIndex = 6
        Me.colWarehouseId.Width = 203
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
        Me.colQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "SUM={0:0.##}")})
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 7
        Me.colQuantity.Width = 90
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnPrintPreview)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpWarehouse)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1097, 563)
        Me.SplitContainerControl1.SplitterPosition = 180
        Me.SplitContainerControl1.TabIndex = 3
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrintPreview.Location = New System.Drawing.Point(5, 201)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(171, 27)
        Me.btnPrintPreview.TabIndex = 27
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(5, 168)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(171, 27)
        Me.btnExport.TabIndex = 26
        Me.btnExport.Text = "Export to Excel"
        '
        'grpWarehouse
        '
        Me.grpWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpWarehouse.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpWarehouse.AppearanceCaption.Options.UseFont = True
        Me.grpWarehouse.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.grpWarehouse.Controls.Add(Me.chkShowGrouped)
        Me.grpWarehouse.Controls.Add(Me.lblWarehouse)
        Me.grpWarehouse.Controls.Add(Me.chkIncludeChildren)
        Me.grpWarehouse.Controls.Add(Me.ddlWarehouse)
        Me.grpWarehouse.Location = New System.Drawing.Point(5, 6)
        Me.grpWarehouse.Name = "grpWarehouse"
        Me.grpWarehouse.Size = New System.Drawing.Size(170, 123)
        Me.grpWarehouse.TabIndex = 25
        Me.grpWarehouse.Text = "Filters"
        '
        'chkShowGrouped
        '
        Me.chkShowGrouped.EditValue = True
        Me.chkShowGrouped.Location = New System.Drawing.Point(7, 99)
        Me.chkShowGrouped.Name = "chkShowGrouped"
        Me.chkShowGrouped.Properties.Caption = "Show Grouped Products"
        Me.chkShowGrouped.Size = New System.Drawing.Size(156, 19)
        Me.chkShowGrouped.TabIndex = 28
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(7, 23)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(59, 13)
        Me.lblWarehouse.TabIndex = 33
        Me.lblWarehouse.Text = "Warehouse:"
        '
        'chkIncludeChildren
        '
        Me.chkIncludeChildren.EditValue = True
        Me.chkIncludeChildren.Location = New System.Drawing.Point(7, 68)
        Me.chkIncludeChildren.Name = "chkIncludeChildren"
        Me.chkIncludeChildren.Properties.Caption = "Include Sub Locations"
        Me.chkIncludeChildren.Size = New System.Drawing.Size(156, 19)
        Me.chkIncludeChildren.TabIndex = 27
        '
        'ddlWarehouse
        '
        Me.ddlWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlWarehouse.EditValue = ""
        Me.ddlWarehouse.Location = New System.Drawing.Point(7, 42)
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
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(5, 135)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(171, 27)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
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
        'colUnitCost
        '
        Me.colUnitCost.Caption = "Unit Cost"
        Me.colUnitCost.FieldName = "UnitCost"
        Me.colUnitCost.Name = "colUnitCost"
        Me.colUnitCost.Visible = True
        Me.colUnitCost.VisibleIndex = 8
        '
        'colTotalCost
        '
        Me.colTotalCost.Caption = "Total Cost"
        Me.colTotalCost.FieldName = "TotalCost"
        Me.colTotalCost.Name = "colTotalCost"
        Me.colTotalCost.Visible = True
        Me.colTotalCost.VisibleIndex = 9
        '
        'StockItemsReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 563)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "StockItemsReportFrm"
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
        CType(Me.grpWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWarehouse.ResumeLayout(False)
        Me.grpWarehouse.PerformLayout()
        CType(Me.chkShowGrouped.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludeChildren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlItemWarehouse As DevExpress.XtraEditors.Repository.RepositoryItemTreeListLookUpEdit
    Friend WithEvents RepositoryItemTreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents colLookupName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents grpWarehouse As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkIncludeChildren As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colProductTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkShowGrouped As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalCost As DevExpress.XtraGrid.Columns.GridColumn
End Class
