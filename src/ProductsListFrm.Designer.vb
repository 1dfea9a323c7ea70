<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductsListFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductsListFrm))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.chkFind = New DevExpress.XtraBars.BarCheckItem()
        Me.chkGroupBox = New DevExpress.XtraBars.BarCheckItem()
        Me.chkAutoFilterRow = New DevExpress.XtraBars.BarCheckItem()
        Me.btnExportToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.chkIdColumn = New DevExpress.XtraBars.BarCheckItem()
        Me.btnExpandAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCollapseAll = New DevExpress.XtraBars.BarButtonItem()
        Me.itmlblCount = New DevExpress.XtraBars.BarStaticItem()
        Me.itmBarcodeNo = New DevExpress.XtraBars.BarEditItem()
        Me.txtBarcodeNo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblRecords = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imgProductPhoto = New DevExpress.Utils.ImageCollection(Me.components)
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPhoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcodeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShortDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colLongDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtQty = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colSelectionSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarcodeNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProductPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colAvailable
        '
        Me.colAvailable.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAvailable.AppearanceCell.Options.UseFont = True
        Me.colAvailable.AppearanceCell.Options.UseTextOptions = True
        Me.colAvailable.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAvailable.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAvailable.AppearanceHeader.Options.UseFont = True
        Me.colAvailable.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvailable.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAvailable.Caption = "In-Stock"
        Me.colAvailable.FieldName = "QtyAvailable"
        Me.colAvailable.Name = "colAvailable"
        Me.colAvailable.OptionsColumn.AllowEdit = False
        Me.colAvailable.Visible = True
        Me.colAvailable.VisibleIndex = 7
        Me.colAvailable.Width = 86
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNew, Me.btnEdit, Me.btnRefresh, Me.btnDelete, Me.chkFind, Me.chkGroupBox, Me.btnExportToExcel, Me.chkIdColumn, Me.btnExpandAll, Me.btnCollapseAll, Me.lblRecords, Me.chkAutoFilterRow, Me.itmBarcodeNo, Me.itmlblCount})
        Me.BarManager1.MaxItemId = 15
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtBarcodeNo})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEdit, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkFind, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkGroupBox, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.chkAutoFilterRow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExportToExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.chkIdColumn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExpandAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCollapseAll), New DevExpress.XtraBars.LinkPersistInfo(Me.itmlblCount), New DevExpress.XtraBars.LinkPersistInfo(Me.itmBarcodeNo)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.Id = 0
        Me.btnNew.ImageOptions.SvgImage = CType(resources.GetObject("btnNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNew.Name = "btnNew"
        '
        'btnEdit
        '
        Me.btnEdit.Caption = "Edit"
        Me.btnEdit.Id = 1
        Me.btnEdit.ImageOptions.SvgImage = CType(resources.GetObject("btnEdit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEdit.Name = "btnEdit"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Id = 2
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.Id = 3
        Me.btnDelete.ImageOptions.SvgImage = CType(resources.GetObject("btnDelete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDelete.Name = "btnDelete"
        '
        'chkFind
        '
        Me.chkFind.Caption = "Find"
        Me.chkFind.Id = 4
        Me.chkFind.ImageOptions.SvgImage = CType(resources.GetObject("chkFind.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.chkFind.Name = "chkFind"
        '
        'chkGroupBox
        '
        Me.chkGroupBox.Caption = "Group Box"
        Me.chkGroupBox.Id = 5
        Me.chkGroupBox.ImageOptions.SvgImage = CType(resources.GetObject("chkGroupBox.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.chkGroupBox.Name = "chkGroupBox"
        '
        'chkAutoFilterRow
        '
        Me.chkAutoFilterRow.Caption = "Filters"
        Me.chkAutoFilterRow.Id = 12
        Me.chkAutoFilterRow.ImageOptions.SvgImage = CType(resources.GetObject("chkAutoFilterRow.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.chkAutoFilterRow.Name = "chkAutoFilterRow"
        '
        'btnExportToExcel
        '
        Me.btnExportToExcel.Caption = "Export to Excel"
        Me.btnExportToExcel.Id = 7
        Me.btnExportToExcel.ImageOptions.SvgImage = CType(resources.GetObject("btnExportToExcel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        '
        'chkIdColumn
        '
        Me.chkIdColumn.Caption = "Id Column"
        Me.chkIdColumn.Id = 8
        Me.chkIdColumn.ImageOptions.SvgImage = CType(resources.GetObject("chkIdColumn.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.chkIdColumn.Name = "chkIdColumn"
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Caption = "Expand All"
        Me.btnExpandAll.Id = 9
        Me.btnExpandAll.ImageOptions.SvgImage = CType(resources.GetObject("btnExpandAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExpandAll.Name = "btnExpandAll"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Caption = "Collapse All"
        Me.btnCollapseAll.Id = 10
        Me.btnCollapseAll.ImageOptions.SvgImage = CType(resources.GetObject("btnCollapseAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCollapseAll.Name = "btnCollapseAll"
        '
        'itmlblCount
        '
        Me.itmlblCount.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.itmlblCount.Caption = "0 Item(s)"
        Me.itmlblCount.Id = 14
        Me.itmlblCount.Name = "itmlblCount"
        '
        'itmBarcodeNo
        '
        Me.itmBarcodeNo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.itmBarcodeNo.Caption = "0001"
        Me.itmBarcodeNo.Edit = Me.txtBarcodeNo
        Me.itmBarcodeNo.EditHeight = 30
        Me.itmBarcodeNo.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.itmBarcodeNo.EditValue = ""
        Me.itmBarcodeNo.EditWidth = 200
        Me.itmBarcodeNo.Id = 13
        Me.itmBarcodeNo.Name = "itmBarcodeNo"
        '
        'txtBarcodeNo
        '
        Me.txtBarcodeNo.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtBarcodeNo.Appearance.Options.UseFont = True
        Me.txtBarcodeNo.Appearance.Options.UseTextOptions = True
        Me.txtBarcodeNo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBarcodeNo.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.txtBarcodeNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtBarcodeNo.Name = "txtBarcodeNo"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblRecords)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'lblRecords
        '
        Me.lblRecords.Caption = "0 record(s) found"
        Me.lblRecords.Id = 11
        Me.lblRecords.Name = "lblRecords"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(870, 39)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 563)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(870, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 524)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(870, 39)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 524)
        '
        'imgProductPhoto
        '
        Me.imgProductPhoto.ImageSize = New System.Drawing.Size(64, 64)
        Me.imgProductPhoto.ImageStream = CType(resources.GetObject("imgProductPhoto.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgProductPhoto.Images.SetKeyName(0, "prod.png")
        '
        'grdList
        '
        Me.grdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdList.Location = New System.Drawing.Point(0, 39)
        Me.grdList.MainView = Me.grdView
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemMemoEdit1, Me.RepositoryItemMemoEdit2, Me.txtQty})
        Me.grdList.Size = New System.Drawing.Size(870, 524)
        Me.grdList.TabIndex = 5
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.ColumnPanelRowHeight = 25
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPhoto, Me.colProductId, Me.colProductName, Me.colProductNo, Me.colSKU, Me.colUPC, Me.colBarcodeNo, Me.colUnitPrice, Me.colAvailable, Me.colShortDescription, Me.colLongDescription, Me.colQty, Me.colSelectionSortNo})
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
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.GridControl = Me.grdList
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsView.RowAutoHeight = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colPhoto
        '
        Me.colPhoto.Caption = " "
        Me.colPhoto.FieldName = "Photo"
        Me.colPhoto.Name = "colPhoto"
        Me.colPhoto.Visible = True
        Me.colPhoto.VisibleIndex = 1
        Me.colPhoto.Width = 82
        '
        'colProductId
        '
        Me.colProductId.Caption = "Product Id"
        Me.colProductId.FieldName = "ProductId"
        Me.colProductId.Name = "colProductId"
        Me.colProductId.OptionsColumn.AllowEdit = False
        '
        'colProductName
        '
        Me.colProductName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductName.AppearanceCell.Options.UseFont = True
        Me.colProductName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductName.AppearanceHeader.Options.UseFont = True
        Me.colProductName.Caption = "Product Name"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 2
        Me.colProductName.Width = 201
        '
        'colProductNo
        '
        Me.colProductNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colProductNo.AppearanceHeader.Options.UseFont = True
        Me.colProductNo.Caption = "Product No."
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 3
        Me.colProductNo.Width = 94
        '
        'colSKU
        '
        Me.colSKU.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colSKU.AppearanceHeader.Options.UseFont = True
        Me.colSKU.Caption = "SKU"
        Me.colSKU.FieldName = "SKU"
        Me.colSKU.Name = "colSKU"
        Me.colSKU.OptionsColumn.AllowEdit = False
        Me.colSKU.Visible = True
        Me.colSKU.VisibleIndex = 5
        Me.colSKU.Width = 96
        '
        'colUPC
        '
        Me.colUPC.AppearanceCell.Options.UseTextOptions = True
        Me.colUPC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUPC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colUPC.AppearanceHeader.Options.UseFont = True
        Me.colUPC.AppearanceHeader.Options.UseTextOptions = True
        Me.colUPC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 4
        Me.colUPC.Width = 109
        '
        'colBarcodeNo
        '
        Me.colBarcodeNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colBarcodeNo.AppearanceHeader.Options.UseFont = True
        Me.colBarcodeNo.Caption = "Barcode #"
        Me.colBarcodeNo.FieldName = "BarcodeNo"
        Me.colBarcodeNo.Name = "colBarcodeNo"
        Me.colBarcodeNo.OptionsColumn.AllowEdit = False
        Me.colBarcodeNo.Width = 111
        '
        'colUnitPrice
        '
        Me.colUnitPrice.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colUnitPrice.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.colUnitPrice.AppearanceCell.Options.UseFont = True
        Me.colUnitPrice.AppearanceCell.Options.UseForeColor = True
        Me.colUnitPrice.AppearanceCell.Options.UseTextOptions = True
        Me.colUnitPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUnitPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colUnitPrice.AppearanceHeader.Options.UseFont = True
        Me.colUnitPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colUnitPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "SalesPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 9
        Me.colUnitPrice.Width = 81
        '
        'colShortDescription
        '
        Me.colShortDescription.AppearanceCell.Options.UseTextOptions = True
        Me.colShortDescription.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colShortDescription.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colShortDescription.AppearanceHeader.Options.UseFont = True
        Me.colShortDescription.Caption = "Description"
        Me.colShortDescription.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colShortDescription.FieldName = "ShortDescription"
        Me.colShortDescription.Name = "colShortDescription"
        Me.colShortDescription.OptionsColumn.AllowEdit = False
        Me.colShortDescription.Visible = True
        Me.colShortDescription.VisibleIndex = 6
        Me.colShortDescription.Width = 100
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colLongDescription
        '
        Me.colLongDescription.AppearanceCell.Options.UseTextOptions = True
        Me.colLongDescription.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colLongDescription.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colLongDescription.AppearanceHeader.Options.UseFont = True
        Me.colLongDescription.Caption = "Long Description"
        Me.colLongDescription.ColumnEdit = Me.RepositoryItemMemoEdit2
        Me.colLongDescription.FieldName = "LongDescription"
        Me.colLongDescription.Name = "colLongDescription"
        Me.colLongDescription.OptionsColumn.AllowEdit = False
        Me.colLongDescription.Width = 117
        '
        'RepositoryItemMemoEdit2
        '
        Me.RepositoryItemMemoEdit2.Name = "RepositoryItemMemoEdit2"
        '
        'colQty
        '
        Me.colQty.AppearanceCell.Options.UseTextOptions = True
        Me.colQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colQty.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colQty.AppearanceHeader.Options.UseFont = True
        Me.colQty.AppearanceHeader.Options.UseTextOptions = True
        Me.colQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colQty.Caption = "Qty"
        Me.colQty.ColumnEdit = Me.txtQty
        Me.colQty.FieldName = "Quantity"
        Me.colQty.Name = "colQty"
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 8
        Me.colQty.Width = 54
        '
        'txtQty
        '
        Me.txtQty.AutoHeight = False
        Me.txtQty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtQty.Name = "txtQty"
        '
        'colSelectionSortNo
        '
        Me.colSelectionSortNo.Caption = "SortNo"
        Me.colSelectionSortNo.FieldName = "SelectionSortNo"
        Me.colSelectionSortNo.Name = "colSelectionSortNo"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'ProductsListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 586)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ProductsListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Products List"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcodeNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProductPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkFind As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkGroupBox As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents imgProductPhoto As DevExpress.Utils.ImageCollection
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPhoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExportToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkIdColumn As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnExpandAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCollapseAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRecords As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents chkAutoFilterRow As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents colProductId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemMemoEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtQty As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents itmBarcodeNo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents txtBarcodeNo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents itmlblCount As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents colBarcodeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelectionSortNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
