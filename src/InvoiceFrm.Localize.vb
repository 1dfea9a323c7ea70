' Prepares the invoice form's localized captions and right-to-left layout when it is built, then
' sets up its controls and binds data once the form loads. The constructor calls
' InitializeComponent, then LocalizeMe, then SetRTL on the form and its tab and panel containers.
' The Load handler calls InitializeControls and then BindDataRow.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Inventory

Partial Public Class InvoiceFrm

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts at -1 until a caller assigns a record id.
    ''' </summary>
    Public _RecordId As Integer = -1 'rec id (for list view operations)
    ''' <summary>
    ''' A new Invoice is created with each form instance.
    ''' </summary>
    Dim obj As New Invoice

    Dim RefName As String = ""
    ''' <summary>
    ''' CType stores the raw value -1 even if no enum member has that value.
    ''' </summary>
    Private ProductListTarget As ProductListTargetEnum = CType(-1, ProductListTargetEnum)

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabDocuments.SetRTL()
        tabLines.SetRTL()
        tabDeferred.SetRTL()
        tabConditions.SetRTL()
        tabPayments.SetRTL()
        tabDimensions.SetRTL()
        PanelControl1.SetRTL()
        tabShipping.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        ' Labels pass ":" as the second argument, while tabs, grid columns and buttons pass an
        ' empty string.
        tabLines.SetRes("Lines", "")
        tabDocuments.SetRes("Documents", "")
        tabDeferred.SetRes("DeferredRevenue", "")
        tabConditions.SetRes("Conditions", "")
        tabPayments.SetRes("Payments", "")
        tabDimensions.SetRes("Dimensions", "")
        lblCurrency.SetRes("Currency", ":")
        lblCustomer.SetRes("Customer", ":")
        lblDate.SetRes("Date", ":")
        lblDiscount.SetRes("Discount", ":")
        lblExchRate.SetRes("ExchRate", ":")
        lblInvoiceNo.SetRes("InvoiceNo", ":")
        lblSubTotal.SetRes("SubTotal", ":")
        lblTotal.SetRes("Total", ":")
        lblPONo.SetRes("PONo", ":")
        lblGLNo.SetRes("GLNo", ":")
        colDescription.SetRes("Description", "")
        colLineTotal.SetRes("Total", "")
        colProduct.SetRes("Product", "")
        colProductNo.SetRes("ProductNo", "")
        colQuantity.SetRes("Qty", "")
        colTax.SetRes("Tax", "")
        lblNote.SetRes("Note", ":")
        ddlWarehouse.SetReqField()
        lblWarehouse.SetRes("Warehouse", ":")
        colUnitPrice.SetRes("UnitPrice", "")
        btnPurchaseOrders.SetRes("PurchaseOrders", "")
        colSerialNo.SetRes("SerialNo", "")
        colShippingCost.SetRes("ShippingCost", "")
        tabShipping.SetRes("Shipping", "")
        lblShipmentNo.SetRes("ShipmentNo", ":")
        lblShipmentNote.SetRes("ShipmentNote", ":")
        lblShippingCost.SetRes("ShippingCost", ":")
        lblShippingCostMethod.SetRes("DistributionMethod", ":")
        btnShippingCostCalc.SetRes("Calculate", "")
        btnPickingList.SetRes("PickingList", "")
        btnBarcodePrint.SetRes("BarcodePrint", "")

    End Sub
    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' This runs at Load, after the constructor has already localized the controls and set
        ' their layout.
        InitializeControls()
        BindDataRow()
    End Sub

End Class
