' Shows a product browser for a point-of-sale screen. Categories are loaded once from the WCF
' service and walked as a tile tree, and the products of the chosen category fill a grid. Clicking
' a product tile or pressing Enter in the list raises ProductSelected. GetAllCategories must run
' first, because it fills lstCategory, which every other method reads. Products load only after
' posSession is assigned, and they are cached in each category's Products list.
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports LORSAZO.Model
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid


Public Class POSProductsCtrl
    ''' <summary>
    ''' Flat category list from the service plus two added entries. The tree is built through
    ''' ParentId, with -1 as the root.
    ''' </summary>
    Dim lstCategory As List(Of Inventory.Category)

    Public Event ProductSelected(ProductId As Integer, VariationId As Integer)
    ''' <summary>
    ''' Parent whose children the category grid shows now; -1 means the root level.
    ''' </summary>
    Dim SelectedParentId As Integer = -1
    ''' <summary>
    ''' Category whose products are shown; -1 means all items, which FillProducts maps to the -2
    ''' entry's product cache.
    ''' </summary>
    Dim SelectedCategoryId As Integer = -1
    ''' <summary>
    ''' Blocks category tile clicks while the category grid's data source is being replaced.
    ''' </summary>
    Dim IsLoading As Boolean = True
    Public posSession As POS.Session

    Public Sub GetAllCategories()
        Try
            SetColor(lblCategoryName, Common.ThemeColorType.Products)

            Using wcfProxy As New WCFReference.WCFServiceProvider
                lstCategory = wcfProxy.channel.CategoryList(CurrentUser.CurrentCompany.CompanyId, False)
            End Using
            ' Both added entries have ParentId -1, so they would count as root children;
            ' ShowSubCategories filters them out at the root.
            lstCategory.Add(New Inventory.Category() With {.CategoryId = -3, .CategoryName = "", .ParentId = -1})
            lstCategory.Add(New Inventory.Category() With {.CategoryId = -2, .CategoryName = "", .ParentId = -1})

            ' Sorting by id puts -3 and -2 ahead of the real categories, so the back tile comes
            ' first.
            lstCategory = lstCategory.OrderBy(Function(x) x.CategoryId).ToList()
            For Each cat In lstCategory
                Select Case cat.CategoryId
                    Case -3
                        cat.Photo = DrawingHelper.Image2Byte(imgProductPhoto.Images(3))
                    Case -2
                        cat.Photo = DrawingHelper.Image2Byte(imgProductPhoto.Images(2))
                    Case Else
                        ' Real categories without a photo get a fallback image so that every tile
                        ' has a picture.
                        If IsNothing(cat.Photo) OrElse cat.Photo.Length = 0 Then
                            cat.Photo = DrawingHelper.Image2Byte(imgProductPhoto.Images(1))
                        End If

                End Select

            Next

            ShowSubCategories(-1)
            FillProducts(False)
            ShowCategoryName()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the category grid only when CategoryId has children. Choosing a leaf leaves the
    ''' current level on screen and changes only the products.
    ''' </summary>
    Private Sub ShowSubCategories(CategoryId As Integer)
        Dim selectedCategory As Integer = CategoryId
        If lstCategory.Exists(Function(x) x.ParentId = selectedCategory) Then
            IsLoading = True
            SelectedParentId = selectedCategory
            Dim categories As List(Of Inventory.Category)
            If selectedCategory = -1 Then
                categories = lstCategory.FindAll(Function(x) x.ParentId = selectedCategory AndAlso x.CategoryId <> -3 AndAlso x.CategoryId <> -2)
            Else
                ' Below the root the -3 back tile is added; its ParentId is -1, so it is matched
                ' by id instead.
                categories = lstCategory.FindAll(Function(x) x.ParentId = selectedCategory OrElse x.CategoryId = -3)
            End If
            grdCategory.DataSource = categories
            grdCategory.RefreshDataSource()
            IsLoading = False
        End If
    End Sub


    Private Sub grdvCategory_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdvCategory.ItemClick
        If IsLoading Then Exit Sub
        SelectedCategoryId = CInt(grdvCategory.GetRowCellValue(e.Item.RowHandle, "CategoryId"))
        If SelectedCategoryId = -3 Then 'go back
            ' Moves up one level. For example, when viewing the children of 7 whose ParentId is
            ' -1, the root and all items are shown.
            SelectedParentId = lstCategory.FirstOrDefault(Function(x) x.CategoryId = SelectedParentId).ParentId
            SelectedCategoryId = SelectedParentId
            ShowSubCategories(SelectedParentId)
        ElseIf SelectedCategoryId = -2 Then 'latest is selected
            SelectedCategoryId = SelectedParentId
        Else
            ShowSubCategories(SelectedCategoryId)
        End If
        FillProducts(False)
        ShowCategoryName()

    End Sub


    Private Sub ShowCategoryName()
        ' Counts the rows bound after filtering, so out-of-stock items hidden by the checkbox are
        ' not counted. Example label: "Drinks [12]".
        Dim cnt As Integer = grdvProductsTile.DataRowCount
        If SelectedCategoryId = -1 Then
            lblCategoryName.Text = "All Items"
        Else
            lblCategoryName.Text = lstCategory.FirstOrDefault(Function(x) x.CategoryId = SelectedCategoryId).CategoryName
        End If
        With lblCategoryName
            .Text &= String.Format(" [{0}]", cnt)

        End With
    End Sub
    Public Sub FillProducts(ByForce As Boolean)
        Try

            Dim CategoryId As Integer = SelectedCategoryId
            If SelectedCategoryId = -1 Then CategoryId = -2

            ' Nothing loads until a session is assigned, because the warehouse comes from it.
            If IsNothing(posSession) Then Exit Sub

            Dim cat As Inventory.Category = lstCategory.Find(Function(x) x.CategoryId = CategoryId)
            Dim lst As List(Of Inventory.Product)
            ' The service is queried only when forced or when this category's cache is empty;
            ' otherwise the cached list is shown again.
            If ByForce OrElse cat.Products.Count = 0 Then
                Using wcfProxy As New WCFReference.WCFServiceProvider
                    lst = wcfProxy.channel.ProductListQBrowse(Inventory.ProductListTargetEnum.None, posSession.WarehouseId, SelectedCategoryId, -1)
                End Using

                For Each prod In lst
                    If IsNothing(prod.Photo) OrElse prod.Photo.Length = 0 Then
                        prod.Photo = DrawingHelper.Image2Byte(imgProductPhoto.Images(0))
                    End If

                Next
                cat.Products.Clear()
                cat.Products = lst

            End If


            ' Clearing first makes the grid rebind even when the same list instance is assigned
            ' again.
            grdProducts.DataSource = Nothing
            If chkShowOutOfStock.Checked Then
                grdProducts.DataSource = cat.Products
            Else
                ' Unless the checkbox is checked, only products with QtyAvailable above zero are
                ' listed.
                grdProducts.DataSource =
                       (From p In cat.Products
                        Where p.QtyAvailable > 0).ToList()
            End If


        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub ProductSelect()
        If grdvProductsTile.GetFocusedRow Is Nothing Then Exit Sub
        Dim Product As Inventory.Product = CType(grdvProductsTile.GetFocusedRow, Inventory.Product)
        RaiseEvent ProductSelected(Product.ProductId, Product.VariationId)

    End Sub

    Private Sub grdvProductsTile_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdvProductsTile.ItemClick
        ProductSelect()
    End Sub

    ''' <summary>
    ''' Enter adds the focused list row; F5 bypasses the cache and fetches again.
    ''' </summary>
    Private Sub grdProducts_KeyDown(sender As Object, e As KeyEventArgs) Handles grdProducts.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                AddProductFromGrid()
            Case Keys.F5
                FillProducts(True)
        End Select
    End Sub

    ''' <summary>
    ''' Raises the same event as the tile view, so both views report selections the same way.
    ''' </summary>
    Private Sub AddProductFromGrid()
        If grdvProductsList.GetFocusedRow Is Nothing Then Exit Sub
        Dim Product As Inventory.Product = CType(grdvProductsList.GetFocusedRow, Inventory.Product)
        RaiseEvent ProductSelected(Product.ProductId, Product.VariationId)

    End Sub


    Private Sub chkShowOutOfStock_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowOutOfStock.CheckedChanged


    End Sub

    Private Sub grdvProductsTile_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdvProductsTile.ItemCustomize
        ' Tiles get a transparent background so the control's own background shows through.
        e.Item.AppearanceItem.Normal.BackColor = Color.Transparent
    End Sub

End Class
