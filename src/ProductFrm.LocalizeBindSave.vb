' Edits one product record in a tabbed form whose layout and labels are localized and set
' right-to-left at construction; on Load the lookups are filled first and then the record is
' bound. The form-level `obj` holds the product: `BindDataRow` fetches it through the WCF service
' or creates a blank one, and `Save` copies the editors back into it, sends it, and stores the
' returned id in `_RecordId`. The details bar drives the form through its `SelectedRecordChanged`
' and `Save` events. Movement and order history are fetched only when their tab is shown, and the
' result stays cached in the grids until the record changes.
Imports LORSAZO.WCFReference
Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab

Partial Public Class ProductFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A value of -1 marks a new, unsaved product, and every bind, save and history path branches
    ''' on it. `Save` replaces it with the id returned by the service, so later saves of the same
    ''' form send that id as `ProductId`.
    ''' </summary>
    Property _RecordId As Integer = -1

    ''' <summary>
    ''' Captions are set here, before Load, so `CurrentUser.CurrentCompany` must already be
    ''' available: `LocalizeMe` reads its currency code.
    ''' </summary>
    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabCategories.SetRTL
        tabGeneral.SetRTL
        tabAttributes.SetRTL
        tabCOG.SetRTL
        tabDescription.SetRTL
        tabLocation.SetRTL
        tabMovementHistory.SetRTL
        tabOrderHistory.SetRTL
        tabPhotos.SetRTL
        tabPriceHistory.SetRTL
        tabProductChildren.SetRTL
        tabStockInfo.SetRTL
        tabVendors.SetRTL
        grpAvailable.SetRTL
        grpCOG.SetRTL
        grpRepair.SetRTL
        grpReserved.SetRTL
        grpSalesPrice.SetRTL
    End Sub

    ''' <summary>
    ''' Resource keys are looked up through `SetRes`, and label captions get ":" appended.
    ''' `lblPriceCry` is given the company's currency code as its key instead of a fixed resource
    ''' name.
    ''' </summary>
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        tabCategories.SetRes("Categories")
        tabPhotos.SetRes("Photos")
        tabDescription.SetRes("Description")
        tabAttributes.SetRes("Attributes")
        tabCOG.SetRes("COGS")
        tabLocation.SetRes("Location")
        tabMovementHistory.SetRes("MovementHistory")
        tabOrderHistory.SetRes("OrderHistory")
        tabPhotos.SetRes("Photos")
        tabPriceHistory.SetRes("PriceHistory")
        tabProductChildren.SetRes("Components")
        tabStockInfo.SetRes("StockInfo")
        tabVendors.SetRes("Vendors")
        tabVariations.SetRes("Variations")
        colVariationName.SetRes("VariationName")
        colVariationNo.SetRes("VariationNo")
        colVarQuantity.SetRes("Quantity")
        colVarSalesPrice.SetRes("SalesPrice")

        lblAttributeSet.SetRes("AttributeSet", ":")
        lblShortDescription.SetRes("ShortDescription", ":")
        lblProductName.SetRes("ProductName", ":")
        lblProductType.SetRes("ProductType", ":")
        lblControlMethod.SetRes("ControlMethod", ":")
        lblProductNo.SetRes("ProductNo", ":")
        lblSKU.SetRes("SKU", ":")
        lblUPC.SetRes("UPC", ":")
        lblBarcode.SetRes("Barcode", ":")
        lblCostingMethod.SetRes("CostingMethod", ":")
        lblFixedCOG.SetRes("FixeCOG", ":")
        lblGLAccount.SetRes("GLAccount", ":")

        lblReorderPoint.SetRes("ReorderPoint", ":")
        lblReorderQuantity.SetRes("ReorderQuantity", ":")
        lblPriceCry.SetRes(CurrentUser.CurrentCompany.LCCurrencyCode, ":")

        chkIsActive.SetRes("Active")
        chkDiscountApplies.SetRes("DiscountApplies")
        chkStrictToVendors.SetRes("StrictToVendors")

        colAltTransNo.SetRes("AltTransNo")
        colCOGDate.SetRes("COGDate")
        colIsPosted.SetRes("Posted?")
        colLineTotal.SetRes("LineTotal")
        colLineTotal2.SetRes("LineTotal")
        colProduct.SetRes("Product")
        colQty.SetRes("Qty")
        colQuantity.SetRes("Qty")
        colQuantity2.SetRes("Qty")
        colQuantity3.SetRes("Qty")
        colTotalCOG3.SetRes("TotalCOG")
        colTotalCost.SetRes("TotalCost")
        colTransDate.SetRes("TransDate")
        colTransDate2.SetRes("TransDate")
        colTransNo.SetRes("TransNo")
        colTransTypeName.SetRes("TransTypeName")
        colTransTypeName2.SetRes("TransTypeName")
        colTransTypeName3.SetRes("TransTypeName")
        colLocation.SetRes("Location")
        colQuantity5.SetRes("Qty")
        colIsPosted2.SetRes("Posted?")
        colTransNo2.SetRes("TransNo")
        colAltTransNo2.SetRes("AltTransNo")
        colTransNo3.SetRes("TransNo")
        colAltTransNo3.SetRes("AltTransNo")
        colAvailable3.SetRes("Available")
        colPrice.SetRes("Price")
        colPriceList.SetRes("PriceList")
        colDate.SetRes("Date")
        colCurrency.SetRes("Currency")
        grpReserved.SetRes("Reserved")
        grpRepair.SetRes("Repair")
        grpAvailable.SetRes("Available")
        grpCOG.SetRes("COG")
        grpSalesPrice.SetRes("SalesPrice")

    End Sub

    ''' <summary>
    ''' Runs before `BindDataRow` so the lookups hold their items before record values are assigned
    ''' to them. The defaults set here (cost method 3, barcode option 2, SCM 2) stay only for a new
    ''' record, because `BindDataRow` overwrites them for an existing one. Errors are shown and
    ''' swallowed, so Load still goes on to bind.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            ' The details bar gets its list control and starting id here, before any record is
            ' bound.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ddlProductType.FillLookup(LookupTypeEnum.ProductType)
            ddlSCM.FillLookup(LookupTypeEnum.InventoryControlMethod)
            ddlCostMethod.FillLookup(LookupTypeEnum.CostMethod)
            ddlCostMethod.EditValue = 3
            ddlAttributeSet.FillLookup(LookupTypeEnum.Attributeset, True)
            ddlBarcodeOption.FillLookup(LookupTypeEnum.BarcodeOption)
            ddlBarcodeOption.EditValue = 2
            txtSalesPerc.FormatAsDecimal
            rdoPriceMethod.FillLookup(LookupTypeEnum.PriceMethod)

            txtProductName.SetReqField
            ddlProductType.SetReqField()
            ddlSCM.SetReqField
            txtSKU.SetReqField
            txtUPC.SetReqField
            ddlAttributeSet.SetReqField
            colTransDate.FormatAsDate()
            colTransDate2.FormatAsDate()
            colTotalCOG3.FormatAsDecimal()
            colTotalCost.FormatAsDecimal()
            colCOGDate.FormatAsDate()
            colQuantity.FormatAsInteger()
            colLineTotal.FormatAsDecimal()
            colQuantity2.FormatAsInteger()
            colLineTotal2.FormatAsDecimal

            colTransTypeName.SetColor(ThemeColorType.Blue)
            colQuantity.SetColor(ThemeColorType.Gray)
            colLineTotal.SetColor(ThemeColorType.Gray)

            colTransTypeName2.SetColor(ThemeColorType.Blue)
            colQuantity2.SetColor(ThemeColorType.Gray)
            colLineTotal2.SetColor(ThemeColorType.Gray)

            colTransTypeName3.SetColor(ThemeColorType.Blue)
            colQuantity3.SetColor(ThemeColorType.Gray)
            colTotalCost.SetColor(ThemeColorType.Blue)
            colTotalCOG3.SetColor(ThemeColorType.Gray)

            lblAvailable.SetColor(ThemeColorType.Green)
            lblReserved.SetColor(ThemeColorType.Gray)
            lblInMaintenance.SetColor(ThemeColorType.Red)

            txtProductNo.SetColor(ThemeColorType.Disabled)
            txtUPC.SetColor(ThemeColorType.Blue)
            txtSKU.SetColor(ThemeColorType.Blue)
            txtProductName.SetColor(ThemeColorType.Blue)
            ddlSCM.EditValue = 2
            ' Replaces the caption that `LocalizeMe` produced from the currency code with the raw
            ' code itself.
            lblPriceCry.Text = CurrentUser.CurrentCompany.LCCurrencyCode
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' `obj` is shared with `Save` and `Reset`. For an existing id each editor is filled from the
    ''' fetched row; for -1 a blank `Product` is created. In both cases the variation and component
    ''' grids are bound straight to `obj`'s collections, so rows edited there travel with `obj` when
    ''' `Save` sends it. The associate controls are loaded even when the id is -1.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                ' The provider is disposed as soon as the row is fetched; all copying afterwards
                ' works on `obj` alone.
                Using provider As New WCFServiceProvider()
                    obj = provider.channel.ProductRow(_RecordId)
                End Using
                txtSKU.Text = obj.SKU
                txtUPC.Text = obj.UPC
                txtProductName.Text = obj.ProductName
                txtProductNo.Text = obj.ProductNo
                ddlProductType.EditValue = obj.ProductTypeId
                ddlSCM.EditValue = obj.SCMId
                ddlAttributeSet.EditValue = obj.AttributeSetId
                ddlBarcodeOption.EditValue = obj.BarcodeOptionId
                txtLength.Value = obj.PLength
                txtWidth.Value = obj.PWidth
                txtHeight.Value = obj.PHeight
                txtWeight.Value = obj.PWeight
                ddlCostMethod.EditValue = obj.CostMethodId
                txtFixedCOG.Value = obj.FixedCOG
                rdoPriceMethod.EditValue = obj.PriceMethodId
                txtSalesPerc.EditValue = obj.SalesPerc
                txtSalePrice.EditValue = obj.SalesPrice
                chkIsActive.Checked = obj.IsActive
                txtShortDescription.Text = obj.ShortDescription
                txtLongDescription.Text = obj.LongDescription
                txtReorderPoint.EditValue = obj.ReorderPoint
                txtReorderQuantity.EditValue = obj.ReorderQuantity
                PhotoCtl1.Photo = obj.Photo
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                ' `ProductId` must be set before `GetAttributeValues`, which loads values for that
                ' id.
                AttributesCtrl1.ProductId = _RecordId
                AttributesCtrl1.GetAttributeValues()
                ' Stock quantities go into plain labels, so the form only displays them and `Save`
                ' never writes them back.
                lblAvailable.Text = obj.QtyAvailable.ToString()
                lblInMaintenance.Text = obj.QtyInMaintenance.ToString()
                lblReserved.Text = obj.QtyReserved.ToString
                qbServiceAccountId.EditValue = obj.ServiceAccountId
                chkStrictToVendors.Checked = obj.StrictToVendors
                chkDiscountApplies.Checked = obj.DiscountApplies
                Me.Text = obj.ProductName
            Else
                obj = New Product
                Me.Text = PublicMdl.Res.GetRes("[New]")
            End If
            grdVariations.DataSource = obj.ProductVariations
            grdChildren.DataSource = obj.ProductChildren
            AssociateCtrl1.LoadData(_RecordId)
            AssociateCtrl2.LoadData(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs first and returns False without touching `obj`. Only editor-backed fields
    ''' are written, so anything else on `obj` keeps what `BindDataRow` or `Reset` put there.
    ''' Attributes and associates are saved after `ProductSave`, using the id it returned, so a new
    ''' product already has an id for them. An exception anywhere, including after `ProductSave` has
    ''' run, is shown and reported as False.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            ' Sending -1 here is how a new product reaches the service.
            obj.ProductId = _RecordId
            obj.SKU = txtSKU.Text
            obj.UPC = txtUPC.Text
            obj.ProductNo = txtProductNo.Text
            obj.BarcodeOptionId = ddlBarcodeOption.EditValue
            obj.ProductTypeId = ddlProductType.EditValue
            obj.ProductName = txtProductName.Text
            obj.SCMId = ddlSCM.EditValue
            obj.AttributeSetId = ddlAttributeSet.EditValue
            obj.CostMethodId = ddlCostMethod.EditValue
            obj.FixedCOG = txtFixedCOG.Value
            obj.ServiceAccountId = qbServiceAccountId.EditValue
            obj.PLength = txtLength.Value
            obj.PWidth = txtWidth.Value
            obj.PHeight = txtHeight.Value
            obj.PWeight = txtWeight.Value
            obj.PriceMethodId = rdoPriceMethod.EditValue
            obj.SalesPerc = txtSalesPerc.EditValue
            obj.SalesPrice = txtSalePrice.EditValue
            obj.IsActive = chkIsActive.Checked
            obj.LongDescription = txtLongDescription.Text
            obj.ShortDescription = txtShortDescription.Text
            obj.Photo = PhotoCtl1.Photo
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.IsActive = chkIsActive.Checked
            obj.ReorderPoint = txtReorderPoint.EditValue
            obj.ReorderQuantity = txtReorderQuantity.EditValue
            obj.StrictToVendors = chkStrictToVendors.Checked
            obj.DiscountApplies = chkDiscountApplies.Checked

            ' The returned id is kept in `_RecordId` and also used for the attribute and associate
            ' saves below.
            Using provider As New WCFServiceProvider()
                _RecordId = provider.channel.ProductSave(obj, CurrentUser.UserId)
            End Using
            txtProductNo.Text = obj.ProductNo
            grdVariations.DataSource = obj.ProductVariations
            grdChildren.DataSource = obj.ProductChildren

            AttributesCtrl1.ProductId = _RecordId
            AttributesCtrl1.SaveAttributeValues()
            AssociateCtrl1.SaveData(_RecordId)
            AssociateCtrl2.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks every required field and marks each empty one, instead of stopping at the first.
    ''' Errors are cleared first so marks from an earlier attempt do not linger. The combo boxes are
    ''' tested by their display text, so a combo with nothing selected counts as empty.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtSKU.Text = "" Then
            err.SetError(txtSKU, PublicMdl.Res.GetRes("RequiredField"))
        End If
        If txtUPC.Text = "" Then
            err.SetError(txtUPC, PublicMdl.Res.GetRes("RequiredField"))
        End If
        If txtProductName.Text = "" Then
            err.SetError(txtProductName, PublicMdl.Res.GetRes("RequiredField"))
        End If

        If ddlProductType.Text = "" Then
            err.SetError(ddlProductType, PublicMdl.Res.GetRes("RequiredField"))
        End If

        If ddlSCM.Text = "" Then
            err.SetError(ddlSCM, PublicMdl.Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Lookups are filled before binding so that record values find matching items.
    ''' </summary>
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Clearing both history grids empties the cache that `BindProductMovement` checks, forcing a
    ''' refetch for the new record. If the movement tab is already showing, no page-change event
    ''' will fire, so the history is reloaded here directly.
    ''' </summary>
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        grdMovement.DataSource = Nothing
        grdOrdersHistory.DataSource = Nothing
        BindDataRow()
        If tabProduct.SelectedTabPage Is tabMovementHistory Then BindProductMovement()
    End Sub

    ''' <summary>
    ''' The result goes back to the details bar through the ByRef `e`. The form is cleared for a new
    ''' entry only when the save succeeded, so a failed save leaves the user's input in place.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to the new-record state without calling the service. Only the text,
    ''' dimension and fixed-COG editors, the grids and the photo are cleared. Lookups, check boxes,
    ''' price and reorder fields keep their last values and become the next new product's starting
    ''' values.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtProductName.Text = ""
        txtSKU.Text = ""
        txtUPC.Text = ""
        txtShortDescription.Text = ""
        txtLongDescription.Text = ""
        txtLength.Value = 0
        txtWidth.Value = 0
        txtHeight.Value = 0
        txtWeight.Value = 0
        txtFixedCOG.Value = 0
        obj = New Product
        grdVariations.DataSource = obj.ProductVariations
        grdChildren.DataSource = obj.ProductChildren
        PhotoCtl1.Reset()
        Me.Text = PublicMdl.Res.GetRes("[New]")
    End Sub

    Private Sub ddlAttributeSet_EditValueChanged(sender As Object, e As EventArgs) Handles ddlAttributeSet.EditValueChanged
        ' The attribute editor is rebound only for a real selection; Nothing and -1 are skipped.
        ' The check uses `AndAlso` so that `CInt` never sees Nothing.
        If ddlAttributeSet.EditValue IsNot Nothing AndAlso CInt(ddlAttributeSet.EditValue) <> -1 Then
            AttributesCtrl1.AttributeSetId = ddlAttributeSet.EditValue
            AttributesCtrl1.BindAttributes()
        End If
    End Sub
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabProduct.SelectedPageChanged
        ' The pages are compared by `Name`, and only the movement page triggers a load.
        If e.Page.Name = tabMovementHistory.Name Then BindProductMovement()
    End Sub
    ''' <summary>
    ''' A new record (-1) has no history, so nothing is fetched. A non-null `DataSource` counts as
    ''' already loaded, so switching tabs repeatedly reuses the first fetch. One fetched list feeds
    ''' both grids: the order grid gets only the rows whose `TransTypeId` is 2, 3, 9 or 10.
    ''' </summary>
    Private Sub BindProductMovement()
        If _RecordId <> -1 Then
            If (IsNothing(grdMovement.DataSource)) Then
                Using provider As New WCFServiceProvider()
                    Dim UnitMeasures = provider.channel.ProductMovement(_RecordId)
                    grdMovement.DataSource = UnitMeasures
                    grdOrdersHistory.DataSource = UnitMeasures.Where(Function(x) x.TransTypeId = 2 OrElse x.TransTypeId = 3 OrElse x.TransTypeId = 9 OrElse x.TransTypeId = 10).ToList()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three grid views. Nothing happens when no row is focused or the focused
    ''' row is a group row. The focused row is read as a `ProductMovement`, so the COG view's rows
    ''' must be that type too. The local `obj` shadows the form's product field.
    ''' </summary>
    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdvMovement.DoubleClick, grdvOrdersHistory.DoubleClick, grdvCOG.DoubleClick
        Dim view As GridView = CType(sender, GridView)
        If view.GetFocusedRow() Is Nothing OrElse view.IsGroupRow(view.FocusedRowHandle) Then
        Else
            Dim obj As ProductMovement = view.GetFocusedRow
            ' The transaction form is opened modeless, using the row's transaction id and its
            ' `TransTypeId` converted to `inTransType`.
            Dim frm As TransFrm = New TransFrm With {._RecordId = obj.TransId, .TransType = CType(obj.TransTypeId, inTransType)}
            frm.Show()
        End If
    End Sub
End Class
