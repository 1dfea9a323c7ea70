' Sets up the fixed-asset item form's text and layout direction at construction time. The
' constructor builds the designer controls, then gives each captioned control a key through
' SetRes, then calls SetRTL on the form and its tabs and groups. The form holds one FAItem
' instance with events, plus a record id.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FastReport
Imports FastReport.Utils
Imports LORSAZO.Model
Imports LORSAZO.Model.Finance

Partial Public Class FAItemFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents, so methods in other parts of this partial class can handle its events
    ''' through Handles clauses; each form gets its own new FAItem.
    ''' </summary>
    WithEvents obj As New LORSAZO.Model.Finance.FAItem

    ''' <summary>
    ''' Starts at -1 until other code in the assembly assigns it, since the field is Friend.
    ''' </summary>
    Friend _RecordId As Long = -1
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because the controls it touches are created there and
        ' would still be Nothing before.
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL
        ' The tabs and group boxes each get their own SetRTL call after the form itself, in the
        ' same fixed order.
        tabGeneral.SetRTL
        tabDetails.SetRTL
        tabDocuments.SetRTL
        grpAcquisition.SetRTL
        grpAssetCondition.SetRTL
        tabDeprcSetup.SetRTL
        grpInsurance.SetRTL
        grpSaleDisposal.SetRTL
        tabCustody.SetRTL
    End Sub

    ''' <summary>
    ''' Field labels get ":" as the second argument, while tabs, groups, buttons and grid columns
    ''' get an empty string.
    ''' </summary>
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabDocuments.SetRes("Documents", "")
        tabDetails.SetRes("Details", "")
        tabCustody.SetRes("Custody", "")
        grpAcquisition.SetRes("Acquisition", "")
        grpAssetCondition.SetRes("AssetCondition", "")
        tabDeprcSetup.SetRes("DeprcSetup", "")
        lblDescription.SetRes("Description", ":")
        grpInsurance.SetRes("Insurance", "")
        grpSaleDisposal.SetRes("SaleDisposal", "")
        btnBarcodePrint.SetRes("BarcodePrint", "")
        lblAgentName.SetRes("AgentName", ":")
        lblBarcode.SetRes("Barcode", ":")
        lblCategory.SetRes("Category", ":")
        lblCondition.SetRes("Condition", ":")
        lblInsVendor.SetRes("Vendor", ":")
        lblLastMaintenance.SetRes("LastMaintenance", ":")
        lblLifespan.SetRes("Lifespan", ":")
        lblLocation.SetRes("Location", ":")
        lblMethod.SetRes("Method", ":")
        lblName.SetRes("Name", ":")
        lblNextMaintenance.SetRes("NextMaintenance", ":")
        lblPolicyExpiry.SetRes("PolicyExpiry", ":")
        lblPolicyNo.SetRes("PolicyNo", ":")
        lblQuantity.SetRes("Quantity", ":")
        lblSaleVhrNo.SetRes("VhrNo", ":")
        lblSalvageValue.SetRes("SalvageValue", ":")
        lblSerialNo.SetRes("SerialNo", ":")
        lblStartDate.SetRes("StartDate", ":")
        lblStartValue.SetRes("StartValue", ":")
        lblStatus.SetRes("Status", ":")
        lblTotal.SetRes("Total", ":")
        lblType.SetRes("Type", ":")
        lblUnitCost.SetRes("UnitCost", ":")
        lblUOM.SetRes("UOM", ":")
        lblVendor.SetRes("Vendor", ":")
        lblVendorRefNo.SetRes("VendorRefNo", ":")
        lblVhrNo.SetRes("VhrNo", ":")
        btnCalculate.SetRes("Calculate", "")
        lblPurchaseDate.SetRes("PurchaseDate", ":")
        lblVendorName.SetRes("Vendor", ":")
        ' Both voucher buttons share the "Generate" key, so they get the same caption.
        btnGenerateAcqVhr.SetRes("Generate", "")
        btnGenerateDisposalVhr.SetRes("Generate", "")
        lblDisposdSoldDate.SetRes("DisposedSoldOn", ":")
        ' From here, grid columns use the same call with an empty suffix.
        colCumulDeprc.SetRes("Cumulative", "")
        colDeprcExpense.SetRes("Depreciation", "")
        colIsTaken.SetRes("Taken", "")
        colMonth.SetRes("Month", "")
        colNetBookValue.SetRes("NetBookValue", "")
        colYear.SetRes("Year", "")
        colRefName.SetRes("Name", "")
        colRefType.SetRes("Reference", "")
        colFromDate.SetRes("From", "")
        colToDate.SetRes("To", "")
        colRefName.SetRes("CustodianName", "")
        colNote.SetRes("Note", "")
        lblSalesDisposalPrice.SetRes("Amount", ":")
        lblItemNo.SetRes("ItemNo", ":")
        lblFullyDeprcOn.SetRes("FullyDeprecOn", ":")
    End Sub

End Class
