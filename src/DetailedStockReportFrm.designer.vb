<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailedStockReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailedStockReportFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.colAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SplitContainer1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.trvCategory = New DevExpress.XtraTreeList.TreeList()
        Me.colCategoryName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colCategoryId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.grdProducts = New DevExpress.XtraGrid.GridControl()
        Me.grdvProducts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWarehouseName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReorderPoint = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecorderQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.galProducts = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient2 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        CType(Me.SplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.trvCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.galProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galProducts.SuspendLayout()
        Me.SuspendLayout()
        '
        'colAvailable
        '
        Me.colAvailable.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colAvailable.AppearanceCell.Options.UseForeColor = True
        Me.colAvailable.Caption = "Available"
        Me.colAvailable.FieldName = "QtyAvailable"
        Me.colAvailable.Name = "colAvailable"
        Me.colAvailable.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "QtyAvailable", "SUM={0:0.##}")})
        Me.colAvailable.Visible = True
        Me.colAvailable.VisibleIndex = 3
        Me.colAvailable.Width = 81
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("bofolder_16x16.png", "images/business%20objects/bofolder_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/business%20objects/bofolder_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "bofolder_16x16.png")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvCategory)
        Me.SplitContainer1.Panel1.Text = "Panel1"
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grdProducts)
        Me.SplitContainer1.Panel2.Controls.Add(Me.galProducts)
        Me.SplitContainer1.Panel2.Text = "Panel2"
        Me.SplitContainer1.Size = New System.Drawing.Size(801, 417)
        Me.SplitContainer1.SplitterPosition = 152
        Me.SplitContainer1.TabIndex = 7
        Me.SplitContainer1.Text = "SplitContainerControl1"
        '
        'trvCategory
        '
        Me.trvCategory.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvCategory.Appearance.FocusedCell.Options.UseFont = True
        Me.trvCategory.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvCategory.Appearance.SelectedRow.Options.UseFont = True
        Me.trvCategory.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colCategoryName, Me.colCategoryId})
        Me.trvCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvCategory.Location = New System.Drawing.Point(0, 0)
        Me.trvCategory.Name = "trvCategory"
        Me.trvCategory.OptionsBehavior.AutoChangeParent = False
        Me.trvCategory.OptionsBehavior.Editable = False
        Me.trvCategory.OptionsFilter.ShowAllValuesInFilterPopup = True
        Me.trvCategory.OptionsView.ShowColumns = False
        Me.trvCategory.OptionsView.ShowHorzLines = False
        Me.trvCategory.OptionsView.ShowIndicator = False
        Me.trvCategory.OptionsView.ShowVertLines = False
        Me.trvCategory.SelectImageList = Me.ImageCollection1
        Me.trvCategory.Size = New System.Drawing.Size(152, 417)
        Me.trvCategory.TabIndex = 5
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "CategoryName"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.MinWidth = 33
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.Visible = True
        Me.colCategoryName.VisibleIndex = 0
        '
        'colCategoryId
        '
        Me.colCategoryId.Caption = "CategoryId"
        Me.colCategoryId.FieldName = "CategoryId"
        Me.colCategoryId.Name = "colCategoryId"
        '
        'grdProducts
        '
        Me.grdProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProducts.Location = New System.Drawing.Point(0, 0)
        Me.grdProducts.MainView = Me.grdvProducts
        Me.grdProducts.Name = "grdProducts"
        Me.grdProducts.Size = New System.Drawing.Size(644, 417)
        Me.grdProducts.TabIndex = 4
        Me.grdProducts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvProducts})
        '
        'grdvProducts
        '
        Me.grdvProducts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colBarcode, Me.colUnitPrice, Me.colAvailable, Me.colWarehouseName, Me.colReorderPoint, Me.colRecorderQuantity})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colAvailable
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Silver
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = CType(0, Decimal)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvProducts.FormatRules.Add(GridFormatRule1)
        Me.grdvProducts.GridControl = Me.grdProducts
        Me.grdvProducts.GroupCount = 1
        Me.grdvProducts.Name = "grdvProducts"
        Me.grdvProducts.OptionsBehavior.Editable = False
        Me.grdvProducts.OptionsDetail.EnableMasterViewMode = False
        Me.grdvProducts.OptionsFind.AlwaysVisible = True
        Me.grdvProducts.OptionsView.ShowFooter = True
        Me.grdvProducts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colWarehouseName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colProductName
        '
        Me.colProductName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductName.AppearanceCell.Options.UseFont = True
        Me.colProductName.Caption = "Product Name"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductName", "{0}")})
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 229
        '
        'colBarcode
        '
        Me.colBarcode.Caption = "Barcode"
        Me.colBarcode.FieldName = "UPC"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.Visible = True
        Me.colBarcode.VisibleIndex = 1
        Me.colBarcode.Width = 70
        '
        'colUnitPrice
        '
        Me.colUnitPrice.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.colUnitPrice.AppearanceCell.Options.UseForeColor = True
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "SalesPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 2
        Me.colUnitPrice.Width = 70
        '
        'colWarehouseName
        '
        Me.colWarehouseName.Caption = "Warehouse"
        Me.colWarehouseName.FieldName = "WarehouseName"
        Me.colWarehouseName.Name = "colWarehouseName"
        Me.colWarehouseName.Visible = True
        Me.colWarehouseName.VisibleIndex = 0
        '
        'colReorderPoint
        '
        Me.colReorderPoint.Caption = "Reorder Point"
        Me.colReorderPoint.FieldName = "ReorderPoint"
        Me.colReorderPoint.Name = "colReorderPoint"
        Me.colReorderPoint.Visible = True
        Me.colReorderPoint.VisibleIndex = 4
        Me.colReorderPoint.Width = 71
        '
        'colRecorderQuantity
        '
        Me.colRecorderQuantity.Caption = "Reorder Quantity"
        Me.colRecorderQuantity.FieldName = "ReorderQuantity"
        Me.colRecorderQuantity.Name = "colRecorderQuantity"
        Me.colRecorderQuantity.Visible = True
        Me.colRecorderQuantity.VisibleIndex = 5
        Me.colRecorderQuantity.Width = 105
        '
        'galProducts
        '
        Me.galProducts.Controls.Add(Me.GalleryControlClient2)
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = True
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = True
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.galProducts.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        GalleryItemGroup3.Caption = "Products"
        Me.galProducts.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup3})
        Me.galProducts.Gallery.ImageSize = New System.Drawing.Size(64, 64)
        Me.galProducts.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Fit
        Me.galProducts.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.AutoSize
        Me.galProducts.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.galProducts.Gallery.ItemSize = New System.Drawing.Size(90, 90)
        Me.galProducts.Gallery.ShowGroupCaption = False
        Me.galProducts.Gallery.ShowItemText = True
        Me.galProducts.Location = New System.Drawing.Point(0, 302)
        Me.galProducts.Name = "galProducts"
        Me.galProducts.Size = New System.Drawing.Size(505, 177)
        Me.galProducts.TabIndex = 3
        Me.galProducts.Visible = False
        '
        'GalleryControlClient2
        '
        Me.GalleryControlClient2.GalleryControl = Me.galProducts
        Me.GalleryControlClient2.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient2.Size = New System.Drawing.Size(484, 173)
        '
        'DetailedStockReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 417)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "DetailedStockReportFrm"
        Me.Text = "Detailed Stock Report"
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.trvCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.galProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galProducts.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents SplitContainer1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents trvCategory As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colCategoryName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colCategoryId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents grdProducts As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvProducts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents galProducts As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient2 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents colWarehouseName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReorderPoint As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecorderQuantity As DevExpress.XtraGrid.Columns.GridColumn
End Class
