' Point-of-sale window joining a product picker with a cart control: picking a product adds it to
' the cart, a saved transaction refreshes the products, and the cart's session and layout events
' drive the picker and the split panel.
Imports LORSAZO.Model.POS
Public Class POSFrm

    Private Sub PosProductsCtrl1_ProductSelected(ProductId As Integer, VariationId As Integer) Handles PosProductsCtrl1.ProductSelected
        PosCtrl1.AddProductToCart(ItemType.Product, ProductId, VariationId, "", "", "", False, 1, -1, Decimal.Zero)
    End Sub

    Private Sub POSFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        PosProductsCtrl1.GetAllCategories()
        Me.Text = "LORSAZO - " & Me.Text
    End Sub

    Private Sub PosCtrl1_SessionStarted(s As Session) Handles PosCtrl1.SessionStarted
        ' The session is handed on before the check, so a Nothing session reaches the picker and
        ' then closes the form.
        PosProductsCtrl1.posSession = s
        If s Is Nothing Then
            Me.Close()
        End If
    End Sub

    Private Sub PosCtrl1_TransactionSaved() Handles PosCtrl1.TransactionSaved
        ' Refills products after each save.
        PosProductsCtrl1.FillProducts(True)
    End Sub

    Private Sub PosCtrl1_ShowProductsList(Visible As Boolean, CatWidth As Integer, CatHeight As Integer, ProdWidth As Integer, ProdHeight As Integer) Handles PosCtrl1.ShowProductsList
        If Visible Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            PosProductsCtrl1.grdvCategory.OptionsTiles.ItemSize = New Size(CatWidth, CatHeight)
            PosProductsCtrl1.grdvProductsTile.OptionsTiles.ItemSize = New Size(ProdWidth, ProdHeight)
        Else
            ' Shows only Panel2; tile sizes keep their last values for the next time the list is
            ' shown.
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        End If

    End Sub
End Class
