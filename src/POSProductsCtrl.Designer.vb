<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSProductsCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSProductsCtrl))
        Me.colCategoryPhoto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colCategoryName1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colQtyAvailable3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colPhoto3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colProductName3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colUnitPrice3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainer1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.chkShowOutOfStock = New DevExpress.XtraEditors.CheckEdit()
        Me.grdCategory = New DevExpress.XtraGrid.GridControl()
        Me.grdvCategory = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.trvCategory = New DevExpress.XtraTreeList.TreeList()
        Me.colCategoryName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colCategoryId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.lblCategoryName = New DevExpress.XtraEditors.LabelControl()
        Me.grdProducts = New DevExpress.XtraGrid.GridControl()
        Me.grdvProductsTile = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colBarcode3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdvProductsList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPhoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.imgProductPhoto = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        CType(Me.SplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.chkShowOutOfStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvProductsTile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvProductsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProductPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colCategoryPhoto
        '
        Me.colCategoryPhoto.Caption = "CategoryPhoto"
        Me.colCategoryPhoto.FieldName = "Photo"
        Me.colCategoryPhoto.Name = "colCategoryPhoto"
        Me.colCategoryPhoto.Visible = True
        Me.colCategoryPhoto.VisibleIndex = 1
        '
        'colCategoryName1
        '
        Me.colCategoryName1.Caption = "Category"
        Me.colCategoryName1.FieldName = "CategoryName"
        Me.colCategoryName1.Name = "colCategoryName1"
        Me.colCategoryName1.Visible = True
        Me.colCategoryName1.VisibleIndex = 0
        '
        'colQtyAvailable3
        '
        Me.colQtyAvailable3.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colQtyAvailable3.AppearanceCell.Options.UseForeColor = True
        Me.colQtyAvailable3.Caption = "In-Stock"
        Me.colQtyAvailable3.FieldName = "QtyAvailable"
        Me.colQtyAvailable3.Name = "colQtyAvailable3"
        Me.colQtyAvailable3.Width = 77
        '
        'colPhoto3
        '
        Me.colPhoto3.Caption = " "
        Me.colPhoto3.FieldName = "Photo"
        Me.colPhoto3.Name = "colPhoto3"
        Me.colPhoto3.Visible = True
        Me.colPhoto3.VisibleIndex = 0
        Me.colPhoto3.Width = 52
        '
        'colProductName3
        '
        Me.colProductName3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductName3.AppearanceCell.Options.UseFont = True
        Me.colProductName3.Caption = "Product Name"
        Me.colProductName3.FieldName = "ProductName"
        Me.colProductName3.Name = "colProductName3"
        Me.colProductName3.Visible = True
        Me.colProductName3.VisibleIndex = 1
        Me.colProductName3.Width = 182
        '
        'colUnitPrice3
        '
        Me.colUnitPrice3.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.colUnitPrice3.AppearanceCell.Options.UseForeColor = True
        Me.colUnitPrice3.Caption = "Unit Price"
        Me.colUnitPrice3.FieldName = "SalesPrice"
        Me.colUnitPrice3.Name = "colUnitPrice3"
        Me.colUnitPrice3.Visible = True
        Me.colUnitPrice3.VisibleIndex = 2
        Me.colUnitPrice3.Width = 55
        '
        'colAvailable
        '
        Me.colAvailable.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colAvailable.AppearanceCell.Options.UseForeColor = True
        Me.colAvailable.Caption = "In-Stock"
        Me.colAvailable.FieldName = "QtyAvailable"
        Me.colAvailable.Name = "colAvailable"
        Me.colAvailable.Visible = True
        Me.colAvailable.VisibleIndex = 4
        Me.colAvailable.Width = 77
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Horizontal = False
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkShowOutOfStock)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdCategory)
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvCategory)
        Me.SplitContainer1.Panel1.Text = "Panel1"
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainerControl1)
        Me.SplitContainer1.Panel2.Text = "Panel2"
        Me.SplitContainer1.Size = New System.Drawing.Size(492, 531)
        Me.SplitContainer1.SplitterPosition = 113
        Me.SplitContainer1.TabIndex = 6
        Me.SplitContainer1.Text = "SplitContainerControl1"
        '
        'chkShowOutOfStock
        '
        Me.chkShowOutOfStock.EditValue = True
        Me.chkShowOutOfStock.Location = New System.Drawing.Point(210, 25)
        Me.chkShowOutOfStock.Name = "chkShowOutOfStock"
        Me.chkShowOutOfStock.Properties.Caption = "Show Out of Stock"
        Me.chkShowOutOfStock.Size = New System.Drawing.Size(133, 19)
        Me.chkShowOutOfStock.TabIndex = 7
        Me.chkShowOutOfStock.Visible = False
        '
        'grdCategory
        '
        Me.grdCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCategory.Location = New System.Drawing.Point(0, 0)
        Me.grdCategory.MainView = Me.grdvCategory
        Me.grdCategory.Name = "grdCategory"
        Me.grdCategory.Size = New System.Drawing.Size(492, 113)
        Me.grdCategory.TabIndex = 5
        Me.grdCategory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCategory})
        '
        'grdvCategory
        '
        Me.grdvCategory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCategoryName1, Me.colCategoryPhoto})
        Me.grdvCategory.GridControl = Me.grdCategory
        Me.grdvCategory.Name = "grdvCategory"
        Me.grdvCategory.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdvCategory.OptionsTiles.IndentBetweenGroups = 0
        Me.grdvCategory.OptionsTiles.IndentBetweenItems = 5
        Me.grdvCategory.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(5)
        Me.grdvCategory.OptionsTiles.ItemSize = New System.Drawing.Size(100, 100)
        Me.grdvCategory.OptionsTiles.Padding = New System.Windows.Forms.Padding(5)
        Me.grdvCategory.TileColumns.Add(TableColumnDefinition1)
        TableRowDefinition1.Length.Value = 67.0R
        TableRowDefinition2.AutoHeight = True
        TableRowDefinition2.Length.Value = 31.0R
        Me.grdvCategory.TileRows.Add(TableRowDefinition1)
        Me.grdvCategory.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.colCategoryPhoto
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "colCategoryPhoto"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.colCategoryName1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "colCategoryName1"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.grdvCategory.TileTemplate.Add(TileViewItemElement1)
        Me.grdvCategory.TileTemplate.Add(TileViewItemElement2)
        '
        'trvCategory
        '
        Me.trvCategory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvCategory.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvCategory.Appearance.EvenRow.Options.UseBackColor = True
        Me.trvCategory.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvCategory.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvCategory.Appearance.FocusedCell.Options.UseBackColor = True
        Me.trvCategory.Appearance.FocusedCell.Options.UseFont = True
        Me.trvCategory.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvCategory.Appearance.OddRow.Options.UseBackColor = True
        Me.trvCategory.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvCategory.Appearance.Row.Options.UseBackColor = True
        Me.trvCategory.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvCategory.Appearance.SelectedRow.Options.UseFont = True
        Me.trvCategory.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colCategoryName, Me.colCategoryId})
        Me.trvCategory.Location = New System.Drawing.Point(32, 28)
        Me.trvCategory.Name = "trvCategory"
        Me.trvCategory.OptionsBehavior.AutoChangeParent = False
        Me.trvCategory.OptionsBehavior.Editable = False
        Me.trvCategory.OptionsFilter.ShowAllValuesInFilterPopup = True
        Me.trvCategory.OptionsView.ShowColumns = False
        Me.trvCategory.OptionsView.ShowHorzLines = False
        Me.trvCategory.OptionsView.ShowIndicator = False
        Me.trvCategory.OptionsView.ShowVertLines = False
        Me.trvCategory.Size = New System.Drawing.Size(0, 92)
        Me.trvCategory.TabIndex = 6
        Me.trvCategory.Visible = False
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
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblCategoryName)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdProducts)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(492, 413)
        Me.SplitContainerControl1.SplitterPosition = 33
        Me.SplitContainerControl1.TabIndex = 5
        '
        'lblCategoryName
        '
        Me.lblCategoryName.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.lblCategoryName.Appearance.Options.UseFont = True
        Me.lblCategoryName.Appearance.Options.UseTextOptions = True
        Me.lblCategoryName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCategoryName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCategoryName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCategoryName.Location = New System.Drawing.Point(0, 0)
        Me.lblCategoryName.Name = "lblCategoryName"
        Me.lblCategoryName.Size = New System.Drawing.Size(492, 33)
        Me.lblCategoryName.TabIndex = 0
        Me.lblCategoryName.Text = "All Items"
        '
        'grdProducts
        '
        Me.grdProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProducts.Location = New System.Drawing.Point(0, 0)
        Me.grdProducts.MainView = Me.grdvProductsTile
        Me.grdProducts.Name = "grdProducts"
        Me.grdProducts.Size = New System.Drawing.Size(492, 375)
        Me.grdProducts.TabIndex = 4
        Me.grdProducts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvProductsTile, Me.grdvProductsList})
        '
        'grdvProductsTile
        '
        Me.grdvProductsTile.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPhoto3, Me.colProductName3, Me.colBarcode3, Me.colUnitPrice3, Me.colQtyAvailable3})
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colQtyAvailable3
        GridFormatRule2.Enabled = False
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Silver
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdvProductsTile.FormatRules.Add(GridFormatRule2)
        Me.grdvProductsTile.GridControl = Me.grdProducts
        Me.grdvProductsTile.Name = "grdvProductsTile"
        Me.grdvProductsTile.OptionsTiles.AllowItemHover = True
        Me.grdvProductsTile.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdvProductsTile.OptionsTiles.IndentBetweenGroups = 0
        Me.grdvProductsTile.OptionsTiles.IndentBetweenItems = 5
        Me.grdvProductsTile.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.grdvProductsTile.OptionsTiles.ItemSize = New System.Drawing.Size(120, 120)
        Me.grdvProductsTile.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdvProductsTile.OptionsTiles.Padding = New System.Windows.Forms.Padding(5)
        Me.grdvProductsTile.OptionsTiles.RowCount = 0
        Me.grdvProductsTile.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colQtyAvailable3, DevExpress.Data.ColumnSortOrder.Descending)})
        TableColumnDefinition2.Length.Value = 116.0R
        Me.grdvProductsTile.TileColumns.Add(TableColumnDefinition2)
        TableRowDefinition4.Length.Value = 73.0R
        TableRowDefinition5.Length.Value = 21.0R
        TableRowDefinition6.Length.Value = 16.0R
        Me.grdvProductsTile.TileRows.Add(TableRowDefinition4)
        Me.grdvProductsTile.TileRows.Add(TableRowDefinition5)
        Me.grdvProductsTile.TileRows.Add(TableRowDefinition6)
        TileViewItemElement7.Appearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        TileViewItemElement7.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement7.Column = Me.colPhoto3
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.Text = "colPhoto3"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.colProductName3
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.RowIndex = 1
        TileViewItemElement8.Text = "colProductName3"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.Column = Me.colUnitPrice3
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement9.RowIndex = 2
        TileViewItemElement9.Text = "colUnitPrice3"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.grdvProductsTile.TileTemplate.Add(TileViewItemElement7)
        Me.grdvProductsTile.TileTemplate.Add(TileViewItemElement8)
        Me.grdvProductsTile.TileTemplate.Add(TileViewItemElement9)
        '
        'colBarcode3
        '
        Me.colBarcode3.Caption = "Barcode"
        Me.colBarcode3.FieldName = "UPC"
        Me.colBarcode3.Name = "colBarcode3"
        Me.colBarcode3.Width = 55
        '
        'grdvProductsList
        '
        Me.grdvProductsList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPhoto, Me.colProductName, Me.colBarcode, Me.colUnitPrice, Me.colAvailable})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colAvailable
        GridFormatRule1.Enabled = False
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Silver
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvProductsList.FormatRules.Add(GridFormatRule1)
        Me.grdvProductsList.GridControl = Me.grdProducts
        Me.grdvProductsList.Name = "grdvProductsList"
        Me.grdvProductsList.OptionsBehavior.Editable = False
        Me.grdvProductsList.OptionsDetail.EnableMasterViewMode = False
        Me.grdvProductsList.OptionsFind.AlwaysVisible = True
        Me.grdvProductsList.OptionsView.ShowGroupPanel = False
        Me.grdvProductsList.RowHeight = 50
        Me.grdvProductsList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAvailable, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colPhoto
        '
        Me.colPhoto.Caption = " "
        Me.colPhoto.FieldName = "Photo"
        Me.colPhoto.Name = "colPhoto"
        Me.colPhoto.Visible = True
        Me.colPhoto.VisibleIndex = 0
        Me.colPhoto.Width = 52
        '
        'colProductName
        '
        Me.colProductName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductName.AppearanceCell.Options.UseFont = True
        Me.colProductName.Caption = "Product Name"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 1
        Me.colProductName.Width = 182
        '
        'colBarcode
        '
        Me.colBarcode.Caption = "Barcode"
        Me.colBarcode.FieldName = "UPC"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.Visible = True
        Me.colBarcode.VisibleIndex = 2
        Me.colBarcode.Width = 55
        '
        'colUnitPrice
        '
        Me.colUnitPrice.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.colUnitPrice.AppearanceCell.Options.UseForeColor = True
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "SalesPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 3
        Me.colUnitPrice.Width = 55
        '
        'imgProductPhoto
        '
        Me.imgProductPhoto.ImageSize = New System.Drawing.Size(64, 64)
        Me.imgProductPhoto.ImageStream = CType(resources.GetObject("imgProductPhoto.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgProductPhoto.Images.SetKeyName(0, "prod.png")
        Me.imgProductPhoto.Images.SetKeyName(1, "Def_Cat.png")
        Me.imgProductPhoto.Images.SetKeyName(2, "All_Cat.png")
        Me.imgProductPhoto.Images.SetKeyName(3, "back.png")
        '
        'POSProductsCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "POSProductsCtrl"
        Me.Size = New System.Drawing.Size(492, 531)
        CType(Me.SplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.chkShowOutOfStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvProductsTile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvProductsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProductPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdProducts As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvProductsList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents trvCategory As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colCategoryName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colCategoryId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colPhoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imgProductPhoto As DevExpress.Utils.ImageCollection
    Friend WithEvents chkShowOutOfStock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdCategory As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCategory As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colCategoryName1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colCategoryPhoto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents grdvProductsTile As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colPhoto3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colProductName3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colBarcode3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colUnitPrice3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colQtyAvailable3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents lblCategoryName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
