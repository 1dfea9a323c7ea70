' Shows the details of one product and its stock. The caller sets ProductId, and optionally
' ItemId, before the form loads. The constructor puts localized text on the tabs, grid columns and
' labels. Load then fetches everything over a single service connection, fills the text fields and
' binds the grids. Tabs that do not apply to the product or item are hidden.
Imports LORSAZO.Model.Inventory
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

Public Class StockItemDetailsFrm
    ''' <summary>
    ''' -1 means no single stock item. In that case no track list is fetched and the location track
    ''' tab is hidden.
    ''' </summary>
    Public ItemId As Integer = -1
    Public ProductId As Integer = -1

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabComponents.SetRes("Components", "")
        tabGeneral.SetRes("General", "")
        tabLocation.SetRes("Location", "")
        tabLocationTrack.SetRes("LocationTrack", "")

        colProductName.SetRes("Product", "")
        colProductNo.SetRes("ProductNo", "")
        colSKU.SetRes("SKU", "")
        colUPC.SetRes("UPC", "")
        colQuantity.SetRes("Qty", "")
        colAt.SetRes("At", "")
        colBy.SetRes("By", "")
        colFromWarehouse.SetRes("From", "")
        colToWarehouse.SetRes("To", "")
        colProductTypeName.SetRes("ProductType", "")
        colQty.SetRes("Qty", "")
        colWarehouseId.SetRes("Warehouse", "")

        lblProductNo.SetRes("ProductNo", ":")
        lblProductName.SetRes("ProductName", ":")
        lblSKU.SetRes("SKU", ":")
        lblUPC.SetRes("UPC", ":")
    End Sub
    Private Sub StockItemDetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            colAt.FormatAsDateTime()
            ddlItemWarehouse.FillLookup(LookupTypeEnum.Warehouse, False, "", True, True, -1, -1, "")
            Dim l As List(Of ItemTrack) = Nothing
            Dim stockItems As List(Of Product)
            Dim p As Product
            ' All service calls share this one provider, which is disposed before any control is
            ' bound.
            Using w As New WCFServiceProvider
                p = w.channel.ProductRow(ProductId)
                stockItems = w.channel.StockItemsReport(-1, True, ProductId)
                If ItemId <> -1 Then
                    l = w.channel.StockItemTrackList(ItemId)
                End If
            End Using
            ' If the product lookup fails, the catch shows the error and the grids stay unbound.
            txtProductName.Text = p.ProductName
            txtUPC.Text = p.UPC
            txtSKU.Text = p.SKU
            txtProductNo.Text = p.ProductNo
            If ItemId <> -1 Then
                grdItemTrack.DataSource = l
            Else
                tabLocationTrack.PageVisible = False
            End If

            ' Only bundle service items show their child products. Other types hide the components
            ' tab.
            If p.ProductTypeId = ProductTypesEnum.BundleServiceItem Then
                grdChildren.DataSource = p.ProductChildren
            Else
                tabComponents.PageVisible = False
            End If


            grdData.DataSource = stockItems
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
