' Runs a pick-list dialog. It loads the products required by a sales order, invoice or
' transaction, plus the stock locations that hold them, and records one collected unit each time
' the user scans a product number and then a location number. BindData fetches both lists,
' attaches each product's locations to it, and copies any earlier picks from ObjPickList into
' lstPickList. Without earlier picks the form becomes a read-only view. Each accepted scan or
' Delete key press changes lstPickList, after which UpdateCollected recounts per-product totals.
' Save closes with OK only when the non-deleted picks exactly match the total required quantity.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory
Imports System.ServiceModel
Imports LORSAZO.WCFInterface.Inventory
Imports LORSAZO.WCFReference
Imports System.Windows.Forms

Public Class ItemPickListFrm
    Inherits XtraForm

    ''' <summary>
    ''' Picks supplied by the caller; whether it is Nothing decides between collecting mode and
    ''' view-only mode. Its items are copied into new objects, so the form never edits them.
    ''' </summary>
    Public ObjPickList As List(Of ItemPick)
    Dim lstProducts As List(Of Product)
    Dim lstWarehouse As List(Of ItemLocation)
    ''' <summary>
    ''' Working pick list and the form's result, which the caller reads after OK. Deleted picks stay
    ''' in it, flagged IsDeleted.
    ''' </summary>
    Public lstPickList As List(Of ItemPick)
    ''' <summary>
    ''' Together with InvoiceId and TransId, passed unchanged to both service calls and to the
    ''' report. Each stays -1 unless the caller sets it before the form loads.
    ''' </summary>
    Public SalesOrderId As Integer = -1
    Public InvoiceId As Integer = -1
    Public TransId As Integer = -1
    ''' <summary>
    ''' Product matched by the last product-number scan. The location-box handler does nothing while
    ''' this is Nothing.
    ''' </summary>
    Dim CollectedProduct As Product
    ''' <summary>
    ''' Pick-list row currently under focus, which the Delete key marks as deleted.
    ''' </summary>
    Dim FocusedRow As ItemPick

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        colCollected.SetRes("Collected", "")
        colCollectedProductNo.SetRes("ProductNo", "")
        colCollectedWarehouseId.SetRes("Location", "")
        colProductName.SetRes("Product", "")
        colProductNo.SetRes("ProductNo", "")
        colProductTypeName.SetRes("ProductType", "")
        colQtyAvailable.SetRes("Available", "")
        colQuantity.SetRes("Qty", "")
        colRemaining.SetRes("Remaining", "")
        colSKU.SetRes("SKU", "")
        colUPC.SetRes("UPC", "")
        colWarehouseNo.SetRes("WarehouseNo", "")
        colWarehouseQuantity.SetRes("Qty", "")
        grdvProducts.ViewCaption = Res.GetRes("RequiredStock", "")
        grdvWarehouse.ViewCaption = Res.GetRes("StockAvailableIn", "")
        grdvPickList.ViewCaption = Res.GetRes("CollectedStock", "")
        btnCancel.SetRes("Cancel", "")
        btnPrint.SetRes("PrintPreview", "")
        btnSave.SetRes("Save", "")
    End Sub

    ''' <summary>
    ''' Grid setup, colouring and the location lookups run before BindData, which then fills the
    ''' grids.
    ''' </summary>
    Private Sub ProductBreakdownFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            InitiateGridView(grdvProducts, -1)
            InitiateGridView(grdvWarehouse, -1)
            SetColor(txtProductNo, ThemeColorType.TextBox)
            SetColor(txtWarehouseNo, ThemeColorType.GrayLbl)
            SetColor(colProductName, ThemeColorType.TextBox)
            SetColor(colProductNo, ThemeColorType.TextBox)
            SetColor(colWarehouseId, ThemeColorType.GrayLbl)
            SetColor(colWarehouseNo, ThemeColorType.GrayLbl)
            colQuantity.FormatAsInteger(False)
            colQtyAvailable.FormatAsInteger(False)
            colWarehouseQuantity.FormatAsInteger(False)
            SetColor(colQuantity, ThemeColorType.GrayLbl)
            SetColor(colQtyAvailable, ThemeColorType.DarkGrayLbl)
            SetColor(colWarehouseQuantity, ThemeColorType.DarkGrayLbl)
            SetColor(colRemaining, ThemeColorType.GreenLbl)
            SetColor(colCollected, ThemeColorType.DarkGrayLbl)
            ddlWarehouse.FillLookup(LookupTypeEnum.StockWarehouse, False, "", True, True, -1, -1, "")
            ddlPickWarehouseId.FillLookup(LookupTypeEnum.StockWarehouse, False, "", True, True, -1, -1, "")
            BindData()
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub BindData()
        Try
            ' Both lists come through one service connection, which is disposed when the Using
            ' block ends.
            Using wcf As New WCFServiceProvider
                lstProducts = wcf.channel.ProductBreakdown(SalesOrderId, InvoiceId, TransId)
                lstWarehouse = wcf.channel.StockItemLocation(SalesOrderId, InvoiceId, TransId)
            End Using
            ' Gives each product only the location rows with its ProductId. For example, if
            ' product 7 has rows in A1 and B2, its StockLocation gets exactly those two, and scans
            ' and the location grid see nothing else.
            For Each bar In lstProducts
                bar.StockLocation.AddRange(lstWarehouse.Where(Function(x) x.ProductId = bar.ProductId))
            Next

            lstPickList = New List(Of ItemPick)
            'Fill the items that have been already collected
            If ObjPickList IsNot Nothing Then
                ' Only the listed fields are copied; any other ItemPick field keeps its default in
                ' the copy.
                For Each Item In ObjPickList
                    lstPickList.Add(New ItemPick With {.IsCollected = Item.IsCollected, .IsDeleted = Item.IsDeleted, .PickId = Item.PickId, .ProductId = Item.ProductId, .RefId = Item.RefId, .RefName = Item.RefName, .WarehouseId = Item.WarehouseId, .ProductNo = Item.ProductNo})
                Next
                grdPickList.DataSource = lstPickList
            Else
                ' Without earlier picks, lstPickList stays empty, so every collected count is 0
                ' and the scan boxes, collection columns, pick panel and Save are disabled or
                ' hidden.
                txtProductNo.Properties.ReadOnly = True
                txtWarehouseNo.Properties.ReadOnly = True
                colRemaining.Visible = False
                colCollected.Visible = False
                colQtyAvailable.Visible = False
                SplitContainerControl2.Visible = False
                SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
                btnSave.Visible = False
            End If

            grdProducts.DataSource = lstProducts
            ' Run after binding so the collected column reflects any copied picks.
            UpdateCollected()
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        DocumentPrint(FReport.ReportDestination.PrintPreview)
    End Sub

    Private Sub DocumentPrint(dest As FReport.ReportDestination)
        Try
            Dim rep = New FastReport.Report
            Dim ParameterList As New List(Of ReportParameter)
            ' All three ids go to the report as strings, including any left at -1.
            ParameterList.Add(New ReportParameter With {.ParameterName = "SalesOrderId", .ParameterValue = SalesOrderId.ToString})
            ParameterList.Add(New ReportParameter With {.ParameterName = "TransId", .ParameterValue = TransId.ToString})
            ParameterList.Add(New ReportParameter With {.ParameterName = "InvoiceId", .ParameterValue = InvoiceId.ToString})
            FReport.Show(Text, "inProductBreakdownRpt", ParameterList, dest, "")
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the focused product's locations. LocateProduct moves this focus too, so a product scan
    ''' also brings up where it is stocked.
    ''' </summary>
    Private Sub grdvData_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdvProducts.FocusedRowChanged
        If grdvProducts.GetFocusedRow IsNot Nothing Then
            Dim Product = CType(grdvProducts.GetFocusedRow, Product)
            grdWarehouse.DataSource = Product.StockLocation
            grdWarehouse.RefreshDataSource()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, looks up the typed product and, if it still needs units, moves to the location
    ''' box. Otherwise it clears CollectedProduct and selects the text so the user can scan again.
    ''' </summary>
    Private Sub txtProductNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProductNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                'Locate The Product
                LocateProduct()
                If CollectedProduct IsNot Nothing Then
                    If IsProductNeeded(CollectedProduct.ProductId, CollectedProduct.ProductNo) Then
                        If CollectedProduct IsNot Nothing Then
                            txtWarehouseNo.Focus()
                        Else
                            XtraMessageBox.Show($"Invalid Product# [{txtProductNo.Text}] !", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        CollectedProduct = Nothing
                        txtProductNo.SelectAll()
                    End If
                End If
            Catch ex As Exception
                ex.Show("")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' On Enter, matches the typed text exactly against WarehouseNo, searching only the scanned
    ''' product's locations.
    ''' </summary>
    Private Sub txtWarehouseNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWarehouseNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If CollectedProduct Is Nothing Then Exit Sub
                Dim location = CollectedProduct.StockLocation.FirstOrDefault(Function(x) x.WarehouseNo = txtWarehouseNo.Text)
                If location IsNot Nothing Then
                    If CanCollectItem(CollectedProduct.ProductId, CollectedProduct.ProductNo, location.WarehouseId, location.WarehouseNo) Then
                        ' Each accepted scan adds one pick, which stands for a single unit. The
                        ' limits are checked first by CanCollectItem and, earlier, by
                        ' IsProductNeeded.
                        lstPickList.Add(New ItemPick With {.WarehouseId = location.WarehouseId, .ProductId = CollectedProduct.ProductId, .ProductNo = CollectedProduct.ProductNo})
                        grdPickList.RefreshDataSource()
                        txtWarehouseNo.Text = ""
                        txtProductNo.Text = ""
                        txtProductNo.Focus()
                        UpdateCollected()
                    End If
                Else
                    XtraMessageBox.Show($"Invalid warehouse location [{txtWarehouseNo.Text}]", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtWarehouseNo.Focus()
                    txtWarehouseNo.SelectAll()
                End If
            Catch ex As Exception
                ex.Show("")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Counts non-deleted picks of the product against CollectedProduct.Quantity. For example, with
    ''' Quantity 3 and two picks it returns True; after the third pick it shows a warning and
    ''' returns False.
    ''' </summary>
    Private Function IsProductNeeded(ProductId As Integer, ProductNo As String) As Boolean
        Dim CollectedQty As Integer = lstPickList.Where(Function(x) x.ProductId = ProductId AndAlso Not x.IsDeleted).Count
        Dim RequiredQty As Integer = CollectedProduct.Quantity
        If CollectedQty >= RequiredQty Then
            XtraMessageBox.Show($"No more [{ProductNo}] are needed!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Per-location limit: non-deleted picks of this product at this location against the quantity
    ''' stored there. For example, if the location holds 2 units and 2 picks already name it, the
    ''' scan is refused.
    ''' </summary>
    Private Function CanCollectItem(ProductId As Integer, ProductNo As String, WarehouseId As Integer, WarehouseNo As String) As Boolean
        Dim CollectedQty As Integer = lstPickList.Where(Function(x) x.ProductId = ProductId AndAlso x.WarehouseId = WarehouseId AndAlso Not x.IsDeleted).Count
        Dim ProductQtyInWarehouse As Integer = lstWarehouse.FirstOrDefault(Function(x) x.ProductId = ProductId AndAlso x.WarehouseId = WarehouseId).Quantity
        If CollectedQty >= ProductQtyInWarehouse Then
            XtraMessageBox.Show($"No more [{ProductNo}] in [{WarehouseNo}] !", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Exact text match on ProductNo. On a miss it warns and leaves CollectedProduct as Nothing. If
    ''' lstProducts is Nothing, CollectedProduct keeps its previous value.
    ''' </summary>
    Private Sub LocateProduct()
        If lstProducts IsNot Nothing Then
            CollectedProduct = lstProducts.FirstOrDefault(Function(x) x.ProductNo = txtProductNo.Text)
            If CollectedProduct Is Nothing Then
                XtraMessageBox.Show($"Invalid Product #. [{txtProductNo.Text}]!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Focusing the product row raises FocusedRowChanged, which rebinds the location grid.
            grdvProducts.SetFocusedRowByColumnValue("ProductId", CollectedProduct.ProductId)
        End If
    End Sub

    ''' <summary>
    ''' Emptying the product box resets the scan state, so Enter in the location box does nothing
    ''' until a new product is found.
    ''' </summary>
    Private Sub txtProductNo_EditValueChanged(sender As Object, e As EventArgs) Handles txtProductNo.EditValueChanged
        If txtProductNo.Text = "" Then
            CollectedProduct = Nothing
            txtWarehouseNo.Text = ""
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' For example, required quantities 2 and 3 give 5. With 4 non-deleted picks the warning
        ' shows "[4] items collected out of 5!" and the form stays open.
        Dim TotalRequired As Integer = lstProducts.Sum(Function(x) x.Quantity)
        Dim TotalCollected As Integer = lstPickList.Where(Function(x) Not x.IsDeleted).Count
        If TotalCollected <> TotalRequired Then
            XtraMessageBox.Show($"[{TotalCollected}] items collected out of {TotalRequired}!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Recomputes each product's CollectedQuantity from the non-deleted picks. It runs after
    ''' loading, after each accepted scan and after each delete.
    ''' </summary>
    Private Sub UpdateCollected()
        For Each bar In lstProducts
            bar.CollectedQuantity = lstPickList.Where(Function(x) x.ProductId = bar.ProductId And Not x.IsDeleted).Count
        Next
        grdProducts.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Deleted picks are hidden rather than removed, so they remain in lstPickList but drop out of
    ''' every count.
    ''' </summary>
    Private Sub grdvPickList_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles grdvPickList.CustomRowFilter
        Dim View As GridView = CType(sender, GridView)
        Dim ThisItem As ItemPick = CType(View.DataController.GetListSourceRow(e.ListSourceRow), ItemPick)
        If ThisItem IsNot Nothing AndAlso ThisItem.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps FocusedRow pointing at the row being added.
    ''' </summary>
    Private Sub grdvPickList_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles grdvPickList.InitNewRow
        RefreshFocusedRow()
    End Sub

    ''' <summary>
    ''' Keeps FocusedRow in step with the grid focus for the Delete key.
    ''' </summary>
    Private Sub grdvPickList_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdvPickList.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = grdvPickList.GetRow(grdvPickList.FocusedRowHandle)
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    ''' <summary>
    ''' Delete only flags the pick. RefreshData re-runs the custom filter to hide the row, and
    ''' UpdateCollected lowers the count, which frees that unit to be scanned again.
    ''' </summary>
    Private Sub grdvPickList_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvPickList.KeyDown
        If e.KeyCode = Keys.Delete AndAlso FocusedRow IsNot Nothing Then
            FocusedRow.IsDeleted = True
            grdvPickList.RefreshData()
            UpdateCollected()
        End If
    End Sub
End Class
