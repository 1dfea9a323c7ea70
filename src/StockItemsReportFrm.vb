''' <summary>
''' Shows a grid of stock items per warehouse that it fetches from the WCF service. The constructor
''' sets the captions and right-to-left layout, and Load sets up the grid and both warehouse lookups
''' before the first BindData. BindData is the one reload path: the grouped checkbox, the Refresh
''' button and F5 all re-run it, and it replaces lstProducts and rebinds the grid. Enter or a
''' double-click opens a detail dialog for the focused row when that row is not a group row.
''' </summary>
Public Class StockItemsReportFrm
    Private lstProducts As List(Of Model.Inventory.Product)

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        LocalizeMe()
        Me.SetRTL()
        grpWarehouse.SetRTL()
        SplitContainerControl1.SetRTL()

    End Sub

    Private Sub LocalizeMe()
        Me.grpWarehouse.SetRes("Filters", "")
        colProductName.SetRes("Product", "")
        colProductNo.SetRes("ProductNo", "")
        colSKU.SetRes("SKU", "")
        colUPC.SetRes("UPC", "")
        colWarehouseId.SetRes("Warehouse", "")
        Me.btnRefresh.SetRes("Refresh", "")
        Me.chkIncludeChildren.SetRes("IncludeSubLocations", "")
        Me.chkShowGrouped.SetRes("ShowGroupedProducts", "")
        colProductTypeName.SetRes("ProductType", "")
        ' This second call replaces the "Warehouse" caption set above, so the column shows the
        ' "Location" text.
        colWarehouseId.SetRes("Location", "")
        Me.colQuantity.SetRes("Quantity", "")

        Me.lblWarehouse.SetRes("Warehouse", ":")


    End Sub

    Private Sub ItemsFrm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.grdvData.InitiateGridView(-1)

        Me.colProductNo.SetColor(Model.Common.ThemeColorType.Text)
        Me.colProductName.SetColor(Model.Common.ThemeColorType.Text)
        Me.colWarehouseId.SetColor(Model.Common.ThemeColorType.Number)


        Me.ddlWarehouse.FillLookup(Model.Common.LookupTypeEnum.Warehouse, False, "", True, True, -1, -1, "")
        Me.ddlItemWarehouse.FillLookup(Model.Common.LookupTypeEnum.Warehouse, False, "", True, True, -1, -1, "")

        colQuantity.FormatAsInteger(False)

        BindData()
    End Sub

    Private Sub BindData()
        Try
            ' The checkbox maps to -1 when checked and -2 when unchecked, and that value is passed
            ' as the report's third argument.
            Dim showGrouped As Integer = -1

            If chkShowGrouped.Checked Then
                showGrouped = -1
            Else
                showGrouped = -2
            End If
            Using channel As New WCFReference.WCFServiceProvider()
                ' If the call throws, the message is shown below and the grid keeps its previous
                ' data source.
                lstProducts = channel.channel.StockItemsReport(CInt(ddlWarehouse.EditValue), chkIncludeChildren.Checked, showGrouped)
            End Using

            Me.grdData.DataSource = lstProducts
            ' Groups are expanded after each rebind so the rows stay visible instead of collapsing
            ' under their group headers.
            Me.grdvData.ExpandAllGroups()
        Catch exp As Exception
            SMessage.Show(exp, "")
        End Try
    End Sub

    Private Sub chkShowGrouped_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkShowGrouped.CheckedChanged
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub grdData_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.F5 Then
            BindData()
        ElseIf e.KeyCode = Keys.Enter Then
            ShowStockItemDetails()
        End If
    End Sub

    Private Sub grdvData_DoubleClick(sender As Object, e As System.EventArgs) Handles grdvData.DoubleClick
        ShowStockItemDetails()
    End Sub

    Private Sub ShowStockItemDetails()
        ' Group rows are skipped because the cast to Product below needs a data row.
        If Me.grdvData.GetFocusedRow IsNot Nothing AndAlso Me.grdvData.GetFocusedRow() IsNot Nothing AndAlso Not grdvData.IsGroupRow(grdvData.FocusedRowHandle) Then
            Dim item As Model.Inventory.Product = CType(grdvData.GetRow(grdvData.FocusedRowHandle), Model.Inventory.Product)
            ' Using disposes the modal dialog once it closes, and ItemId is fixed at -1 while the
            ' product comes from the focused row.
            Using frm As New StockItemDetailsFrm With {.ItemId = -1, .ProductId = item.ProductId}
                frm.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As System.EventArgs) Handles btnExport.Click
        Me.grdvData.ExportToExcel(Me.Text)
    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        Me.grdData.ShowPrintPreviewCustom(Me.Text, Me.Text, PrintOrientation.Portrait, Nothing)
    End Sub
End Class
