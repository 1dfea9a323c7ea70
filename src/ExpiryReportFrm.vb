' Shows inventory items expiring within a date range for the selected warehouse. Loading the form
' sets up the grid, fills the warehouse lookup and sets the range to today through three months
' ahead, then loads data. Refresh reloads with the current filter values, and Export writes the
' grid to Excel. BindData fetches the items from a WCF service call for the current user's
' company.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Miscellaneous

Public Class ExpiryReportFrm

#Region "Page Events"

    Private Sub ExpiryReportFrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        grdvData.InitiateGridView(-1)

        dtpFrom.DateTime = Today
        dtpTo.DateTime = Today.AddMonths(3)

        ddlWarehouse.FillLookup(LookupTypeEnum.Warehouse, True, "", True, True, -1, -1, "")
        colExpiryDate.FormatAsDate()

        colProductName.SetColor(ThemeColorType.Position1)
        colWarehouse.SetColor(ThemeColorType.Position1)
        colQuantity.SetColor(ThemeColorType.Position2)
        colStatusId.SetColor(ThemeColorType.Position7)

        ' This runs after the lookup is filled, because BindData reads the warehouse value from
        ' it.
        BindData()

    End Sub

#End Region

#Region "Control Events"

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

#End Region

#Region "Methods"

    Private Sub BindData()

        Try

            Dim Data As List(Of Model.Inventory.Item)

            Dim iSelectedWarehouseId As Integer = -1
            iSelectedWarehouseId = CInt(ddlWarehouse.EditValue)

            ' The Using block disposes the service provider right after the single report call.
            Using wcf As New WCFReference.WCFServiceProvider

                Data = wcf.channel.ItemExpiryReport(CurrentUser.CurrentCompany.CompanyId, iSelectedWarehouseId, dtpFrom.DateTime, dtpTo.DateTime)

            End Using

            grdData.DataSource = Data

            ' Groups are expanded after every bind so grouped rows show without manual expanding.
            grdvData.ExpandAllGroups()

        Catch ex As Exception
            ' Any failure, including conversion of the warehouse value or the service call, is
            ' shown here, and the grid keeps its previous data.
            ex.Show("")
        End Try

    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        grdvData.ExportToExcel("Stock Expiry Report")
    End Sub

#End Region

End Class
