Partial Class ProductFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabProduct = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDescription = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPhotos = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCategories = New DevExpress.XtraTab.XtraTabPage()
        Me.tabStockInfo = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCOG = New DevExpress.XtraTab.XtraTabPage()
        Me.tabLocation = New DevExpress.XtraTab.XtraTabPage()
        Me.tabMovementHistory = New DevExpress.XtraTab.XtraTabPage()
        Me.tabOrderHistory = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPriceHistory = New DevExpress.XtraTab.XtraTabPage()
        Me.tabProductChildren = New DevExpress.XtraTab.XtraTabPage()
        Me.tabVendors = New DevExpress.XtraTab.XtraTabPage()
        Me.lblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlProductType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblProductNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtProductNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSKU = New DevExpress.XtraEditors.LabelControl()
        Me.txtSKU = New DevExpress.XtraEditors.TextEdit()
        Me.lblUPC = New DevExpress.XtraEditors.LabelControl()
        Me.txtUPC = New DevExpress.XtraEditors.TextEdit()
        Me.lblProductName = New DevExpress.XtraEditors.LabelControl()
        Me.txtProductName = New DevExpress.XtraEditors.TextEdit()
        Me.lblAttributeSet = New DevExpress.XtraEditors.LabelControl()
        Me.ddlAttributeSet = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblControlMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSCM = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblBarcode = New DevExpress.XtraEditors.LabelControl()
        Me.ddlBarcodeOption = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.chkPrintSalesPrice = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDiscountApplies = New DevExpress.XtraEditors.CheckEdit()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSalesPrice = New DevExpress.XtraEditors.GroupControl()
        Me.grpCOG = New DevExpress.XtraEditors.GroupControl()
        Me.rdoPriceMethod = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalesPerc = New DevExpress.XtraEditors.CalcEdit()
        Me.txtSalePrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPriceCry = New DevExpress.XtraEditors.LabelControl()
        Me.lblCostingMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCostMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblFixedCOG = New DevExpress.XtraEditors.LabelControl()
        Me.txtFixedCOG = New DevExpress.XtraEditors.CalcEdit()
        Me.lblGLAccount = New DevExpress.XtraEditors.LabelControl()
        Me.qbServiceAccountId = New LORSAZO.QBrowseFieldCtrl()
        Me.tabAttributesMaster = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAttributes = New DevExpress.XtraTab.XtraTabPage()
        Me.tabVariations = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.AttributesCtrl1 = New LORSAZO.AttributesCtrl()
        Me.grdVariations = New DevExpress.XtraGrid.GridControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLength = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblShortDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtShortDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.lblLongDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtLongDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.PhotoCtl1 = New LORSAZO.PhotoCtl()
        Me.AssociateCtrl1 = New LORSAZO.AssociateCtrl()
        Me.chkStrictToVendors = New DevExpress.XtraEditors.CheckEdit()
        Me.AssociateCtrl2 = New LORSAZO.AssociateCtrl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpAvailable = New DevExpress.XtraEditors.GroupControl()
        Me.lblAvailable = New DevExpress.XtraEditors.LabelControl()
        Me.grpReserved = New DevExpress.XtraEditors.GroupControl()
        Me.lblReserved = New DevExpress.XtraEditors.LabelControl()
        Me.grpRepair = New DevExpress.XtraEditors.GroupControl()
        Me.lblInMaintenance = New DevExpress.XtraEditors.LabelControl()
        Me.lblReorderPoint = New DevExpress.XtraEditors.LabelControl()
        Me.txtReorderPoint = New DevExpress.XtraEditors.SpinEdit()
        Me.lblReorderQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.txtReorderQuantity = New DevExpress.XtraEditors.SpinEdit()
        Me.grdCOG = New DevExpress.XtraGrid.GridControl()
        Me.grdvCOG = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransTypeName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransNo3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltTransNo3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOGDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalCOG3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAvailable3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMovement = New DevExpress.XtraGrid.GridControl()
        Me.grdvMovement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsPosted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdOrdersHistory = New DevExpress.XtraGrid.GridControl()
        Me.grdvOrdersHistory = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransTypeName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltTransNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsPosted2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPriceList = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdChildren = New DevExpress.XtraGrid.GridControl()
        Me.grdvChildren = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grdvVariations = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colVariationName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVariationNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVarQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVarSalesPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtVarQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.txtVarSalesPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.tabProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProduct.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabPhotos.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStockInfo.SuspendLayout()
        Me.tabCOG.SuspendLayout()
        Me.tabLocation.SuspendLayout()
        Me.tabMovementHistory.SuspendLayout()
        Me.tabOrderHistory.SuspendLayout()
        Me.tabPriceHistory.SuspendLayout()
        Me.tabProductChildren.SuspendLayout()
        Me.tabVendors.SuspendLayout()
        CType(Me.ddlProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSKU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttributeSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBarcodeOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSalesPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiscountApplies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.grpSalesPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSalesPrice.SuspendLayout()
        CType(Me.grpCOG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCOG.SuspendLayout()
        CType(Me.rdoPriceMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCostMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFixedCOG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAttributesMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttributesMaster.SuspendLayout()
        Me.tabAttributes.SuspendLayout()
        Me.tabVariations.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.grdVariations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShortDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLongDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStrictToVendors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grpAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAvailable.SuspendLayout()
        CType(Me.grpReserved, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReserved.SuspendLayout()
        CType(Me.grpRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRepair.SuspendLayout()
        CType(Me.txtReorderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReorderQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvMovement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOrdersHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvOrdersHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvVariations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVarQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVarSalesPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabProduct
        '
        Me.tabProduct.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabProduct.Location = New System.Drawing.Point(5, 35)
        Me.tabProduct.Name = "tabProduct"
        Me.tabProduct.Size = New System.Drawing.Size(810, 520)
        Me.tabProduct.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabDescription, Me.tabPhotos, Me.tabCategories, Me.tabStockInfo, Me.tabCOG, Me.tabLocation, Me.tabMovementHistory, Me.tabOrderHistory, Me.tabPriceHistory, Me.tabProductChildren, Me.tabVendors})
        Me.tabProduct.SelectedTabPage = Me.tabGeneral
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.tabAttributesMaster)
        Me.tabGeneral.Controls.Add(Me.TableLayoutPanel2)
        Me.tabGeneral.Controls.Add(Me.chkDiscountApplies)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.chkPrintSalesPrice)
        Me.tabGeneral.Controls.Add(Me.btnBarcodePrint)
        Me.tabGeneral.Controls.Add(Me.ddlBarcodeOption)
        Me.tabGeneral.Controls.Add(Me.lblBarcode)
        Me.tabGeneral.Controls.Add(Me.ddlSCM)
        Me.tabGeneral.Controls.Add(Me.lblControlMethod)
        Me.tabGeneral.Controls.Add(Me.ddlAttributeSet)
        Me.tabGeneral.Controls.Add(Me.lblAttributeSet)
        Me.tabGeneral.Controls.Add(Me.txtProductName)
        Me.tabGeneral.Controls.Add(Me.lblProductName)
        Me.tabGeneral.Controls.Add(Me.txtUPC)
        Me.tabGeneral.Controls.Add(Me.lblUPC)
        Me.tabGeneral.Controls.Add(Me.txtSKU)
        Me.tabGeneral.Controls.Add(Me.lblSKU)
        Me.tabGeneral.Controls.Add(Me.txtProductNo)
        Me.tabGeneral.Controls.Add(Me.lblProductNo)
        Me.tabGeneral.Controls.Add(Me.ddlProductType)
        Me.tabGeneral.Controls.Add(Me.lblProductType)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(804, 492)
        Me.tabGeneral.Text = "General"
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtLongDescription)
        Me.tabDescription.Controls.Add(Me.lblLongDescription)
        Me.tabDescription.Controls.Add(Me.txtShortDescription)
        Me.tabDescription.Controls.Add(Me.lblShortDescription)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(804, 492)
        Me.tabDescription.Text = "Description"
        '
        'tabPhotos
        '
        Me.tabPhotos.Controls.Add(Me.PhotoCtl1)
        Me.tabPhotos.Name = "tabPhotos"
        Me.tabPhotos.Size = New System.Drawing.Size(804, 492)
        Me.tabPhotos.Text = "Photos"
        '
        'tabCategories
        '
        Me.tabCategories.Controls.Add(Me.AssociateCtrl1)
        Me.tabCategories.Name = "tabCategories"
        Me.tabCategories.Size = New System.Drawing.Size(804, 492)
        Me.tabCategories.Text = "Categories"
        '
        'tabStockInfo
        '
        Me.tabStockInfo.Controls.Add(Me.txtReorderQuantity)
        Me.tabStockInfo.Controls.Add(Me.lblReorderQuantity)
        Me.tabStockInfo.Controls.Add(Me.txtReorderPoint)
        Me.tabStockInfo.Controls.Add(Me.lblReorderPoint)
        Me.tabStockInfo.Controls.Add(Me.TableLayoutPanel1)
        Me.tabStockInfo.Name = "tabStockInfo"
        Me.tabStockInfo.Size = New System.Drawing.Size(804, 492)
        Me.tabStockInfo.Text = "Stock Info"
        '
        'tabCOG
        '
        Me.tabCOG.Controls.Add(Me.grdCOG)
        Me.tabCOG.Name = "tabCOG"
        Me.tabCOG.Size = New System.Drawing.Size(804, 492)
        Me.tabCOG.Text = "COGS"
        '
        'tabLocation
        '
        Me.tabLocation.Controls.Add(Me.GridControl1)
        Me.tabLocation.Name = "tabLocation"
        Me.tabLocation.Size = New System.Drawing.Size(804, 492)
        Me.tabLocation.Text = "Location"
        '
        'tabMovementHistory
        '
        Me.tabMovementHistory.Controls.Add(Me.grdMovement)
        Me.tabMovementHistory.Name = "tabMovementHistory"
        Me.tabMovementHistory.Size = New System.Drawing.Size(804, 492)
        Me.tabMovementHistory.Text = "Movement History"
        '
        'tabOrderHistory
        '
        Me.tabOrderHistory.Controls.Add(Me.grdOrdersHistory)
        Me.tabOrderHistory.Name = "tabOrderHistory"
        Me.tabOrderHistory.Size = New System.Drawing.Size(804, 492)
        Me.tabOrderHistory.Text = "Order History"
        '
        'tabPriceHistory
        '
        Me.tabPriceHistory.Controls.Add(Me.GridControl2)
        Me.tabPriceHistory.Name = "tabPriceHistory"
        Me.tabPriceHistory.Size = New System.Drawing.Size(804, 492)
        Me.tabPriceHistory.Text = "Price History"
        '
        'tabProductChildren
        '
        Me.tabProductChildren.Controls.Add(Me.grdChildren)
        Me.tabProductChildren.Name = "tabProductChildren"
        Me.tabProductChildren.Size = New System.Drawing.Size(804, 492)
        Me.tabProductChildren.Text = "Components"
        '
        'tabVendors
        '
        Me.tabVendors.Controls.Add(Me.AssociateCtrl2)
        Me.tabVendors.Controls.Add(Me.chkStrictToVendors)
        Me.tabVendors.Name = "tabVendors"
        Me.tabVendors.Size = New System.Drawing.Size(804, 492)
        Me.tabVendors.Text = "Vendors"
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(10, 15)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Text = "Product Type:"
        '
        'ddlProductType
        '
        Me.ddlProductType.Location = New System.Drawing.Point(110, 12)
        Me.ddlProductType.Name = "ddlProductType"
        Me.ddlProductType.Size = New System.Drawing.Size(220, 20)
        '
        'lblProductNo
        '
        Me.lblProductNo.Location = New System.Drawing.Point(10, 41)
        Me.lblProductNo.Name = "lblProductNo"
        Me.lblProductNo.Text = "Product No:"
        '
        'txtProductNo
        '
        Me.txtProductNo.Location = New System.Drawing.Point(110, 38)
        Me.txtProductNo.Name = "txtProductNo"
        Me.txtProductNo.Size = New System.Drawing.Size(220, 20)
        Me.txtProductNo.Properties.ReadOnly = True
        '
        'lblSKU
        '
        Me.lblSKU.Location = New System.Drawing.Point(10, 67)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Text = "SKU:"
        '
        'txtSKU
        '
        Me.txtSKU.Location = New System.Drawing.Point(110, 64)
        Me.txtSKU.Name = "txtSKU"
        Me.txtSKU.Size = New System.Drawing.Size(220, 20)
        '
        'lblUPC
        '
        Me.lblUPC.Location = New System.Drawing.Point(10, 93)
        Me.lblUPC.Name = "lblUPC"
        Me.lblUPC.Text = "UPC:"
        '
        'txtUPC
        '
        Me.txtUPC.Location = New System.Drawing.Point(110, 90)
        Me.txtUPC.Name = "txtUPC"
        Me.txtUPC.Size = New System.Drawing.Size(220, 20)
        '
        'lblProductName
        '
        Me.lblProductName.Location = New System.Drawing.Point(10, 119)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Text = "Product Name:"
        '
        'txtProductName
        '
        Me.txtProductName.Location = New System.Drawing.Point(110, 116)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(220, 20)
        '
        'lblAttributeSet
        '
        Me.lblAttributeSet.Location = New System.Drawing.Point(10, 145)
        Me.lblAttributeSet.Name = "lblAttributeSet"
        Me.lblAttributeSet.Text = "Attribute Set:"
        '
        'ddlAttributeSet
        '
        Me.ddlAttributeSet.Location = New System.Drawing.Point(110, 142)
        Me.ddlAttributeSet.Name = "ddlAttributeSet"
        Me.ddlAttributeSet.Size = New System.Drawing.Size(220, 20)
        '
        'lblControlMethod
        '
        Me.lblControlMethod.Location = New System.Drawing.Point(10, 171)
        Me.lblControlMethod.Name = "lblControlMethod"
        Me.lblControlMethod.Text = "Control Method:"
        '
        'ddlSCM
        '
        Me.ddlSCM.Location = New System.Drawing.Point(110, 168)
        Me.ddlSCM.Name = "ddlSCM"
        Me.ddlSCM.Size = New System.Drawing.Size(220, 20)
        '
        'lblBarcode
        '
        Me.lblBarcode.Location = New System.Drawing.Point(10, 197)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Text = "Barcode:"
        '
        'ddlBarcodeOption
        '
        Me.ddlBarcodeOption.Location = New System.Drawing.Point(110, 194)
        Me.ddlBarcodeOption.Name = "ddlBarcodeOption"
        Me.ddlBarcodeOption.Size = New System.Drawing.Size(220, 20)
        '
        'btnBarcodePrint
        '
        Me.btnBarcodePrint.Location = New System.Drawing.Point(336, 194)
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(25, 21)
        Me.btnBarcodePrint.Text = "..."
        '
        'chkPrintSalesPrice
        '
        Me.chkPrintSalesPrice.Location = New System.Drawing.Point(110, 220)
        Me.chkPrintSalesPrice.Name = "chkPrintSalesPrice"
        Me.chkPrintSalesPrice.Properties.AutoWidth = True
        Me.chkPrintSalesPrice.Properties.Caption = "Print Sales Price"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(110, 246)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Properties.AutoWidth = True
        Me.chkIsActive.Properties.Caption = "Active"
        '
        'chkDiscountApplies
        '
        Me.chkDiscountApplies.Location = New System.Drawing.Point(200, 246)
        Me.chkDiscountApplies.Name = "chkDiscountApplies"
        Me.chkDiscountApplies.Properties.AutoWidth = True
        Me.chkDiscountApplies.Properties.Caption = "Discount Applies"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(380, 8)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(415, 240)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.Controls.Add(Me.grpSalesPrice, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.grpCOG, 0, 1)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.00!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00!))
        '
        'grpSalesPrice
        '
        Me.grpSalesPrice.Controls.Add(Me.lblPriceCry)
        Me.grpSalesPrice.Controls.Add(Me.txtSalePrice)
        Me.grpSalesPrice.Controls.Add(Me.txtSalesPerc)
        Me.grpSalesPrice.Controls.Add(Me.LabelControl5)
        Me.grpSalesPrice.Controls.Add(Me.rdoPriceMethod)
        Me.grpSalesPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSalesPrice.Name = "grpSalesPrice"
        Me.grpSalesPrice.Text = "Sales Price"
        '
        'grpCOG
        '
        Me.grpCOG.Controls.Add(Me.qbServiceAccountId)
        Me.grpCOG.Controls.Add(Me.lblGLAccount)
        Me.grpCOG.Controls.Add(Me.txtFixedCOG)
        Me.grpCOG.Controls.Add(Me.lblFixedCOG)
        Me.grpCOG.Controls.Add(Me.ddlCostMethod)
        Me.grpCOG.Controls.Add(Me.lblCostingMethod)
        Me.grpCOG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCOG.Name = "grpCOG"
        Me.grpCOG.Text = "COG"
        '
        'rdoPriceMethod
        '
        Me.rdoPriceMethod.Location = New System.Drawing.Point(6, 26)
        Me.rdoPriceMethod.Name = "rdoPriceMethod"
        Me.rdoPriceMethod.Size = New System.Drawing.Size(396, 26)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(8, 63)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Sales %:"
        '
        'txtSalesPerc
        '
        Me.txtSalesPerc.Location = New System.Drawing.Point(110, 60)
        Me.txtSalesPerc.Name = "txtSalesPerc"
        Me.txtSalesPerc.Size = New System.Drawing.Size(100, 20)
        '
        'txtSalePrice
        '
        Me.txtSalePrice.Location = New System.Drawing.Point(220, 60)
        Me.txtSalePrice.Name = "txtSalePrice"
        Me.txtSalePrice.Size = New System.Drawing.Size(120, 20)
        '
        'lblPriceCry
        '
        Me.lblPriceCry.Location = New System.Drawing.Point(346, 63)
        Me.lblPriceCry.Name = "lblPriceCry"
        Me.lblPriceCry.Text = "KWD"
        '
        'lblCostingMethod
        '
        Me.lblCostingMethod.Location = New System.Drawing.Point(8, 31)
        Me.lblCostingMethod.Name = "lblCostingMethod"
        Me.lblCostingMethod.Text = "Costing Method:"
        '
        'ddlCostMethod
        '
        Me.ddlCostMethod.Location = New System.Drawing.Point(110, 28)
        Me.ddlCostMethod.Name = "ddlCostMethod"
        Me.ddlCostMethod.Size = New System.Drawing.Size(280, 20)
        '
        'lblFixedCOG
        '
        Me.lblFixedCOG.Location = New System.Drawing.Point(8, 57)
        Me.lblFixedCOG.Name = "lblFixedCOG"
        Me.lblFixedCOG.Text = "Fixed COG:"
        '
        'txtFixedCOG
        '
        Me.txtFixedCOG.Location = New System.Drawing.Point(110, 54)
        Me.txtFixedCOG.Name = "txtFixedCOG"
        Me.txtFixedCOG.Size = New System.Drawing.Size(280, 20)
        '
        'lblGLAccount
        '
        Me.lblGLAccount.Location = New System.Drawing.Point(8, 83)
        Me.lblGLAccount.Name = "lblGLAccount"
        Me.lblGLAccount.Text = "GL Account:"
        '
        'qbServiceAccountId
        '
        Me.qbServiceAccountId.Location = New System.Drawing.Point(110, 80)
        Me.qbServiceAccountId.Name = "qbServiceAccountId"
        Me.qbServiceAccountId.Size = New System.Drawing.Size(280, 20)
        Me.qbServiceAccountId.EditValue = -1
        Me.qbServiceAccountId.QBEnabled = False
        Me.qbServiceAccountId.QBType = LORSAZO.Model.Common.ListType.Ledger_Account
        '
        'tabAttributesMaster
        '
        Me.tabAttributesMaster.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAttributesMaster.Location = New System.Drawing.Point(6, 276)
        Me.tabAttributesMaster.Name = "tabAttributesMaster"
        Me.tabAttributesMaster.Size = New System.Drawing.Size(790, 210)
        Me.tabAttributesMaster.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabAttributes, Me.tabVariations, Me.tabDimensions})
        Me.tabAttributesMaster.SelectedTabPage = Me.tabAttributes
        '
        'tabAttributes
        '
        Me.tabAttributes.Controls.Add(Me.AttributesCtrl1)
        Me.tabAttributes.Name = "tabAttributes"
        Me.tabAttributes.Size = New System.Drawing.Size(784, 202)
        Me.tabAttributes.Text = "Attributes"
        '
        'tabVariations
        '
        Me.tabVariations.Controls.Add(Me.grdVariations)
        Me.tabVariations.Name = "tabVariations"
        Me.tabVariations.Size = New System.Drawing.Size(784, 202)
        Me.tabVariations.Text = "Variations"
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.LabelControl9)
        Me.tabDimensions.Controls.Add(Me.txtWeight)
        Me.tabDimensions.Controls.Add(Me.LabelControl4)
        Me.tabDimensions.Controls.Add(Me.LabelControl8)
        Me.tabDimensions.Controls.Add(Me.txtHeight)
        Me.tabDimensions.Controls.Add(Me.LabelControl3)
        Me.tabDimensions.Controls.Add(Me.LabelControl7)
        Me.tabDimensions.Controls.Add(Me.txtWidth)
        Me.tabDimensions.Controls.Add(Me.LabelControl2)
        Me.tabDimensions.Controls.Add(Me.LabelControl6)
        Me.tabDimensions.Controls.Add(Me.txtLength)
        Me.tabDimensions.Controls.Add(Me.LabelControl1)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(784, 202)
        Me.tabDimensions.Text = "Dimensions"
        '
        'AttributesCtrl1
        '
        Me.AttributesCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AttributesCtrl1.Name = "AttributesCtrl1"
        '
        'grdVariations
        '
        Me.grdVariations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdVariations.Name = "grdVariations"
        Me.grdVariations.MainView = Me.grdvVariations
        Me.grdVariations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvVariations})
        Me.grdVariations.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtVarQuantity, Me.txtVarSalesPrice})
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Length:"
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(110, 12)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(120, 20)
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(236, 15)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "cm"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Width:"
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(110, 38)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(120, 20)
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(236, 41)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "cm"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Height:"
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(110, 64)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(120, 20)
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(236, 67)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "cm"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 93)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Weight:"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(110, 90)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(120, 20)
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(236, 93)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "kg"
        '
        'lblShortDescription
        '
        Me.lblShortDescription.Location = New System.Drawing.Point(10, 12)
        Me.lblShortDescription.Name = "lblShortDescription"
        Me.lblShortDescription.Text = "Short Description:"
        '
        'txtShortDescription
        '
        Me.txtShortDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShortDescription.Location = New System.Drawing.Point(120, 10)
        Me.txtShortDescription.Name = "txtShortDescription"
        Me.txtShortDescription.Size = New System.Drawing.Size(670, 80)
        '
        'lblLongDescription
        '
        Me.lblLongDescription.Location = New System.Drawing.Point(10, 100)
        Me.lblLongDescription.Name = "lblLongDescription"
        Me.lblLongDescription.Text = "Long Description:"
        '
        'txtLongDescription
        '
        Me.txtLongDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLongDescription.Location = New System.Drawing.Point(120, 98)
        Me.txtLongDescription.Name = "txtLongDescription"
        Me.txtLongDescription.Size = New System.Drawing.Size(670, 380)
        '
        'PhotoCtl1
        '
        Me.PhotoCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PhotoCtl1.Name = "PhotoCtl1"
        Me.PhotoCtl1.EnablePreview = True
        '
        'AssociateCtrl1
        '
        Me.AssociateCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AssociateCtrl1.Name = "AssociateCtrl1"
        Me.AssociateCtrl1.SType = LORSAZO.Model.Common.AssociateType.Category
        '
        'chkStrictToVendors
        '
        Me.chkStrictToVendors.Location = New System.Drawing.Point(8, 8)
        Me.chkStrictToVendors.Name = "chkStrictToVendors"
        Me.chkStrictToVendors.Properties.AutoWidth = True
        Me.chkStrictToVendors.Properties.Caption = "Strict To Vendors"
        '
        'AssociateCtrl2
        '
        Me.AssociateCtrl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AssociateCtrl2.Location = New System.Drawing.Point(4, 34)
        Me.AssociateCtrl2.Name = "AssociateCtrl2"
        Me.AssociateCtrl2.Size = New System.Drawing.Size(796, 454)
        Me.AssociateCtrl2.SType = LORSAZO.Model.Common.AssociateType.Vendor
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(790, 80)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.grpAvailable, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grpReserved, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grpRepair, 2, 0)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.00!))
        '
        'grpAvailable
        '
        Me.grpAvailable.Controls.Add(Me.lblAvailable)
        Me.grpAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAvailable.Name = "grpAvailable"
        Me.grpAvailable.Text = "Available"
        '
        'lblAvailable
        '
        Me.lblAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.Text = "0"
        Me.lblAvailable.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblAvailable.Appearance.Options.UseFont = True
        Me.lblAvailable.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAvailable.Appearance.Options.UseTextOptions = True
        Me.lblAvailable.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'grpReserved
        '
        Me.grpReserved.Controls.Add(Me.lblReserved)
        Me.grpReserved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpReserved.Name = "grpReserved"
        Me.grpReserved.Text = "Reserved"
        '
        'lblReserved
        '
        Me.lblReserved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReserved.Name = "lblReserved"
        Me.lblReserved.Text = "0"
        Me.lblReserved.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblReserved.Appearance.Options.UseFont = True
        Me.lblReserved.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblReserved.Appearance.Options.UseTextOptions = True
        Me.lblReserved.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'grpRepair
        '
        Me.grpRepair.Controls.Add(Me.lblInMaintenance)
        Me.grpRepair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRepair.Name = "grpRepair"
        Me.grpRepair.Text = "Repair"
        '
        'lblInMaintenance
        '
        Me.lblInMaintenance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInMaintenance.Name = "lblInMaintenance"
        Me.lblInMaintenance.Text = "0"
        Me.lblInMaintenance.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblInMaintenance.Appearance.Options.UseFont = True
        Me.lblInMaintenance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInMaintenance.Appearance.Options.UseTextOptions = True
        Me.lblInMaintenance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        '
        'lblReorderPoint
        '
        Me.lblReorderPoint.Location = New System.Drawing.Point(10, 103)
        Me.lblReorderPoint.Name = "lblReorderPoint"
        Me.lblReorderPoint.Text = "Reorder Point:"
        '
        'txtReorderPoint
        '
        Me.txtReorderPoint.Location = New System.Drawing.Point(120, 100)
        Me.txtReorderPoint.Name = "txtReorderPoint"
        Me.txtReorderPoint.Size = New System.Drawing.Size(120, 20)
        '
        'lblReorderQuantity
        '
        Me.lblReorderQuantity.Location = New System.Drawing.Point(10, 129)
        Me.lblReorderQuantity.Name = "lblReorderQuantity"
        Me.lblReorderQuantity.Text = "Reorder Quantity:"
        '
        'txtReorderQuantity
        '
        Me.txtReorderQuantity.Location = New System.Drawing.Point(120, 126)
        Me.txtReorderQuantity.Name = "txtReorderQuantity"
        Me.txtReorderQuantity.Size = New System.Drawing.Size(120, 20)
        '
        'grdCOG
        '
        Me.grdCOG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCOG.Name = "grdCOG"
        Me.grdCOG.MainView = Me.grdvCOG
        Me.grdCOG.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCOG})
        '
        'grdvCOG
        '
        Me.grdvCOG.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransTypeName3, Me.colTransNo3, Me.colAltTransNo3, Me.colCOGDate, Me.colQuantity3, Me.colTotalCost, Me.colTotalCOG3, Me.colAvailable3})
        Me.grdvCOG.Name = "grdvCOG"
        Me.grdvCOG.GridControl = Me.grdCOG
        Me.grdvCOG.OptionsBehavior.Editable = False
        Me.grdvCOG.OptionsView.ShowGroupPanel = False
        '
        'colTransTypeName3
        '
        Me.colTransTypeName3.Name = "colTransTypeName3"
        Me.colTransTypeName3.Caption = "TransTypeName"
        Me.colTransTypeName3.FieldName = "TransTypeName"
        Me.colTransTypeName3.Visible = True
        Me.colTransTypeName3.VisibleIndex = 0
        '
        'colTransNo3
        '
        Me.colTransNo3.Name = "colTransNo3"
        Me.colTransNo3.Caption = "TransNo"
        Me.colTransNo3.FieldName = "TransNo"
        Me.colTransNo3.Visible = True
        Me.colTransNo3.VisibleIndex = 1
        '
        'colAltTransNo3
        '
        Me.colAltTransNo3.Name = "colAltTransNo3"
        Me.colAltTransNo3.Caption = "AltTransNo"
        Me.colAltTransNo3.FieldName = "AltTransNo"
        Me.colAltTransNo3.Visible = True
        Me.colAltTransNo3.VisibleIndex = 2
        '
        'colCOGDate
        '
        Me.colCOGDate.Name = "colCOGDate"
        Me.colCOGDate.Caption = "COGDate"
        Me.colCOGDate.FieldName = "COGDate"
        Me.colCOGDate.Visible = True
        Me.colCOGDate.VisibleIndex = 3
        '
        'colQuantity3
        '
        Me.colQuantity3.Name = "colQuantity3"
        Me.colQuantity3.Caption = "Quantity"
        Me.colQuantity3.FieldName = "Quantity"
        Me.colQuantity3.Visible = True
        Me.colQuantity3.VisibleIndex = 4
        '
        'colTotalCost
        '
        Me.colTotalCost.Name = "colTotalCost"
        Me.colTotalCost.Caption = "TotalCost"
        Me.colTotalCost.FieldName = "TotalCost"
        Me.colTotalCost.Visible = True
        Me.colTotalCost.VisibleIndex = 5
        '
        'colTotalCOG3
        '
        Me.colTotalCOG3.Name = "colTotalCOG3"
        Me.colTotalCOG3.Caption = "TotalCOG"
        Me.colTotalCOG3.FieldName = "TotalCOG"
        Me.colTotalCOG3.Visible = True
        Me.colTotalCOG3.VisibleIndex = 6
        '
        'colAvailable3
        '
        Me.colAvailable3.Name = "colAvailable3"
        Me.colAvailable3.Caption = "Available"
        Me.colAvailable3.FieldName = "Available"
        Me.colAvailable3.Visible = True
        Me.colAvailable3.VisibleIndex = 7
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLocation, Me.colQuantity5})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colLocation
        '
        Me.colLocation.Name = "colLocation"
        Me.colLocation.Caption = "LocationName"
        Me.colLocation.FieldName = "LocationName"
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 0
        '
        'colQuantity5
        '
        Me.colQuantity5.Name = "colQuantity5"
        Me.colQuantity5.Caption = "Quantity"
        Me.colQuantity5.FieldName = "Quantity"
        Me.colQuantity5.Visible = True
        Me.colQuantity5.VisibleIndex = 1
        '
        'grdMovement
        '
        Me.grdMovement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMovement.Name = "grdMovement"
        Me.grdMovement.MainView = Me.grdvMovement
        Me.grdMovement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvMovement})
        '
        'grdvMovement
        '
        Me.grdvMovement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransTypeName, Me.colTransNo, Me.colAltTransNo, Me.colTransDate, Me.colQuantity, Me.colLineTotal, Me.colIsPosted})
        Me.grdvMovement.Name = "grdvMovement"
        Me.grdvMovement.GridControl = Me.grdMovement
        Me.grdvMovement.OptionsBehavior.Editable = False
        Me.grdvMovement.OptionsView.ShowGroupPanel = False
        '
        'colTransTypeName
        '
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colTransTypeName.Caption = "TransTypeName"
        Me.colTransTypeName.FieldName = "TransTypeName"
        Me.colTransTypeName.Visible = True
        Me.colTransTypeName.VisibleIndex = 0
        '
        'colTransNo
        '
        Me.colTransNo.Name = "colTransNo"
        Me.colTransNo.Caption = "TransNo"
        Me.colTransNo.FieldName = "TransNo"
        Me.colTransNo.Visible = True
        Me.colTransNo.VisibleIndex = 1
        '
        'colAltTransNo
        '
        Me.colAltTransNo.Name = "colAltTransNo"
        Me.colAltTransNo.Caption = "AltTransNo"
        Me.colAltTransNo.FieldName = "AltTransNo"
        Me.colAltTransNo.Visible = True
        Me.colAltTransNo.VisibleIndex = 2
        '
        'colTransDate
        '
        Me.colTransDate.Name = "colTransDate"
        Me.colTransDate.Caption = "TransDate"
        Me.colTransDate.FieldName = "TransDate"
        Me.colTransDate.Visible = True
        Me.colTransDate.VisibleIndex = 3
        '
        'colQuantity
        '
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 4
        '
        'colLineTotal
        '
        Me.colLineTotal.Name = "colLineTotal"
        Me.colLineTotal.Caption = "LineTotal"
        Me.colLineTotal.FieldName = "LineTotal"
        Me.colLineTotal.Visible = True
        Me.colLineTotal.VisibleIndex = 5
        '
        'colIsPosted
        '
        Me.colIsPosted.Name = "colIsPosted"
        Me.colIsPosted.Caption = "IsPosted"
        Me.colIsPosted.FieldName = "IsPosted"
        Me.colIsPosted.Visible = True
        Me.colIsPosted.VisibleIndex = 6
        '
        'grdOrdersHistory
        '
        Me.grdOrdersHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOrdersHistory.Name = "grdOrdersHistory"
        Me.grdOrdersHistory.MainView = Me.grdvOrdersHistory
        Me.grdOrdersHistory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvOrdersHistory})
        '
        'grdvOrdersHistory
        '
        Me.grdvOrdersHistory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransTypeName2, Me.colTransNo2, Me.colAltTransNo2, Me.colTransDate2, Me.colQuantity2, Me.colLineTotal2, Me.colIsPosted2})
        Me.grdvOrdersHistory.Name = "grdvOrdersHistory"
        Me.grdvOrdersHistory.GridControl = Me.grdOrdersHistory
        Me.grdvOrdersHistory.OptionsBehavior.Editable = False
        Me.grdvOrdersHistory.OptionsView.ShowGroupPanel = False
        '
        'colTransTypeName2
        '
        Me.colTransTypeName2.Name = "colTransTypeName2"
        Me.colTransTypeName2.Caption = "TransTypeName"
        Me.colTransTypeName2.FieldName = "TransTypeName"
        Me.colTransTypeName2.Visible = True
        Me.colTransTypeName2.VisibleIndex = 0
        '
        'colTransNo2
        '
        Me.colTransNo2.Name = "colTransNo2"
        Me.colTransNo2.Caption = "TransNo"
        Me.colTransNo2.FieldName = "TransNo"
        Me.colTransNo2.Visible = True
        Me.colTransNo2.VisibleIndex = 1
        '
        'colAltTransNo2
        '
        Me.colAltTransNo2.Name = "colAltTransNo2"
        Me.colAltTransNo2.Caption = "AltTransNo"
        Me.colAltTransNo2.FieldName = "AltTransNo"
        Me.colAltTransNo2.Visible = True
        Me.colAltTransNo2.VisibleIndex = 2
        '
        'colTransDate2
        '
        Me.colTransDate2.Name = "colTransDate2"
        Me.colTransDate2.Caption = "TransDate"
        Me.colTransDate2.FieldName = "TransDate"
        Me.colTransDate2.Visible = True
        Me.colTransDate2.VisibleIndex = 3
        '
        'colQuantity2
        '
        Me.colQuantity2.Name = "colQuantity2"
        Me.colQuantity2.Caption = "Quantity"
        Me.colQuantity2.FieldName = "Quantity"
        Me.colQuantity2.Visible = True
        Me.colQuantity2.VisibleIndex = 4
        '
        'colLineTotal2
        '
        Me.colLineTotal2.Name = "colLineTotal2"
        Me.colLineTotal2.Caption = "LineTotal"
        Me.colLineTotal2.FieldName = "LineTotal"
        Me.colLineTotal2.Visible = True
        Me.colLineTotal2.VisibleIndex = 5
        '
        'colIsPosted2
        '
        Me.colIsPosted2.Name = "colIsPosted2"
        Me.colIsPosted2.Caption = "IsPosted"
        Me.colIsPosted2.FieldName = "IsPosted"
        Me.colIsPosted2.Visible = True
        Me.colIsPosted2.VisibleIndex = 6
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPriceList, Me.colDate, Me.colPrice, Me.colCurrency})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colPriceList
        '
        Me.colPriceList.Name = "colPriceList"
        Me.colPriceList.Caption = "PriceListName"
        Me.colPriceList.FieldName = "PriceListName"
        Me.colPriceList.Visible = True
        Me.colPriceList.VisibleIndex = 0
        '
        'colDate
        '
        Me.colDate.Name = "colDate"
        Me.colDate.Caption = "FromDate"
        Me.colDate.FieldName = "FromDate"
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 1
        '
        'colPrice
        '
        Me.colPrice.Name = "colPrice"
        Me.colPrice.Caption = "Price"
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 2
        '
        'colCurrency
        '
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.Caption = "CurrencyCode"
        Me.colCurrency.FieldName = "CurrencyCode"
        Me.colCurrency.Visible = True
        Me.colCurrency.VisibleIndex = 3
        '
        'grdChildren
        '
        Me.grdChildren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.MainView = Me.grdvChildren
        Me.grdChildren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvChildren})
        Me.grdChildren.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtQuantity})
        '
        'grdvChildren
        '
        Me.grdvChildren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct, Me.colQty})
        Me.grdvChildren.Name = "grdvChildren"
        Me.grdvChildren.GridControl = Me.grdChildren
        Me.grdvChildren.OptionsView.ShowGroupPanel = False
        '
        'colProduct
        '
        Me.colProduct.Name = "colProduct"
        Me.colProduct.Caption = "ChildProductName"
        Me.colProduct.FieldName = "ChildProductName"
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 0
        Me.colProduct.OptionsColumn.AllowEdit = False
        '
        'colQty
        '
        Me.colQty.Name = "colQty"
        Me.colQty.Caption = "Quantity"
        Me.colQty.FieldName = "Quantity"
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 1
        Me.colQty.ColumnEdit = Me.txtQuantity
        '
        'txtQuantity
        '
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.AutoHeight = False
        '
        'grdvVariations
        '
        Me.grdvVariations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colVariationName, Me.colVariationNo, Me.colProductNo, Me.colVarQuantity, Me.colVarSalesPrice})
        Me.grdvVariations.Name = "grdvVariations"
        Me.grdvVariations.GridControl = Me.grdVariations
        Me.grdvVariations.OptionsView.ShowGroupPanel = False
        '
        'colVariationName
        '
        Me.colVariationName.Name = "colVariationName"
        Me.colVariationName.Caption = "VariationName"
        Me.colVariationName.FieldName = "VariationName"
        Me.colVariationName.Visible = True
        Me.colVariationName.VisibleIndex = 0
        '
        'colVariationNo
        '
        Me.colVariationNo.Name = "colVariationNo"
        Me.colVariationNo.Caption = "VariationNo"
        Me.colVariationNo.FieldName = "VariationNo"
        Me.colVariationNo.Visible = True
        Me.colVariationNo.VisibleIndex = 1
        '
        'colProductNo
        '
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 2
        '
        'colVarQuantity
        '
        Me.colVarQuantity.Name = "colVarQuantity"
        Me.colVarQuantity.Caption = "Quantity"
        Me.colVarQuantity.FieldName = "Quantity"
        Me.colVarQuantity.Visible = True
        Me.colVarQuantity.VisibleIndex = 3
        Me.colVarQuantity.ColumnEdit = Me.txtVarQuantity
        '
        'colVarSalesPrice
        '
        Me.colVarSalesPrice.Name = "colVarSalesPrice"
        Me.colVarSalesPrice.Caption = "SalesPrice"
        Me.colVarSalesPrice.FieldName = "SalesPrice"
        Me.colVarSalesPrice.Visible = True
        Me.colVarSalesPrice.VisibleIndex = 4
        Me.colVarSalesPrice.ColumnEdit = Me.txtVarSalesPrice
        '
        'txtVarQuantity
        '
        Me.txtVarQuantity.Name = "txtVarQuantity"
        Me.txtVarQuantity.AutoHeight = False
        '
        'txtVarSalesPrice
        '
        Me.txtVarSalesPrice.Name = "txtVarSalesPrice"
        Me.txtVarSalesPrice.AutoHeight = False
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.RecordId = -1
        '
        'ProductFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 560)
        Me.Controls.Add(Me.tabProduct)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "ProductFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVarSalesPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVarQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvVariations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvOrdersHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOrdersHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvMovement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReorderQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReorderPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRepair.ResumeLayout(False)
        CType(Me.grpRepair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReserved.ResumeLayout(False)
        CType(Me.grpReserved, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAvailable.ResumeLayout(False)
        CType(Me.grpAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.chkStrictToVendors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLongDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShortDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVariations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDimensions.ResumeLayout(False)
        Me.tabVariations.ResumeLayout(False)
        Me.tabAttributes.ResumeLayout(False)
        Me.tabAttributesMaster.ResumeLayout(False)
        CType(Me.tabAttributesMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFixedCOG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCostMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPriceMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCOG.ResumeLayout(False)
        CType(Me.grpCOG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSalesPrice.ResumeLayout(False)
        CType(Me.grpSalesPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.chkDiscountApplies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSalesPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBarcodeOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttributeSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSKU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVendors.ResumeLayout(False)
        Me.tabProductChildren.ResumeLayout(False)
        Me.tabPriceHistory.ResumeLayout(False)
        Me.tabOrderHistory.ResumeLayout(False)
        Me.tabMovementHistory.ResumeLayout(False)
        Me.tabLocation.ResumeLayout(False)
        Me.tabCOG.ResumeLayout(False)
        Me.tabStockInfo.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabPhotos.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabProduct.ResumeLayout(False)
        CType(Me.tabProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabProduct As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblSKU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSKU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProductName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProductName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLongDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PhotoCtl1 As PhotoCtl
    Friend WithEvents txtSalePrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAttributeSet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPhotos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents AttributesCtrl1 As AttributesCtrl
    Friend WithEvents lblShortDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtShortDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tabDescription As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AssociateCtrl1 As AssociateCtrl
    Friend WithEvents tabMovementHistory As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdMovement As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvMovement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabOrderHistory As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblLongDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUPC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabLocation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabPriceHistory As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPriceList As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtReorderQuantity As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtReorderPoint As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblReorderQuantity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReorderPoint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInMaintenance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReserved As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvailable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlSCM As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblControlMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCostMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCostingMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesPerc As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents grpRepair As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpReserved As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpAvailable As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ddlProductType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colAltTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsPosted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLineTotal As DevExpress.XtraGrid.Columns.GridColumn
End Class
