Partial Class FAItemFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDeprcSetup = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCustody = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.lblItemNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtItemNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlItemType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCategory = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colLookupName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl()
        Me.ddlLocation = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lblBarcode = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarcodeNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSerialNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSerialNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.lblFullyDeprcOn = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFullyDeprcDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpAcquisition = New DevExpress.XtraEditors.GroupControl()
        Me.lblPurchaseDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPurchaseDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblVendor = New DevExpress.XtraEditors.LabelControl()
        Me.qbVendor = New LORSAZO.QBrowseFieldCtrl()
        Me.lblVendorName = New DevExpress.XtraEditors.LabelControl()
        Me.txtVendorName = New DevExpress.XtraEditors.TextEdit()
        Me.lblVendorRefNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtVendorRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantity = New DevExpress.XtraEditors.SpinEdit()
        Me.lblUOM = New DevExpress.XtraEditors.LabelControl()
        Me.ddlUOM = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUnitCost = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnitCost = New DevExpress.XtraEditors.SpinEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.SpinEdit()
        Me.lblVhrNo = New DevExpress.XtraEditors.LabelControl()
        Me.qbAcqVhr = New LORSAZO.QBrowseFieldCtrl()
        Me.btnGenerateAcqVhr = New DevExpress.XtraEditors.SimpleButton()
        Me.grpSaleDisposal = New DevExpress.XtraEditors.GroupControl()
        Me.lblDisposdSoldDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDisposalSaleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSalesDisposalPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtDisposeSalePrice = New DevExpress.XtraEditors.SpinEdit()
        Me.lblSaleVhrNo = New DevExpress.XtraEditors.LabelControl()
        Me.qbSalesDisposalVhr = New LORSAZO.QBrowseFieldCtrl()
        Me.btnGenerateDisposalVhr = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlDeprcMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDeprcStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartValue = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeprcStartValue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblSalvageValue = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalvageValue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblLifespan = New DevExpress.XtraEditors.LabelControl()
        Me.txtLifespan = New DevExpress.XtraEditors.SpinEdit()
        Me.rdoDeprcTerm = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.grdItemDeprc = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcExpense = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCumulDeprc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetBookValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsTaken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsTaken = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grpAssetCondition = New DevExpress.XtraEditors.GroupControl()
        Me.lblCondition = New DevExpress.XtraEditors.LabelControl()
        Me.ddlAssetCondition = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.lblLastMaintenance = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLastMaintenance = New DevExpress.XtraEditors.DateEdit()
        Me.lblNextMaintenance = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNextMaintenance = New DevExpress.XtraEditors.DateEdit()
        Me.grpInsurance = New DevExpress.XtraEditors.GroupControl()
        Me.lblInsVendor = New DevExpress.XtraEditors.LabelControl()
        Me.qbInsVendor = New LORSAZO.QBrowseFieldCtrl()
        Me.lblAgentName = New DevExpress.XtraEditors.LabelControl()
        Me.txtInsAgentName = New DevExpress.XtraEditors.TextEdit()
        Me.lblPolicyNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtInsPolicyNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblPolicyExpiry = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInsPolicyExpiry = New DevExpress.XtraEditors.DateEdit()
        Me.grdCustody = New DevExpress.XtraGrid.GridControl()
        Me.grdvCustody = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRefType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlRefType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtCustodianName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtEmployeeName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.XtraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(750, 480)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabDeprcSetup, Me.tabDetails, Me.tabCustody, Me.tabDocuments})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblItemNo)
        Me.tabGeneral.Controls.Add(Me.txtItemNo)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblDescription)
        Me.tabGeneral.Controls.Add(Me.txtDescription)
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.ddlItemType)
        Me.tabGeneral.Controls.Add(Me.lblCategory)
        Me.tabGeneral.Controls.Add(Me.ddlCategory)
        Me.tabGeneral.Controls.Add(Me.lblLocation)
        Me.tabGeneral.Controls.Add(Me.ddlLocation)
        Me.tabGeneral.Controls.Add(Me.lblBarcode)
        Me.tabGeneral.Controls.Add(Me.txtBarcodeNo)
        Me.tabGeneral.Controls.Add(Me.btnBarcodePrint)
        Me.tabGeneral.Controls.Add(Me.lblSerialNo)
        Me.tabGeneral.Controls.Add(Me.txtSerialNo)
        Me.tabGeneral.Controls.Add(Me.lblStatus)
        Me.tabGeneral.Controls.Add(Me.ddlStatus)
        Me.tabGeneral.Controls.Add(Me.lblFullyDeprcOn)
        Me.tabGeneral.Controls.Add(Me.dtpFullyDeprcDate)
        Me.tabGeneral.Controls.Add(Me.grpAcquisition)
        Me.tabGeneral.Controls.Add(Me.grpSaleDisposal)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(744, 452)
        Me.tabGeneral.Text = "General"
        '
        'tabDeprcSetup
        '
        Me.tabDeprcSetup.Controls.Add(Me.lblMethod)
        Me.tabDeprcSetup.Controls.Add(Me.ddlDeprcMethod)
        Me.tabDeprcSetup.Controls.Add(Me.lblStartDate)
        Me.tabDeprcSetup.Controls.Add(Me.dtpDeprcStartDate)
        Me.tabDeprcSetup.Controls.Add(Me.lblStartValue)
        Me.tabDeprcSetup.Controls.Add(Me.txtDeprcStartValue)
        Me.tabDeprcSetup.Controls.Add(Me.lblSalvageValue)
        Me.tabDeprcSetup.Controls.Add(Me.txtSalvageValue)
        Me.tabDeprcSetup.Controls.Add(Me.lblLifespan)
        Me.tabDeprcSetup.Controls.Add(Me.txtLifespan)
        Me.tabDeprcSetup.Controls.Add(Me.rdoDeprcTerm)
        Me.tabDeprcSetup.Controls.Add(Me.btnCalculate)
        Me.tabDeprcSetup.Controls.Add(Me.grdItemDeprc)
        Me.tabDeprcSetup.Name = "tabDeprcSetup"
        Me.tabDeprcSetup.Size = New System.Drawing.Size(744, 452)
        Me.tabDeprcSetup.Text = "Depreciation Setup"
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.grpAssetCondition)
        Me.tabDetails.Controls.Add(Me.grpInsurance)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(744, 452)
        Me.tabDetails.Text = "Details"
        '
        'tabCustody
        '
        Me.tabCustody.Controls.Add(Me.grdCustody)
        Me.tabCustody.Name = "tabCustody"
        Me.tabCustody.Size = New System.Drawing.Size(744, 452)
        Me.tabCustody.Text = "Custody"
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(744, 452)
        Me.tabDocuments.Text = "Documents"
        '
        'lblItemNo
        '
        Me.lblItemNo.Location = New System.Drawing.Point(10, 13)
        Me.lblItemNo.Name = "lblItemNo"
        Me.lblItemNo.Text = "Item No:"
        '
        'txtItemNo
        '
        Me.txtItemNo.Location = New System.Drawing.Point(110, 10)
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.Size = New System.Drawing.Size(240, 20)
        Me.txtItemNo.TabIndex = 1
        Me.txtItemNo.Properties.ReadOnly = True
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 39)
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(110, 36)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(240, 20)
        Me.txtName.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(10, 65)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Text = "Description:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(110, 62)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(240, 46)
        Me.txtDescription.TabIndex = 3
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(10, 117)
        Me.lblType.Name = "lblType"
        Me.lblType.Text = "Type:"
        '
        'ddlItemType
        '
        Me.ddlItemType.Location = New System.Drawing.Point(110, 114)
        Me.ddlItemType.Name = "ddlItemType"
        Me.ddlItemType.Size = New System.Drawing.Size(240, 20)
        Me.ddlItemType.TabIndex = 4
        Me.ddlItemType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblCategory
        '
        Me.lblCategory.Location = New System.Drawing.Point(10, 143)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Text = "Category:"
        '
        'ddlCategory
        '
        Me.ddlCategory.Location = New System.Drawing.Point(110, 140)
        Me.ddlCategory.Name = "ddlCategory"
        Me.ddlCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCategory.Properties.TreeList = Me.TreeListLookUpEdit1TreeList
        Me.ddlCategory.Size = New System.Drawing.Size(240, 20)
        Me.ddlCategory.TabIndex = 5
        '
        'TreeListLookUpEdit1TreeList
        '
        Me.TreeListLookUpEdit1TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colLookupName})
        Me.TreeListLookUpEdit1TreeList.Name = "TreeListLookUpEdit1TreeList"
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowColumns = False
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndicator = False
        Me.TreeListLookUpEdit1TreeList.Size = New System.Drawing.Size(400, 200)
        '
        'colLookupName
        '
        Me.colLookupName.Caption = "LookupName"
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 0
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(10, 169)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Text = "Location:"
        '
        'ddlLocation
        '
        Me.ddlLocation.Location = New System.Drawing.Point(110, 166)
        Me.ddlLocation.Name = "ddlLocation"
        Me.ddlLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLocation.Properties.TreeList = Me.TreeList1
        Me.ddlLocation.Size = New System.Drawing.Size(240, 20)
        Me.ddlLocation.TabIndex = 6
        '
        'TreeList1
        '
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1})
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsView.ShowColumns = False
        Me.TreeList1.OptionsView.ShowIndicator = False
        Me.TreeList1.Size = New System.Drawing.Size(400, 200)
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "LookupName"
        Me.TreeListColumn1.FieldName = "LookupName"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        '
        'lblBarcode
        '
        Me.lblBarcode.Location = New System.Drawing.Point(10, 195)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Text = "Barcode:"
        '
        'txtBarcodeNo
        '
        Me.txtBarcodeNo.Location = New System.Drawing.Point(110, 192)
        Me.txtBarcodeNo.Name = "txtBarcodeNo"
        Me.txtBarcodeNo.Size = New System.Drawing.Size(150, 20)
        Me.txtBarcodeNo.TabIndex = 7
        '
        'btnBarcodePrint
        '
        Me.btnBarcodePrint.Location = New System.Drawing.Point(265, 190)
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(85, 23)
        Me.btnBarcodePrint.TabIndex = 8
        Me.btnBarcodePrint.Text = "Barcode Print"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.Location = New System.Drawing.Point(10, 221)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Text = "Serial No:"
        '
        'txtSerialNo
        '
        Me.txtSerialNo.Location = New System.Drawing.Point(110, 218)
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Size = New System.Drawing.Size(240, 20)
        Me.txtSerialNo.TabIndex = 9
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(10, 247)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Text = "Status:"
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(110, 244)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Size = New System.Drawing.Size(240, 20)
        Me.ddlStatus.TabIndex = 10
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblFullyDeprcOn
        '
        Me.lblFullyDeprcOn.Location = New System.Drawing.Point(10, 273)
        Me.lblFullyDeprcOn.Name = "lblFullyDeprcOn"
        Me.lblFullyDeprcOn.Text = "Fully Deprc. On:"
        '
        'dtpFullyDeprcDate
        '
        Me.dtpFullyDeprcDate.Location = New System.Drawing.Point(110, 270)
        Me.dtpFullyDeprcDate.Name = "dtpFullyDeprcDate"
        Me.dtpFullyDeprcDate.Size = New System.Drawing.Size(240, 20)
        Me.dtpFullyDeprcDate.TabIndex = 11
        Me.dtpFullyDeprcDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'grpAcquisition
        '
        Me.grpAcquisition.Controls.Add(Me.lblPurchaseDate)
        Me.grpAcquisition.Controls.Add(Me.dtpPurchaseDate)
        Me.grpAcquisition.Controls.Add(Me.lblVendor)
        Me.grpAcquisition.Controls.Add(Me.qbVendor)
        Me.grpAcquisition.Controls.Add(Me.lblVendorName)
        Me.grpAcquisition.Controls.Add(Me.txtVendorName)
        Me.grpAcquisition.Controls.Add(Me.lblVendorRefNo)
        Me.grpAcquisition.Controls.Add(Me.txtVendorRefNo)
        Me.grpAcquisition.Controls.Add(Me.lblQuantity)
        Me.grpAcquisition.Controls.Add(Me.txtQuantity)
        Me.grpAcquisition.Controls.Add(Me.lblUOM)
        Me.grpAcquisition.Controls.Add(Me.ddlUOM)
        Me.grpAcquisition.Controls.Add(Me.lblUnitCost)
        Me.grpAcquisition.Controls.Add(Me.txtUnitCost)
        Me.grpAcquisition.Controls.Add(Me.lblTotal)
        Me.grpAcquisition.Controls.Add(Me.txtTotal)
        Me.grpAcquisition.Controls.Add(Me.lblVhrNo)
        Me.grpAcquisition.Controls.Add(Me.qbAcqVhr)
        Me.grpAcquisition.Controls.Add(Me.btnGenerateAcqVhr)
        Me.grpAcquisition.Location = New System.Drawing.Point(365, 5)
        Me.grpAcquisition.Name = "grpAcquisition"
        Me.grpAcquisition.Size = New System.Drawing.Size(370, 265)
        Me.grpAcquisition.TabIndex = 12
        Me.grpAcquisition.Text = "Acquisition"
        '
        'lblPurchaseDate
        '
        Me.lblPurchaseDate.Location = New System.Drawing.Point(8, 31)
        Me.lblPurchaseDate.Name = "lblPurchaseDate"
        Me.lblPurchaseDate.Text = "Purchase Date:"
        '
        'dtpPurchaseDate
        '
        Me.dtpPurchaseDate.Location = New System.Drawing.Point(108, 28)
        Me.dtpPurchaseDate.Name = "dtpPurchaseDate"
        Me.dtpPurchaseDate.Size = New System.Drawing.Size(250, 20)
        Me.dtpPurchaseDate.TabIndex = 13
        Me.dtpPurchaseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblVendor
        '
        Me.lblVendor.Location = New System.Drawing.Point(8, 57)
        Me.lblVendor.Name = "lblVendor"
        Me.lblVendor.Text = "Vendor:"
        '
        'qbVendor
        '
        Me.qbVendor.EditValue = -1
        Me.qbVendor.Location = New System.Drawing.Point(108, 54)
        Me.qbVendor.Name = "qbVendor"
        Me.qbVendor.QBType = LORSAZO.Model.Common.ListType.Vendor
        Me.qbVendor.Size = New System.Drawing.Size(250, 20)
        Me.qbVendor.TabIndex = 14
        '
        'lblVendorName
        '
        Me.lblVendorName.Location = New System.Drawing.Point(8, 83)
        Me.lblVendorName.Name = "lblVendorName"
        Me.lblVendorName.Text = "Vendor:"
        '
        'txtVendorName
        '
        Me.txtVendorName.Location = New System.Drawing.Point(108, 80)
        Me.txtVendorName.Name = "txtVendorName"
        Me.txtVendorName.Size = New System.Drawing.Size(250, 20)
        Me.txtVendorName.TabIndex = 15
        '
        'lblVendorRefNo
        '
        Me.lblVendorRefNo.Location = New System.Drawing.Point(8, 109)
        Me.lblVendorRefNo.Name = "lblVendorRefNo"
        Me.lblVendorRefNo.Text = "Vendor Ref No:"
        '
        'txtVendorRefNo
        '
        Me.txtVendorRefNo.Location = New System.Drawing.Point(108, 106)
        Me.txtVendorRefNo.Name = "txtVendorRefNo"
        Me.txtVendorRefNo.Size = New System.Drawing.Size(250, 20)
        Me.txtVendorRefNo.TabIndex = 16
        '
        'lblQuantity
        '
        Me.lblQuantity.Location = New System.Drawing.Point(8, 135)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Text = "Quantity:"
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(108, 132)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(90, 20)
        Me.txtQuantity.TabIndex = 17
        Me.txtQuantity.EditValue = 1
        '
        'lblUOM
        '
        Me.lblUOM.Location = New System.Drawing.Point(200, 135)
        Me.lblUOM.Name = "lblUOM"
        Me.lblUOM.Text = "UOM:"
        '
        'ddlUOM
        '
        Me.ddlUOM.Location = New System.Drawing.Point(250, 132)
        Me.ddlUOM.Name = "ddlUOM"
        Me.ddlUOM.Size = New System.Drawing.Size(110, 20)
        Me.ddlUOM.TabIndex = 18
        Me.ddlUOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblUnitCost
        '
        Me.lblUnitCost.Location = New System.Drawing.Point(8, 161)
        Me.lblUnitCost.Name = "lblUnitCost"
        Me.lblUnitCost.Text = "Unit Cost:"
        '
        'txtUnitCost
        '
        Me.txtUnitCost.Location = New System.Drawing.Point(108, 158)
        Me.txtUnitCost.Name = "txtUnitCost"
        Me.txtUnitCost.Size = New System.Drawing.Size(250, 20)
        Me.txtUnitCost.TabIndex = 19
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(8, 187)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "Total:"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(108, 184)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(250, 20)
        Me.txtTotal.TabIndex = 20
        Me.txtTotal.Properties.ReadOnly = True
        '
        'lblVhrNo
        '
        Me.lblVhrNo.Location = New System.Drawing.Point(8, 213)
        Me.lblVhrNo.Name = "lblVhrNo"
        Me.lblVhrNo.Text = "Vhr No:"
        '
        'qbAcqVhr
        '
        Me.qbAcqVhr.EditValue = -1
        Me.qbAcqVhr.Location = New System.Drawing.Point(108, 210)
        Me.qbAcqVhr.Name = "qbAcqVhr"
        Me.qbAcqVhr.QBType = LORSAZO.Model.Common.ListType.VHR
        Me.qbAcqVhr.Size = New System.Drawing.Size(170, 20)
        Me.qbAcqVhr.TabIndex = 21
        '
        'btnGenerateAcqVhr
        '
        Me.btnGenerateAcqVhr.Location = New System.Drawing.Point(285, 208)
        Me.btnGenerateAcqVhr.Name = "btnGenerateAcqVhr"
        Me.btnGenerateAcqVhr.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerateAcqVhr.TabIndex = 22
        Me.btnGenerateAcqVhr.Text = "Generate"
        '
        'grpSaleDisposal
        '
        Me.grpSaleDisposal.Controls.Add(Me.lblDisposdSoldDate)
        Me.grpSaleDisposal.Controls.Add(Me.dtpDisposalSaleDate)
        Me.grpSaleDisposal.Controls.Add(Me.lblSalesDisposalPrice)
        Me.grpSaleDisposal.Controls.Add(Me.txtDisposeSalePrice)
        Me.grpSaleDisposal.Controls.Add(Me.lblSaleVhrNo)
        Me.grpSaleDisposal.Controls.Add(Me.qbSalesDisposalVhr)
        Me.grpSaleDisposal.Controls.Add(Me.btnGenerateDisposalVhr)
        Me.grpSaleDisposal.Location = New System.Drawing.Point(365, 275)
        Me.grpSaleDisposal.Name = "grpSaleDisposal"
        Me.grpSaleDisposal.Size = New System.Drawing.Size(370, 115)
        Me.grpSaleDisposal.TabIndex = 23
        Me.grpSaleDisposal.Text = "Sale / Disposal"
        '
        'lblDisposdSoldDate
        '
        Me.lblDisposdSoldDate.Location = New System.Drawing.Point(8, 31)
        Me.lblDisposdSoldDate.Name = "lblDisposdSoldDate"
        Me.lblDisposdSoldDate.Text = "Disposed/Sold On:"
        '
        'dtpDisposalSaleDate
        '
        Me.dtpDisposalSaleDate.Location = New System.Drawing.Point(108, 28)
        Me.dtpDisposalSaleDate.Name = "dtpDisposalSaleDate"
        Me.dtpDisposalSaleDate.Size = New System.Drawing.Size(250, 20)
        Me.dtpDisposalSaleDate.TabIndex = 24
        Me.dtpDisposalSaleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblSalesDisposalPrice
        '
        Me.lblSalesDisposalPrice.Location = New System.Drawing.Point(8, 57)
        Me.lblSalesDisposalPrice.Name = "lblSalesDisposalPrice"
        Me.lblSalesDisposalPrice.Text = "Amount:"
        '
        'txtDisposeSalePrice
        '
        Me.txtDisposeSalePrice.Location = New System.Drawing.Point(108, 54)
        Me.txtDisposeSalePrice.Name = "txtDisposeSalePrice"
        Me.txtDisposeSalePrice.Size = New System.Drawing.Size(250, 20)
        Me.txtDisposeSalePrice.TabIndex = 25
        '
        'lblSaleVhrNo
        '
        Me.lblSaleVhrNo.Location = New System.Drawing.Point(8, 83)
        Me.lblSaleVhrNo.Name = "lblSaleVhrNo"
        Me.lblSaleVhrNo.Text = "Vhr No:"
        '
        'qbSalesDisposalVhr
        '
        Me.qbSalesDisposalVhr.EditValue = -1
        Me.qbSalesDisposalVhr.Location = New System.Drawing.Point(108, 80)
        Me.qbSalesDisposalVhr.Name = "qbSalesDisposalVhr"
        Me.qbSalesDisposalVhr.QBType = LORSAZO.Model.Common.ListType.VHR
        Me.qbSalesDisposalVhr.Size = New System.Drawing.Size(170, 20)
        Me.qbSalesDisposalVhr.TabIndex = 26
        '
        'btnGenerateDisposalVhr
        '
        Me.btnGenerateDisposalVhr.Location = New System.Drawing.Point(285, 78)
        Me.btnGenerateDisposalVhr.Name = "btnGenerateDisposalVhr"
        Me.btnGenerateDisposalVhr.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerateDisposalVhr.TabIndex = 27
        Me.btnGenerateDisposalVhr.Text = "Generate"
        '
        'lblMethod
        '
        Me.lblMethod.Location = New System.Drawing.Point(10, 13)
        Me.lblMethod.Name = "lblMethod"
        Me.lblMethod.Text = "Method:"
        '
        'ddlDeprcMethod
        '
        Me.ddlDeprcMethod.Location = New System.Drawing.Point(110, 10)
        Me.ddlDeprcMethod.Name = "ddlDeprcMethod"
        Me.ddlDeprcMethod.Size = New System.Drawing.Size(200, 20)
        Me.ddlDeprcMethod.TabIndex = 28
        Me.ddlDeprcMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(10, 39)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Text = "Start Date:"
        '
        'dtpDeprcStartDate
        '
        Me.dtpDeprcStartDate.Location = New System.Drawing.Point(110, 36)
        Me.dtpDeprcStartDate.Name = "dtpDeprcStartDate"
        Me.dtpDeprcStartDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpDeprcStartDate.TabIndex = 29
        Me.dtpDeprcStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblStartValue
        '
        Me.lblStartValue.Location = New System.Drawing.Point(10, 65)
        Me.lblStartValue.Name = "lblStartValue"
        Me.lblStartValue.Text = "Start Value:"
        '
        'txtDeprcStartValue
        '
        Me.txtDeprcStartValue.Location = New System.Drawing.Point(110, 62)
        Me.txtDeprcStartValue.Name = "txtDeprcStartValue"
        Me.txtDeprcStartValue.Size = New System.Drawing.Size(200, 20)
        Me.txtDeprcStartValue.TabIndex = 30
        '
        'lblSalvageValue
        '
        Me.lblSalvageValue.Location = New System.Drawing.Point(340, 13)
        Me.lblSalvageValue.Name = "lblSalvageValue"
        Me.lblSalvageValue.Text = "Salvage Value:"
        '
        'txtSalvageValue
        '
        Me.txtSalvageValue.Location = New System.Drawing.Point(440, 10)
        Me.txtSalvageValue.Name = "txtSalvageValue"
        Me.txtSalvageValue.Size = New System.Drawing.Size(200, 20)
        Me.txtSalvageValue.TabIndex = 31
        '
        'lblLifespan
        '
        Me.lblLifespan.Location = New System.Drawing.Point(340, 39)
        Me.lblLifespan.Name = "lblLifespan"
        Me.lblLifespan.Text = "Lifespan:"
        '
        'txtLifespan
        '
        Me.txtLifespan.Location = New System.Drawing.Point(440, 36)
        Me.txtLifespan.Name = "txtLifespan"
        Me.txtLifespan.Size = New System.Drawing.Size(200, 20)
        Me.txtLifespan.TabIndex = 32
        '
        'rdoDeprcTerm
        '
        Me.rdoDeprcTerm.Location = New System.Drawing.Point(440, 62)
        Me.rdoDeprcTerm.Name = "rdoDeprcTerm"
        Me.rdoDeprcTerm.Size = New System.Drawing.Size(200, 26)
        Me.rdoDeprcTerm.TabIndex = 33
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(650, 62)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculate.TabIndex = 34
        Me.btnCalculate.Text = "Calculate"
        '
        'grdItemDeprc
        '
        Me.grdItemDeprc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdItemDeprc.Location = New System.Drawing.Point(10, 95)
        Me.grdItemDeprc.MainView = Me.grdView
        Me.grdItemDeprc.Name = "grdItemDeprc"
        Me.grdItemDeprc.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkIsTaken, Me.RepositoryItemSpinEdit1, Me.RepositoryItemSpinEdit2})
        Me.grdItemDeprc.Size = New System.Drawing.Size(725, 350)
        Me.grdItemDeprc.TabIndex = 35
        Me.grdItemDeprc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colYear, Me.colMonth, Me.colDeprcExpense, Me.colCumulDeprc, Me.colNetBookValue, Me.colIsTaken})
        Me.grdView.GridControl = Me.grdItemDeprc
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colYear
        '
        Me.colYear.Caption = "Year"
        Me.colYear.FieldName = "DeprcYear"
        Me.colYear.Name = "colYear"
        Me.colYear.Visible = True
        Me.colYear.VisibleIndex = 0
        Me.colYear.OptionsColumn.AllowEdit = False
        '
        'colMonth
        '
        Me.colMonth.Caption = "Month"
        Me.colMonth.FieldName = "DeprcMonth"
        Me.colMonth.Name = "colMonth"
        Me.colMonth.Visible = True
        Me.colMonth.VisibleIndex = 1
        Me.colMonth.OptionsColumn.AllowEdit = False
        '
        'colDeprcExpense
        '
        Me.colDeprcExpense.Caption = "Depreciation"
        Me.colDeprcExpense.FieldName = "DeprcExpense"
        Me.colDeprcExpense.Name = "colDeprcExpense"
        Me.colDeprcExpense.Visible = True
        Me.colDeprcExpense.VisibleIndex = 2
        Me.colDeprcExpense.ColumnEdit = Me.RepositoryItemSpinEdit1
        '
        'colCumulDeprc
        '
        Me.colCumulDeprc.Caption = "Cumulative"
        Me.colCumulDeprc.FieldName = "CumulDeprc"
        Me.colCumulDeprc.Name = "colCumulDeprc"
        Me.colCumulDeprc.Visible = True
        Me.colCumulDeprc.VisibleIndex = 3
        Me.colCumulDeprc.OptionsColumn.AllowEdit = False
        '
        'colNetBookValue
        '
        Me.colNetBookValue.Caption = "Net Book Value"
        Me.colNetBookValue.FieldName = "NetBookValue"
        Me.colNetBookValue.Name = "colNetBookValue"
        Me.colNetBookValue.Visible = True
        Me.colNetBookValue.VisibleIndex = 4
        Me.colNetBookValue.OptionsColumn.AllowEdit = False
        '
        'colIsTaken
        '
        Me.colIsTaken.Caption = "Taken"
        Me.colIsTaken.FieldName = "IsTaken"
        Me.colIsTaken.Name = "colIsTaken"
        Me.colIsTaken.Visible = True
        Me.colIsTaken.VisibleIndex = 5
        Me.colIsTaken.ColumnEdit = Me.chkIsTaken
        Me.colIsTaken.OptionsColumn.AllowEdit = False
        '
        'chkIsTaken
        '
        Me.chkIsTaken.Name = "chkIsTaken"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RepositoryItemSpinEdit2
        '
        Me.RepositoryItemSpinEdit2.Name = "RepositoryItemSpinEdit2"
        '
        'grpAssetCondition
        '
        Me.grpAssetCondition.Controls.Add(Me.lblCondition)
        Me.grpAssetCondition.Controls.Add(Me.ddlAssetCondition)
        Me.grpAssetCondition.Controls.Add(Me.lblLastMaintenance)
        Me.grpAssetCondition.Controls.Add(Me.dtpLastMaintenance)
        Me.grpAssetCondition.Controls.Add(Me.lblNextMaintenance)
        Me.grpAssetCondition.Controls.Add(Me.dtpNextMaintenance)
        Me.grpAssetCondition.Location = New System.Drawing.Point(10, 10)
        Me.grpAssetCondition.Name = "grpAssetCondition"
        Me.grpAssetCondition.Size = New System.Drawing.Size(360, 110)
        Me.grpAssetCondition.TabIndex = 36
        Me.grpAssetCondition.Text = "Asset Condition"
        '
        'lblCondition
        '
        Me.lblCondition.Location = New System.Drawing.Point(8, 31)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Text = "Condition:"
        '
        'ddlAssetCondition
        '
        Me.ddlAssetCondition.Location = New System.Drawing.Point(108, 28)
        Me.ddlAssetCondition.Name = "ddlAssetCondition"
        Me.ddlAssetCondition.Size = New System.Drawing.Size(240, 20)
        Me.ddlAssetCondition.TabIndex = 37
        Me.ddlAssetCondition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblLastMaintenance
        '
        Me.lblLastMaintenance.Location = New System.Drawing.Point(8, 57)
        Me.lblLastMaintenance.Name = "lblLastMaintenance"
        Me.lblLastMaintenance.Text = "Last Maintenance:"
        '
        'dtpLastMaintenance
        '
        Me.dtpLastMaintenance.Location = New System.Drawing.Point(108, 54)
        Me.dtpLastMaintenance.Name = "dtpLastMaintenance"
        Me.dtpLastMaintenance.Size = New System.Drawing.Size(240, 20)
        Me.dtpLastMaintenance.TabIndex = 38
        Me.dtpLastMaintenance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblNextMaintenance
        '
        Me.lblNextMaintenance.Location = New System.Drawing.Point(8, 83)
        Me.lblNextMaintenance.Name = "lblNextMaintenance"
        Me.lblNextMaintenance.Text = "Next Maintenance:"
        '
        'dtpNextMaintenance
        '
        Me.dtpNextMaintenance.Location = New System.Drawing.Point(108, 80)
        Me.dtpNextMaintenance.Name = "dtpNextMaintenance"
        Me.dtpNextMaintenance.Size = New System.Drawing.Size(240, 20)
        Me.dtpNextMaintenance.TabIndex = 39
        Me.dtpNextMaintenance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'grpInsurance
        '
        Me.grpInsurance.Controls.Add(Me.lblInsVendor)
        Me.grpInsurance.Controls.Add(Me.qbInsVendor)
        Me.grpInsurance.Controls.Add(Me.lblAgentName)
        Me.grpInsurance.Controls.Add(Me.txtInsAgentName)
        Me.grpInsurance.Controls.Add(Me.lblPolicyNo)
        Me.grpInsurance.Controls.Add(Me.txtInsPolicyNo)
        Me.grpInsurance.Controls.Add(Me.lblPolicyExpiry)
        Me.grpInsurance.Controls.Add(Me.dtpInsPolicyExpiry)
        Me.grpInsurance.Location = New System.Drawing.Point(380, 10)
        Me.grpInsurance.Name = "grpInsurance"
        Me.grpInsurance.Size = New System.Drawing.Size(360, 136)
        Me.grpInsurance.TabIndex = 40
        Me.grpInsurance.Text = "Insurance"
        '
        'lblInsVendor
        '
        Me.lblInsVendor.Location = New System.Drawing.Point(8, 31)
        Me.lblInsVendor.Name = "lblInsVendor"
        Me.lblInsVendor.Text = "Vendor:"
        '
        'qbInsVendor
        '
        Me.qbInsVendor.EditValue = -1
        Me.qbInsVendor.Location = New System.Drawing.Point(108, 28)
        Me.qbInsVendor.Name = "qbInsVendor"
        Me.qbInsVendor.QBType = LORSAZO.Model.Common.ListType.Vendor
        Me.qbInsVendor.Size = New System.Drawing.Size(240, 20)
        Me.qbInsVendor.TabIndex = 41
        '
        'lblAgentName
        '
        Me.lblAgentName.Location = New System.Drawing.Point(8, 57)
        Me.lblAgentName.Name = "lblAgentName"
        Me.lblAgentName.Text = "Agent Name:"
        '
        'txtInsAgentName
        '
        Me.txtInsAgentName.Location = New System.Drawing.Point(108, 54)
        Me.txtInsAgentName.Name = "txtInsAgentName"
        Me.txtInsAgentName.Size = New System.Drawing.Size(240, 20)
        Me.txtInsAgentName.TabIndex = 42
        '
        'lblPolicyNo
        '
        Me.lblPolicyNo.Location = New System.Drawing.Point(8, 83)
        Me.lblPolicyNo.Name = "lblPolicyNo"
        Me.lblPolicyNo.Text = "Policy No:"
        '
        'txtInsPolicyNo
        '
        Me.txtInsPolicyNo.Location = New System.Drawing.Point(108, 80)
        Me.txtInsPolicyNo.Name = "txtInsPolicyNo"
        Me.txtInsPolicyNo.Size = New System.Drawing.Size(240, 20)
        Me.txtInsPolicyNo.TabIndex = 43
        '
        'lblPolicyExpiry
        '
        Me.lblPolicyExpiry.Location = New System.Drawing.Point(8, 109)
        Me.lblPolicyExpiry.Name = "lblPolicyExpiry"
        Me.lblPolicyExpiry.Text = "Policy Expiry:"
        '
        'dtpInsPolicyExpiry
        '
        Me.dtpInsPolicyExpiry.Location = New System.Drawing.Point(108, 106)
        Me.dtpInsPolicyExpiry.Name = "dtpInsPolicyExpiry"
        Me.dtpInsPolicyExpiry.Size = New System.Drawing.Size(240, 20)
        Me.dtpInsPolicyExpiry.TabIndex = 44
        Me.dtpInsPolicyExpiry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'grdCustody
        '
        Me.grdCustody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCustody.MainView = Me.grdvCustody
        Me.grdCustody.Name = "grdCustody"
        Me.grdCustody.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlRefType, Me.txtCustodianName, Me.txtEmployeeName})
        Me.grdCustody.TabIndex = 45
        Me.grdCustody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCustody})
        '
        'grdvCustody
        '
        Me.grdvCustody.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRefType, Me.colRefName, Me.colFromDate, Me.colToDate, Me.colNote})
        Me.grdvCustody.GridControl = Me.grdCustody
        Me.grdvCustody.Name = "grdvCustody"
        Me.grdvCustody.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvCustody.OptionsView.ShowGroupPanel = False
        '
        'colRefType
        '
        Me.colRefType.Caption = "Reference"
        Me.colRefType.FieldName = "RefTypeId"
        Me.colRefType.Name = "colRefType"
        Me.colRefType.Visible = True
        Me.colRefType.VisibleIndex = 0
        Me.colRefType.ColumnEdit = Me.ddlRefType
        '
        'colRefName
        '
        Me.colRefName.Caption = "Custodian Name"
        Me.colRefName.FieldName = "RefName"
        Me.colRefName.Name = "colRefName"
        Me.colRefName.Visible = True
        Me.colRefName.VisibleIndex = 1
        Me.colRefName.ColumnEdit = Me.txtCustodianName
        '
        'colFromDate
        '
        Me.colFromDate.Caption = "From"
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 2
        '
        'colToDate
        '
        Me.colToDate.Caption = "To"
        Me.colToDate.FieldName = "ToDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.VisibleIndex = 3
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 4
        '
        'ddlRefType
        '
        Me.ddlRefType.Name = "ddlRefType"
        '
        'txtCustodianName
        '
        Me.txtCustodianName.Name = "txtCustodianName"
        Me.txtCustodianName.ReadOnly = True
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.ReadOnly = True
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "fnFAItem"
        Me.DocumentsCtrl1.TabIndex = 46
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.TabIndex = 47
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'FAItemFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "FAItemFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FA Item"
        Me.XtraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
