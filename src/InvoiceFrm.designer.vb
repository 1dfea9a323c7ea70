Partial Class InvoiceFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInvoiceNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtInvoiceNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltInvoiceNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInvoiceDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCustomer = New DevExpress.XtraEditors.LabelControl()
        Me.qbReference = New LORSAZO.QBrowseFieldCtrl()
        Me.txtRefInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblExchRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtLCRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.ddlWarehouse = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colLookupName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lblPONo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPONo = New DevExpress.XtraEditors.TextEdit()
        Me.lblGLNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtVhrNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.TextEdit()
        Me.rdoPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnPurchaseOrders = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPickingList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.SignatureCtrl1 = New LORSAZO.SignatureCtrl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabLines = New DevExpress.XtraTab.XtraTabPage()
        Me.grdLines = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDescription = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtUnitPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShippingCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrintout = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.tabDeferred = New DevExpress.XtraTab.XtraTabPage()
        Me.InvoiceDeferredCtrl1 = New LORSAZO.InvoiceDeferredCtrl()
        Me.tabConditions = New DevExpress.XtraTab.XtraTabPage()
        Me.txtConditions = New DevExpress.XtraEditors.MemoEdit()
        Me.tabPayments = New DevExpress.XtraTab.XtraTabPage()
        Me.ScheduleCtrl1 = New LORSAZO.ScheduleCtrl()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.DimensionsCtrl1 = New LORSAZO.DimensionsCtrl()
        Me.tabShipping = New DevExpress.XtraTab.XtraTabPage()
        Me.lblShipmentNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtShippingNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblShipmentNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtShippingNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblShippingCost = New DevExpress.XtraEditors.LabelControl()
        Me.txtShippingCost = New DevExpress.XtraEditors.CalcEdit()
        Me.lblShippingCostMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlShippingCostMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnShippingCostCalc = New DevExpress.XtraEditors.SimpleButton()
        Me.chkShippingSameRef = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlShippingRef = New DevExpress.XtraEditors.PanelControl()
        Me.lblShippingRef = New DevExpress.XtraEditors.LabelControl()
        Me.qbShippingRefId = New LORSAZO.QBrowseFieldCtrl()
        Me.tabRecurring = New DevExpress.XtraTab.XtraTabPage()
        Me.chkIsRecurring = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRecStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecEveryXMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.chkRecNeverExpires = New DevExpress.XtraEditors.CheckEdit()
        Me.lblRecEndingDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRecEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.lblDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.SuspendLayout()
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PrintButton = True
        Me.DetailsBarCtl1.PostButton = True
        Me.DetailsBarCtl1.UnPostButton = True
        Me.DetailsBarCtl1.CancelButton = True
        Me.DetailsBarCtl1.DuplicateButton = True
        Me.DetailsBarCtl1.TabIndex = 9
        '
        'PanelControl1: the header
        '
        Me.PanelControl1.Location = New System.Drawing.Point(5, 35)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(940, 160)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInvoiceNo, Me.txtInvoiceNo, Me.txtAltInvoiceNo, Me.lblDate, Me.dtpInvoiceDate, Me.lblCustomer, Me.qbReference, Me.txtRefInfo,
            Me.lblCurrency, Me.ddlCurrency, Me.lblExchRate, Me.txtLCRate, Me.lblWarehouse, Me.ddlWarehouse, Me.lblPONo, Me.txtPONo, Me.lblGLNo, Me.txtVhrNo, Me.lblNote, Me.txtNote,
            Me.rdoPaymentType, Me.StackPanel1, Me.SignatureCtrl1})
        Me.lblInvoiceNo.Location = New System.Drawing.Point(10, 10)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Text = "Invoice No:"
        Me.txtInvoiceNo.Location = New System.Drawing.Point(95, 7)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Properties.ReadOnly = True
        Me.txtInvoiceNo.Size = New System.Drawing.Size(110, 20)
        Me.txtInvoiceNo.TabIndex = 0
        Me.txtAltInvoiceNo.Location = New System.Drawing.Point(210, 7)
        Me.txtAltInvoiceNo.Name = "txtAltInvoiceNo"
        Me.txtAltInvoiceNo.Size = New System.Drawing.Size(110, 20)
        Me.txtAltInvoiceNo.TabIndex = 1
        Me.lblDate.Location = New System.Drawing.Point(10, 36)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Text = "Date:"
        Me.dtpInvoiceDate.Location = New System.Drawing.Point(95, 33)
        Me.dtpInvoiceDate.Name = "dtpInvoiceDate"
        Me.dtpInvoiceDate.Size = New System.Drawing.Size(110, 20)
        Me.dtpInvoiceDate.TabIndex = 2
        Me.lblCustomer.Location = New System.Drawing.Point(10, 62)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Text = "Customer:"
        Me.qbReference.Location = New System.Drawing.Point(95, 59)
        Me.qbReference.Name = "qbReference"
        Me.qbReference.QBType = LORSAZO.Model.Common.ListType.Customer
        Me.qbReference.Size = New System.Drawing.Size(225, 20)
        Me.qbReference.TabIndex = 3
        Me.txtRefInfo.Location = New System.Drawing.Point(95, 85)
        Me.txtRefInfo.Name = "txtRefInfo"
        Me.txtRefInfo.Size = New System.Drawing.Size(225, 40)
        Me.txtRefInfo.TabIndex = 4
        Me.lblCurrency.Location = New System.Drawing.Point(335, 10)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Text = "Currency:"
        Me.ddlCurrency.Location = New System.Drawing.Point(420, 7)
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCurrency.Properties.NullText = ""
        Me.ddlCurrency.Properties.ShowHeader = False
        Me.ddlCurrency.Size = New System.Drawing.Size(110, 20)
        Me.ddlCurrency.TabIndex = 5
        Me.lblExchRate.Location = New System.Drawing.Point(335, 36)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Text = "Exch. Rate:"
        Me.txtLCRate.Location = New System.Drawing.Point(420, 33)
        Me.txtLCRate.Name = "txtLCRate"
        Me.txtLCRate.Size = New System.Drawing.Size(110, 20)
        Me.txtLCRate.TabIndex = 6
        Me.lblWarehouse.Location = New System.Drawing.Point(335, 62)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Text = "Warehouse:"
        Me.ddlWarehouse.Location = New System.Drawing.Point(420, 59)
        Me.ddlWarehouse.Name = "ddlWarehouse"
        Me.ddlWarehouse.Properties.TreeList = Me.TreeListLookUpEdit1TreeList
        Me.ddlWarehouse.Size = New System.Drawing.Size(180, 20)
        Me.ddlWarehouse.TabIndex = 7
        Me.TreeListLookUpEdit1TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colLookupName})
        Me.TreeListLookUpEdit1TreeList.Name = "TreeListLookUpEdit1TreeList"
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowColumns = False
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 0
        Me.lblPONo.Location = New System.Drawing.Point(335, 88)
        Me.lblPONo.Name = "lblPONo"
        Me.lblPONo.Text = "PO No:"
        Me.txtPONo.Location = New System.Drawing.Point(420, 85)
        Me.txtPONo.Name = "txtPONo"
        Me.txtPONo.Size = New System.Drawing.Size(110, 20)
        Me.txtPONo.TabIndex = 8
        Me.lblGLNo.Location = New System.Drawing.Point(335, 114)
        Me.lblGLNo.Name = "lblGLNo"
        Me.lblGLNo.Text = "GL No:"
        Me.txtVhrNo.Location = New System.Drawing.Point(420, 111)
        Me.txtVhrNo.Name = "txtVhrNo"
        Me.txtVhrNo.Properties.ReadOnly = True
        Me.txtVhrNo.Size = New System.Drawing.Size(110, 20)
        Me.txtVhrNo.TabIndex = 9
        Me.lblNote.Location = New System.Drawing.Point(10, 134)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note:"
        Me.txtNote.Location = New System.Drawing.Point(95, 131)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(225, 20)
        Me.txtNote.TabIndex = 10
        Me.rdoPaymentType.Location = New System.Drawing.Point(620, 7)
        Me.rdoPaymentType.Name = "rdoPaymentType"
        Me.rdoPaymentType.Size = New System.Drawing.Size(170, 25)
        Me.rdoPaymentType.TabIndex = 11
        Me.StackPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnPurchaseOrders, Me.btnPickingList, Me.btnBarcodePrint})
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel1.Location = New System.Drawing.Point(620, 40)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(170, 110)
        Me.StackPanel1.TabIndex = 12
        Me.btnPurchaseOrders.Name = "btnPurchaseOrders"
        Me.btnPurchaseOrders.Size = New System.Drawing.Size(160, 24)
        Me.btnPurchaseOrders.Text = "Purchase Orders"
        Me.btnPickingList.Name = "btnPickingList"
        Me.btnPickingList.Size = New System.Drawing.Size(160, 24)
        Me.btnPickingList.Text = "Picking List"
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(160, 24)
        Me.btnBarcodePrint.Text = "Barcode Print"
        Me.SignatureCtrl1.Location = New System.Drawing.Point(805, 7)
        Me.SignatureCtrl1.Name = "SignatureCtrl1"
        Me.SignatureCtrl1.Size = New System.Drawing.Size(123, 81)
        Me.SignatureCtrl1.TabIndex = 13
        '
        'XtraTabControl2: the lines and the other tabs
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(5, 200)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.Size = New System.Drawing.Size(940, 330)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabLines, Me.tabDocuments, Me.tabDeferred, Me.tabConditions, Me.tabPayments, Me.tabDimensions, Me.tabShipping, Me.tabRecurring})
        Me.XtraTabControl2.SelectedTabPage = Me.tabLines
        Me.tabLines.Controls.Add(Me.grdLines)
        Me.tabLines.Name = "tabLines"
        Me.tabLines.Text = "Lines"
        Me.grdLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLines.MainView = Me.grdView
        Me.grdLines.Name = "grdLines"
        Me.grdLines.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtDescription, Me.txtQuantity, Me.txtUnitPrice})
        Me.grdLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductNo, Me.colProduct, Me.colDescription, Me.colSerialNo, Me.colQuantity, Me.colUnitPrice, Me.colTax, Me.colLineTotal, Me.colAccount, Me.colShippingCost, Me.colPrintout})
        Me.grdView.GridControl = Me.grdLines
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        Me.colProductNo.Caption = "Product No"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 0
        Me.colProduct.Caption = "Product"
        Me.colProduct.FieldName = "ProductName"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 1
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.txtDescription
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.txtDescription.Name = "txtDescription"
        Me.colSerialNo.Caption = "Serial No"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 3
        Me.colQuantity.Caption = "Qty"
        Me.colQuantity.ColumnEdit = Me.txtQuantity
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 4
        Me.txtQuantity.Name = "txtQuantity"
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.ColumnEdit = Me.txtUnitPrice
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 5
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.colTax.Caption = "Tax"
        Me.colTax.FieldName = "TaxId"
        Me.colTax.Name = "colTax"
        Me.colTax.Visible = True
        Me.colTax.VisibleIndex = 6
        Me.colLineTotal.Caption = "Total"
        Me.colLineTotal.FieldName = "LineTotal"
        Me.colLineTotal.Name = "colLineTotal"
        Me.colLineTotal.OptionsColumn.AllowEdit = False
        Me.colLineTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colLineTotal.Visible = True
        Me.colLineTotal.VisibleIndex = 7
        Me.colAccount.Caption = "Account"
        Me.colAccount.FieldName = "AccountName"
        Me.colAccount.Name = "colAccount"
        Me.colAccount.Visible = True
        Me.colAccount.VisibleIndex = 8
        Me.colShippingCost.Caption = "Shipping Cost"
        Me.colShippingCost.FieldName = "ShippingCost"
        Me.colShippingCost.Name = "colShippingCost"
        Me.colShippingCost.OptionsColumn.AllowEdit = False
        Me.colShippingCost.Visible = True
        Me.colShippingCost.VisibleIndex = 9
        Me.colPrintout.Caption = "Print"
        Me.colPrintout.FieldName = "Printout"
        Me.colPrintout.Name = "colPrintout"
        Me.colPrintout.Visible = True
        Me.colPrintout.VisibleIndex = 10
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Text = "Documents"
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.tabDeferred.Controls.Add(Me.InvoiceDeferredCtrl1)
        Me.tabDeferred.Name = "tabDeferred"
        Me.tabDeferred.Text = "Deferred Revenue"
        Me.InvoiceDeferredCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InvoiceDeferredCtrl1.Name = "InvoiceDeferredCtrl1"
        Me.tabConditions.Controls.Add(Me.txtConditions)
        Me.tabConditions.Name = "tabConditions"
        Me.tabConditions.Text = "Conditions"
        Me.txtConditions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConditions.Name = "txtConditions"
        Me.tabPayments.Controls.Add(Me.ScheduleCtrl1)
        Me.tabPayments.Name = "tabPayments"
        Me.tabPayments.Text = "Payments"
        Me.ScheduleCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScheduleCtrl1.Name = "ScheduleCtrl1"
        Me.tabDimensions.Controls.Add(Me.DimensionsCtrl1)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Text = "Dimensions"
        Me.DimensionsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DimensionsCtrl1.Name = "DimensionsCtrl1"
        '
        'tabShipping
        '
        Me.tabShipping.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblShipmentNo, Me.txtShippingNo, Me.lblShipmentNote, Me.txtShippingNote, Me.lblShippingCost, Me.txtShippingCost,
            Me.lblShippingCostMethod, Me.ddlShippingCostMethod, Me.btnShippingCostCalc, Me.chkShippingSameRef, Me.pnlShippingRef})
        Me.tabShipping.Name = "tabShipping"
        Me.tabShipping.Text = "Shipping"
        Me.lblShipmentNo.Location = New System.Drawing.Point(10, 13)
        Me.lblShipmentNo.Name = "lblShipmentNo"
        Me.lblShipmentNo.Text = "Shipment No:"
        Me.txtShippingNo.Location = New System.Drawing.Point(120, 10)
        Me.txtShippingNo.Name = "txtShippingNo"
        Me.txtShippingNo.Size = New System.Drawing.Size(200, 20)
        Me.txtShippingNo.TabIndex = 0
        Me.lblShipmentNote.Location = New System.Drawing.Point(10, 39)
        Me.lblShipmentNote.Name = "lblShipmentNote"
        Me.lblShipmentNote.Text = "Shipment Note:"
        Me.txtShippingNote.Location = New System.Drawing.Point(120, 36)
        Me.txtShippingNote.Name = "txtShippingNote"
        Me.txtShippingNote.Size = New System.Drawing.Size(400, 60)
        Me.txtShippingNote.TabIndex = 1
        Me.lblShippingCost.Location = New System.Drawing.Point(10, 107)
        Me.lblShippingCost.Name = "lblShippingCost"
        Me.lblShippingCost.Text = "Shipping Cost:"
        Me.txtShippingCost.Location = New System.Drawing.Point(120, 104)
        Me.txtShippingCost.Name = "txtShippingCost"
        Me.txtShippingCost.Size = New System.Drawing.Size(120, 20)
        Me.txtShippingCost.TabIndex = 2
        Me.lblShippingCostMethod.Location = New System.Drawing.Point(10, 133)
        Me.lblShippingCostMethod.Name = "lblShippingCostMethod"
        Me.lblShippingCostMethod.Text = "Distribution Method:"
        Me.ddlShippingCostMethod.Location = New System.Drawing.Point(120, 130)
        Me.ddlShippingCostMethod.Name = "ddlShippingCostMethod"
        Me.ddlShippingCostMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlShippingCostMethod.Properties.NullText = ""
        Me.ddlShippingCostMethod.Properties.ShowHeader = False
        Me.ddlShippingCostMethod.Size = New System.Drawing.Size(120, 20)
        Me.ddlShippingCostMethod.TabIndex = 3
        Me.btnShippingCostCalc.Location = New System.Drawing.Point(250, 128)
        Me.btnShippingCostCalc.Name = "btnShippingCostCalc"
        Me.btnShippingCostCalc.Size = New System.Drawing.Size(90, 24)
        Me.btnShippingCostCalc.TabIndex = 4
        Me.btnShippingCostCalc.Text = "Calculate"
        Me.chkShippingSameRef.Location = New System.Drawing.Point(118, 160)
        Me.chkShippingSameRef.Name = "chkShippingSameRef"
        Me.chkShippingSameRef.Properties.Caption = "Same vendor"
        Me.chkShippingSameRef.Size = New System.Drawing.Size(200, 19)
        Me.chkShippingSameRef.TabIndex = 5
        Me.pnlShippingRef.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblShippingRef, Me.qbShippingRefId})
        Me.pnlShippingRef.Location = New System.Drawing.Point(5, 185)
        Me.pnlShippingRef.Name = "pnlShippingRef"
        Me.pnlShippingRef.Size = New System.Drawing.Size(350, 30)
        Me.pnlShippingRef.TabIndex = 6
        Me.lblShippingRef.Location = New System.Drawing.Point(5, 8)
        Me.lblShippingRef.Name = "lblShippingRef"
        Me.lblShippingRef.Text = "Shipped by:"
        Me.qbShippingRefId.Location = New System.Drawing.Point(115, 5)
        Me.qbShippingRefId.Name = "qbShippingRefId"
        Me.qbShippingRefId.QBType = LORSAZO.Model.Common.ListType.Vendor
        Me.qbShippingRefId.Size = New System.Drawing.Size(225, 20)
        '
        'tabRecurring
        '
        Me.tabRecurring.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkIsRecurring, Me.GroupControl3})
        Me.tabRecurring.Name = "tabRecurring"
        Me.tabRecurring.Text = "Recurring"
        Me.chkIsRecurring.Location = New System.Drawing.Point(10, 10)
        Me.chkIsRecurring.Name = "chkIsRecurring"
        Me.chkIsRecurring.Properties.Caption = "Recurring invoice"
        Me.chkIsRecurring.Size = New System.Drawing.Size(200, 19)
        Me.chkIsRecurring.TabIndex = 0
        Me.GroupControl3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl1, Me.dtpRecStartDate, Me.LabelControl2, Me.txtRecEveryXMonths, Me.chkRecNeverExpires, Me.lblRecEndingDate, Me.dtpRecEndDate})
        Me.GroupControl3.Location = New System.Drawing.Point(10, 40)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(400, 150)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Recurrence"
        Me.LabelControl1.Location = New System.Drawing.Point(10, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Start Date:"
        Me.dtpRecStartDate.Location = New System.Drawing.Point(130, 30)
        Me.dtpRecStartDate.Name = "dtpRecStartDate"
        Me.dtpRecStartDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpRecStartDate.TabIndex = 0
        Me.LabelControl2.Location = New System.Drawing.Point(10, 59)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Every (months):"
        Me.txtRecEveryXMonths.Location = New System.Drawing.Point(130, 56)
        Me.txtRecEveryXMonths.Name = "txtRecEveryXMonths"
        Me.txtRecEveryXMonths.Size = New System.Drawing.Size(120, 20)
        Me.txtRecEveryXMonths.TabIndex = 1
        Me.chkRecNeverExpires.Location = New System.Drawing.Point(128, 82)
        Me.chkRecNeverExpires.Name = "chkRecNeverExpires"
        Me.chkRecNeverExpires.Properties.Caption = "Never expires"
        Me.chkRecNeverExpires.Size = New System.Drawing.Size(150, 19)
        Me.chkRecNeverExpires.TabIndex = 2
        Me.lblRecEndingDate.Location = New System.Drawing.Point(10, 111)
        Me.lblRecEndingDate.Name = "lblRecEndingDate"
        Me.lblRecEndingDate.Text = "End Date:"
        Me.dtpRecEndDate.Location = New System.Drawing.Point(130, 108)
        Me.dtpRecEndDate.Name = "dtpRecEndDate"
        Me.dtpRecEndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpRecEndDate.TabIndex = 3
        '
        'Totals
        '
        Me.lblSubTotal.Location = New System.Drawing.Point(560, 540)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Text = "Sub Total:"
        Me.txtSubTotal.Location = New System.Drawing.Point(645, 537)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Properties.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(120, 20)
        Me.txtSubTotal.TabIndex = 2
        Me.lblDiscount.Location = New System.Drawing.Point(560, 566)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Text = "Discount:"
        Me.txtDiscount.Location = New System.Drawing.Point(645, 563)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(120, 20)
        Me.txtDiscount.TabIndex = 3
        Me.lblTotal.Location = New System.Drawing.Point(560, 592)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "Total:"
        Me.txtTotal.Location = New System.Drawing.Point(645, 589)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(120, 20)
        Me.txtTotal.TabIndex = 4
        '
        'InvoiceFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 620)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelControl1, Me.XtraTabControl2, Me.lblSubTotal, Me.txtSubTotal, Me.lblDiscount, Me.txtDiscount, Me.lblTotal, Me.txtTotal})
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "InvoiceFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoice"
        Me.ResumeLayout(False)

    End Sub


    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtInvoiceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblInvoiceNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltInvoiceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLCRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtpInvoiceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbReference As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabLines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents colProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtUnitPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLineTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents txtDiscount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents btnPurchaseOrders As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabPayments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDeferred As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InvoiceDeferredCtrl1 As LORSAZO.InvoiceDeferredCtrl
    Friend WithEvents txtNote As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DimensionsCtrl1 As LORSAZO.DimensionsCtrl
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ScheduleCtrl1 As LORSAZO.ScheduleCtrl
    Friend WithEvents txtVhrNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGLNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabConditions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtConditions As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtPONo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPONo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colPrintout As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabShipping As DevExpress.XtraTab.XtraTabPage
End Class
