' Shows the company's available stock value as of a chosen date, in two grids: one detailed by
' warehouse and one overall. BindData fetches both lists from the WCF service, using the same
' company and date but a different flag, and it runs at load and on Refresh. Export writes
' whichever tab is selected to Excel. Double-clicking a data row in either grid opens that
' product's form on its movement history tab.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory
Imports LORSAZO.WCFReference
Imports DevExpress.XtraGrid.Views.Grid
Public Class AvailableStockValueFrm
    Sub New()
        Me.InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub
    Private Sub LocalizeMe()
        ' The cost captions take the resource text and add the current company's LC currency code
        ' in parentheses, so the currency of the value columns is visible.
        colCOST.SetRes($"{Res.GetRes("TotalCost")} ({CurrentUser.CurrentCompany.LCCurrencyCode})")
        colUnitCost.SetRes($"{Res.GetRes("UnitCost")} ({CurrentUser.CurrentCompany.LCCurrencyCode})")
        colUnitCostFromTrans.SetRes("UnitCost")
        lblAsOf.SetRes("AsOf", ":")
        btnRefresh.SetRes("Refresh")
        tabOverall.SetRes("Overall")
        tabByWarehouse.SetRes("DetailedByWarehouse")
        colUPC.SetRes("UPC")
        colUPC2.SetRes("UPC")
        colSKU.SetRes("SKU")
        colSKU2.SetRes("SKU")
        colShortDescription.SetRes("ShortDescription")
        colShortDescription2.SetRes("ShortDescription")
        colLongDescription.SetRes("LongDescription")
        colLongDescription2.SetRes("LongDescription")
        colCNT.SetRes("Count")
        colCNTFromCOG.SetRes("CurrentCount")
        colCNTFromTrans.SetRes("Count")
        colCOSTFromTrans.SetRes("TotalCost")
        colCOSTFromCOG.SetRes("CurrentTotalCost")
        btnExport.SetRes("ExportToExcel")
    End Sub

    Private Sub AvailableStockValueFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdvByWarehouse.InitiateGridView
        grdvOverall.InitiateGridView
        colUnitCostFromTrans.FormatAsDecimal(False)
        colCNTFromTrans.FormatAsInteger(False)
        colCOSTFromTrans.FormatAsDecimal(False)
        colCNTFromCOG.FormatAsInteger(False)
        colCOSTFromCOG.FormatAsDecimal(False)

        colUnitCost.FormatAsDecimal(False)
        colCNT.FormatAsInteger(False)
        colCOST.FormatAsDecimal(False)

        ' The date must be set before BindData runs, because BindData passes dtpAsOf.EditValue
        ' straight to the service.
        dtpAsOf.EditValue = Today
        dtpAsOf.FormatAsDate()

        ' Count and cost columns share a colour per source: the transaction columns are teal and
        ' the COG columns are brown.
        colCNTFromTrans.SetColor(ThemeColorType.Teal)
        colCOSTFromTrans.SetColor(ThemeColorType.Teal)
        colCNTFromCOG.SetColor(ThemeColorType.Brown)
        colCOSTFromCOG.SetColor(ThemeColorType.Brown)

        colCNT.SetColor(ThemeColorType.Teal)
        colCOST.SetColor(ThemeColorType.Brown)

        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData
    End Sub
    Private Sub BindData()
        Try
            Dim ListByWarehouse As List(Of Item), ListOverall As List(Of Item)
            Using wcf As New WCFServiceProvider
                ' The final argument picks the shape of the result: True returns rows per
                ' warehouse and False returns overall rows. Both calls share one service
                ' connection.
                ListByWarehouse = wcf.channel.AvailableStockValue(CurrentUser.CurrentCompany.CompanyId, dtpAsOf.EditValue, True)
                ListOverall = wcf.channel.AvailableStockValue(CurrentUser.CurrentCompany.CompanyId, dtpAsOf.EditValue, False)
            End Using
            ' The grids are bound only after both calls succeed. If either call throws, both grids
            ' keep their previous data and the exception is shown.
            grdByWarehouse.DataSource = ListByWarehouse
            grdOverall.DataSource = ListOverall
            grdvByWarehouse.ExpandAllGroups
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The selected page is matched by its Name. If neither name matches, nothing is exported.
        Select Case tab.SelectedTabPage.Name
            Case tabByWarehouse.Name
                grdvByWarehouse.ExportToExcel("Available Stock Value (By Warehouse)")
            Case tabOverall.Name
                grdvOverall.ExportToExcel("Available Stock Value")
        End Select
    End Sub

    Private Sub grdByWarehouse_DoubleClick(sender As Object, e As EventArgs) Handles grdByWarehouse.DoubleClick
        ' Group rows are skipped because they do not map to an Item. Only a focused data row opens
        ' a product.
        If grdvByWarehouse.GetFocusedRow IsNot Nothing AndAlso grdvByWarehouse.IsGroupRow(grdvByWarehouse.FocusedRowHandle) = False Then
            Dim item As Item = CType(grdvByWarehouse.GetFocusedRow, Item)
            OpenProduct(item.ProductId)
        End If
    End Sub

    Private Sub grdvOverall_DoubleClick(sender As Object, e As EventArgs) Handles grdvOverall.DoubleClick
        If grdvOverall.GetFocusedRow IsNot Nothing AndAlso grdvOverall.IsGroupRow(grdvOverall.FocusedRowHandle) = False Then
            Dim item As Item = CType(grdvOverall.GetFocusedRow, Item)
            OpenProduct(item.ProductId)
        End If
    End Sub
    Private Sub OpenProduct(ProductId As Integer)
        ' _RecordId is set before Show so the form knows which product to load. The tab switch
        ' happens after Show.
        Dim frm As New ProductFrm With {._RecordId = ProductId}
        frm.Show
        frm.tabProduct.SelectedTabPage = frm.tabMovementHistory
    End Sub
End Class
