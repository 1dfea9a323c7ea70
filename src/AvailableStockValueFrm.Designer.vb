<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvailableStockValueFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AvailableStockValueFrm))
        Me.grdByWarehouse = New DevExpress.XtraGrid.GridControl()
        Me.grdvByWarehouse = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCNT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShortDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpAsOf = New DevExpress.XtraEditors.DateEdit()
        Me.lblAsOf = New DevExpress.XtraEditors.LabelControl()
        Me.tab = New DevExpress.XtraTab.XtraTabControl()
        Me.tabOverall = New DevExpress.XtraTab.XtraTabPage()
        Me.grdOverall = New DevExpress.XtraGrid.GridControl()
        Me.grdvOverall = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitCostFromTrans = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCNTFromTrans = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOSTFromTrans = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCNTFromCOG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOSTFromCOG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShortDescription2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLongDescription2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.tabByWarehouse = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.grdByWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvByWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAsOf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAsOf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.tabOverall.SuspendLayout()
        CType(Me.grdOverall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvOverall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabByWarehouse.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdByWarehouse
        '
        Me.grdByWarehouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdByWarehouse.Location = New System.Drawing.Point(0, 0)
        Me.grdByWarehouse.MainView = Me.grdvByWarehouse
        Me.grdByWarehouse.Name = "grdByWarehouse"
        Me.grdByWarehouse.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus})
        Me.grdByWarehouse.Size = New System.Drawing.Size(811, 362)
        Me.grdByWarehouse.TabIndex = 0
        Me.grdByWarehouse.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvByWarehouse})
        '
        'grdvByWarehouse
        '
        Me.grdvByWarehouse.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colUPC, Me.colWarehouseName, Me.colUnitCost, Me.colCNT, Me.colCOST, Me.colSKU, Me.colShortDescription, Me.colLongDescription, Me.colProductNo2})
        Me.grdvByWarehouse.GridControl = Me.grdByWarehouse
        Me.grdvByWarehouse.GroupCount = 1
        Me.grdvByWarehouse.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNT", Nothing, "({0})")})
        Me.grdvByWarehouse.Name = "grdvByWarehouse"
        Me.grdvByWarehouse.OptionsBehavior.Editable = False
        Me.grdvByWarehouse.OptionsFind.AlwaysVisible = True
        Me.grdvByWarehouse.OptionsView.ShowFooter = True
        Me.grdvByWarehouse.OptionsView.ShowGroupPanel = False
        Me.grdvByWarehouse.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colWarehouseName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 401
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 2
        Me.colUPC.Width = 88
        '
        'colWarehouseName
        '
        Me.colWarehouseName.Caption = "Warehouse"
        Me.colWarehouseName.FieldName = "WarehouseName"
        Me.colWarehouseName.Name = "colWarehouseName"
        Me.colWarehouseName.Visible = True
        Me.colWarehouseName.VisibleIndex = 1
        '
        'colUnitCost
        '
        Me.colUnitCost.Caption = "Unit Cost"
        Me.colUnitCost.FieldName = "UnitCostFromTrans"
        Me.colUnitCost.Name = "colUnitCost"
        Me.colUnitCost.Visible = True
        Me.colUnitCost.VisibleIndex = 6
        Me.colUnitCost.Width = 109
        '
        'colCNT
        '
        Me.colCNT.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCNT.AppearanceCell.Options.UseFont = True
        Me.colCNT.Caption = "Count"
        Me.colCNT.FieldName = "CNTFromTrans"
        Me.colCNT.Name = "colCNT"
        Me.colCNT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNTFromTrans", "SUM={0:0.##}")})
        Me.colCNT.Visible = True
        Me.colCNT.VisibleIndex = 7
        Me.colCNT.Width = 98
        '
        'colCOST
        '
        Me.colCOST.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCOST.AppearanceCell.Options.UseFont = True
        Me.colCOST.Caption = "Total Cost"
        Me.colCOST.FieldName = "COSTFromTrans"
        Me.colCOST.Name = "colCOST"
        Me.colCOST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "COSTFromTrans", "SUM={0:0.##}")})
        Me.colCOST.Visible = True
        Me.colCOST.VisibleIndex = 8
        Me.colCOST.Width = 97
        '
        'colSKU
        '
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 3
        '
        'colShortDescription
        '
        Me.colShortDescription.Caption = "Short Description"
        Me.colShortDescription.FieldName = "ShortDescription"
        Me.colShortDescription.Name = "colShortDescription"
        Me.colShortDescription.Visible = True
        Me.colShortDescription.VisibleIndex = 4
        '
        'colLongDescription
        '
        Me.colLongDescription.Caption = "Long Description"
        Me.colLongDescription.FieldName = "LongDescription"
        Me.colLongDescription.Name = "colLongDescription"
        Me.colLongDescription.Visible = True
        Me.colLongDescription.VisibleIndex = 5
        '
        'colProductNo2
        '
        Me.colProductNo2.Caption = "Product #"
        Me.colProductNo2.FieldName = "ProductNo"
        Me.colProductNo2.Name = "colProductNo2"
        Me.colProductNo2.Visible = True
        Me.colProductNo2.VisibleIndex = 1
        Me.colProductNo2.Width = 65
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(172, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(83, 24)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.Location = New System.Drawing.Point(687, 3)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(132, 26)
        Me.btnExport.TabIndex = 15
        Me.btnExport.Text = "Export to Excel"
        '
        'dtpAsOf
        '
        Me.dtpAsOf.EditValue = Nothing
        Me.dtpAsOf.Location = New System.Drawing.Point(58, 6)
        Me.dtpAsOf.Name = "dtpAsOf"
        Me.dtpAsOf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAsOf.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAsOf.Size = New System.Drawing.Size(108, 20)
        Me.dtpAsOf.TabIndex = 16
        '
        'lblAsOf
        '
        Me.lblAsOf.Location = New System.Drawing.Point(13, 10)
        Me.lblAsOf.Name = "lblAsOf"
        Me.lblAsOf.Size = New System.Drawing.Size(29, 13)
        Me.lblAsOf.TabIndex = 17
        Me.lblAsOf.Text = "As of:"
        '
        'tab
        '
        Me.tab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab.Location = New System.Drawing.Point(5, 34)
        Me.tab.Name = "tab"
        Me.tab.SelectedTabPage = Me.tabOverall
        Me.tab.Size = New System.Drawing.Size(817, 390)
        Me.tab.TabIndex = 18
        Me.tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabOverall, Me.tabByWarehouse})
        '
        'tabOverall
        '
        Me.tabOverall.Controls.Add(Me.grdOverall)
        Me.tabOverall.Name = "tabOverall"
        Me.tabOverall.Size = New System.Drawing.Size(811, 362)
        Me.tabOverall.Text = "Overall"
        '
        'grdOverall
        '
        Me.grdOverall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOverall.Location = New System.Drawing.Point(0, 0)
        Me.grdOverall.MainView = Me.grdvOverall
        Me.grdOverall.Name = "grdOverall"
        Me.grdOverall.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.grdOverall.Size = New System.Drawing.Size(811, 362)
        Me.grdOverall.TabIndex = 1
        Me.grdOverall.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvOverall})
        '
        'grdvOverall
        '
        Me.grdvOverall.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct2, Me.colUPC2, Me.colSKU2, Me.colUnitCostFromTrans, Me.colCNTFromTrans, Me.colCOSTFromTrans, Me.colCNTFromCOG, Me.colCOSTFromCOG, Me.colShortDescription2, Me.colLongDescription2, Me.colProductNo})
        Me.grdvOverall.GridControl = Me.grdOverall
        Me.grdvOverall.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNT", Nothing, "({0})")})
        Me.grdvOverall.Name = "grdvOverall"
        Me.grdvOverall.OptionsBehavior.Editable = False
        Me.grdvOverall.OptionsDetail.EnableMasterViewMode = False
        Me.grdvOverall.OptionsFind.AlwaysVisible = True
        Me.grdvOverall.OptionsView.ShowFooter = True
        Me.grdvOverall.OptionsView.ShowGroupPanel = False
        '
        'colProduct2
        '
        Me.colProduct2.Caption = "Product"
        Me.colProduct2.FieldName = "ProductName"
        Me.colProduct2.Name = "colProduct2"
        Me.colProduct2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductName", "{0}")})
        Me.colProduct2.Visible = True
        Me.colProduct2.VisibleIndex = 0
        Me.colProduct2.Width = 267
        '
        'colUPC2
        '
        Me.colUPC2.Caption = "UPC"
        Me.colUPC2.FieldName = "UPC"
        Me.colUPC2.Name = "colUPC2"
        Me.colUPC2.Visible = True
        Me.colUPC2.VisibleIndex = 3
        Me.colUPC2.Width = 83
        '
        'colSKU2
        '
        Me.colSKU2.Caption = "SKU"
        Me.colSKU2.FieldName = "SKU"
        Me.colSKU2.Name = "colSKU2"
        Me.colSKU2.Visible = True
        Me.colSKU2.VisibleIndex = 2
        '
        'colUnitCostFromTrans
        '
        Me.colUnitCostFromTrans.Caption = "Unit Cost"
        Me.colUnitCostFromTrans.FieldName = "UnitCostFromTrans"
        Me.colUnitCostFromTrans.Name = "colUnitCostFromTrans"
        Me.colUnitCostFromTrans.Visible = True
        Me.colUnitCostFromTrans.VisibleIndex = 7
        Me.colUnitCostFromTrans.Width = 82
        '
        'colCNTFromTrans
        '
        Me.colCNTFromTrans.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCNTFromTrans.AppearanceCell.Options.UseFont = True
        Me.colCNTFromTrans.Caption = "Count"
        Me.colCNTFromTrans.FieldName = "CNTFromTrans"
        Me.colCNTFromTrans.Name = "colCNTFromTrans"
        Me.colCNTFromTrans.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNTFromTrans", "SUM={0:0.##}")})
        Me.colCNTFromTrans.Visible = True
        Me.colCNTFromTrans.VisibleIndex = 6
        '
        'colCOSTFromTrans
        '
        Me.colCOSTFromTrans.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCOSTFromTrans.AppearanceCell.Options.UseFont = True
        Me.colCOSTFromTrans.Caption = "Total Cost"
        Me.colCOSTFromTrans.FieldName = "COSTFromTrans"
        Me.colCOSTFromTrans.Name = "colCOSTFromTrans"
        Me.colCOSTFromTrans.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "COSTFromTrans", "SUM={0:0.##}")})
        Me.colCOSTFromTrans.Visible = True
        Me.colCOSTFromTrans.VisibleIndex = 8
        Me.colCOSTFromTrans.Width = 92
        '
        'colCNTFromCOG
        '
        Me.colCNTFromCOG.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCNTFromCOG.AppearanceCell.Options.UseFont = True
        Me.colCNTFromCOG.Caption = "Current Count"
        Me.colCNTFromCOG.FieldName = "CNTFromCOG"
        Me.colCNTFromCOG.Name = "colCNTFromCOG"
        Me.colCNTFromCOG.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNTFromCOG", "SUM={0:0.##}")})
        Me.colCNTFromCOG.Visible = True
        Me.colCNTFromCOG.VisibleIndex = 9
        Me.colCNTFromCOG.Width = 82
        '
        'colCOSTFromCOG
        '
        Me.colCOSTFromCOG.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCOSTFromCOG.AppearanceCell.Options.UseFont = True
        Me.colCOSTFromCOG.Caption = "Current Total Cost"
        Me.colCOSTFromCOG.FieldName = "COSTFromCOG"
        Me.colCOSTFromCOG.Name = "colCOSTFromCOG"
        Me.colCOSTFromCOG.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "COSTFromCOG", "SUM={0:0.##}")})
        Me.colCOSTFromCOG.Visible = True
        Me.colCOSTFromCOG.VisibleIndex = 10
        Me.colCOSTFromCOG.Width = 112
        '
        'colShortDescription2
        '
        Me.colShortDescription2.Caption = "Short Description"
        Me.colShortDescription2.FieldName = "ShortDescription"
        Me.colShortDescription2.Name = "colShortDescription2"
        Me.colShortDescription2.Visible = True
        Me.colShortDescription2.VisibleIndex = 4
        '
        'colLongDescription2
        '
        Me.colLongDescription2.Caption = "Long Description"
        Me.colLongDescription2.FieldName = "LongDescription"
        Me.colLongDescription2.Name = "colLongDescription2"
        Me.colLongDescription2.Visible = True
        Me.colLongDescription2.VisibleIndex = 5
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "Product #"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 1
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'tabByWarehouse
        '
        Me.tabByWarehouse.Controls.Add(Me.grdByWarehouse)
        Me.tabByWarehouse.Name = "tabByWarehouse"
        Me.tabByWarehouse.PageVisible = False
        Me.tabByWarehouse.Size = New System.Drawing.Size(811, 362)
        Me.tabByWarehouse.Text = "Detailed By Warehouse"
        '
        'AvailableStockValueFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 427)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.lblAsOf)
        Me.Controls.Add(Me.dtpAsOf)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Name = "AvailableStockValueFrm"
        Me.Text = "Available Stock Value"
        CType(Me.grdByWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvByWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAsOf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAsOf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.tabOverall.ResumeLayout(False)
        CType(Me.grdOverall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvOverall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabByWarehouse.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdByWarehouse As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvByWarehouse As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWarehouseName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCNT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colUnitCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpAsOf As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAsOf As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabByWarehouse As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabOverall As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdOverall As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvOverall As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduct2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitCostFromTrans As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCNTFromTrans As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOSTFromTrans As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCNTFromCOG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOSTFromCOG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortDescription2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongDescription2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
