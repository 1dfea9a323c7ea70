' Shows a stock report: a category tree on one side and the products of the focused category in a
' grid. On load the categories come from the WCF service, an extra "All Items" entry with id -1 is
' added, and the list is bound to the tree. Focusing a tree node loads that category's products.
' Each category caches its products in its own Products list, and F5 forces a reload of the "All
' Items" list.
Imports LORSAZO.Model.Inventory

Public Class DetailedStockReportFrm

    Dim lstCategory As List(Of Category)
    ''' <summary>
    ''' Set this before any products load; the reorder filter runs only when a list is fetched, so
    ''' lists already cached are not filtered again.
    ''' </summary>
    Public IsReorderReport As Boolean = False
    Public Sub New()

        InitializeComponent()

        LocalizeMe()

        Me.SplitContainer1.SetRTL()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        colProductName.SetRes("Product", "")
        colUnitPrice.SetRes("UnitPrice", "")
        colAvailable.SetRes("Available", "")

        colBarcode.SetRes("Barcode", "")
        colCategoryId.SetRes("Category", "")
        colCategoryName.SetRes("Category", "")
        colRecorderQuantity.SetRes("ReorderQuantity", "")
        colReorderPoint.SetRes("ReorderPoint", "")
        colWarehouseName.SetRes("Warehouse", "")
    End Sub

    Private Sub DetailedStockReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvProducts.InitiateGridView(-1)
        colAvailable.FormatAsInteger(False)
        FillCategories()
    End Sub

    Public Sub FillCategories()
        Try

            Using wcf As New WCFReference.WCFServiceProvider
                lstCategory = wcf.channel.CategoryList(CurrentUser.CurrentCompany.CompanyId, False)
            End Using

            ' The synthetic entry uses -1 for both CategoryId and ParentId; FillProducts and the
            ' F5 handler look it up by -1.
            lstCategory.Add(New Category With {.CategoryId = -1, .CategoryName = "All Items", .ParentId = -1})

            trvCategory.ParentFieldName = "ParentId"
            trvCategory.KeyFieldName = "CategoryId"
            trvCategory.ImageIndexFieldName = "ImageIndex"
            trvCategory.DataSource = lstCategory
            trvCategory.ExpandAll()
            trvCategory.SetFocusedNode(trvCategory.Nodes(0))
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Sub FillProducts(CategoryId As Integer, ByForce As Boolean)
        Try
            ' If no category has this id, cat is Nothing, and reading cat.Products throws; the
            ' Catch then shows the error.
            Dim cat = lstCategory.Find(Function(x) x.CategoryId = CategoryId)
            ' A cached list is reused unless forced, but an empty one is fetched again each time
            ' its category is focused.
            If ByForce OrElse cat.Products.Count = 0 Then
                Dim lst As List(Of Product)
                Dim WarehouseId As Integer = GetWarehouseId()
                Using wcf As New WCFReference.WCFServiceProvider
                    lst = wcf.channel.ProductListByCategory(WarehouseId, CategoryId)
                End Using

                If IsReorderReport Then
                    ' The comparison keeps equal values: an available quantity of 5 with a reorder
                    ' point of 5 stays, and 6 is dropped.
                    lst = lst.Where(Function(x) x.QtyAvailable <= x.ReorderPoint).ToList()
                End If

                cat.Products.Clear()
                cat.Products = lst
            End If
            ' Clearing the source first makes the grid bind again even when it gets the same list.
            grdProducts.DataSource = Nothing
            grdProducts.DataSource = cat.Products
            grdvProducts.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The report covers every warehouse (each row names its own), so no warehouse narrows it.
    ''' </summary>
    Private Function GetWarehouseId() As Integer
        Return -1
    End Function

    Private Sub trvCategory_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles trvCategory.FocusedNodeChanged
        FillProducts(CInt(e.Node.GetValue("CategoryId")), False)
    End Sub

    Private Sub grdProducts_KeyDown(sender As Object, e As KeyEventArgs) Handles grdProducts.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                ' Whatever node is focused, F5 reloads the "All Items" list and shows it in the
                ' grid.
                FillProducts(-1, True)

        End Select
    End Sub

End Class
