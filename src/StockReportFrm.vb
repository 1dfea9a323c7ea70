' Loads the current company's stock items from the WCF service into a grid with all groups
' expanded, and opens a product form on its movement history tab when a data row is
' double-clicked. BindData runs on load and on every refresh.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class StockReportFrm
    ''' <summary>
    ''' Set this before the form loads. When it is true, BindData keeps only items whose StatusId is
    ''' 1 and hides the status column.
    ''' </summary>
    Public IsCountSheet As Boolean = False
    Private Sub StockReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView(-1)
        ddlStatus.FillLookup(Model.Common.LookupTypeEnum.InventoryItemStatus, False, True, "", True, -1, -1, "")
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim lst As List(Of Model.Inventory.Item)
            Using Provider As New WCFReference.WCFServiceProvider
                lst = Provider.channel.StockReport(CurrentUser.CurrentCompany.CompanyId)
            End Using

            If IsCountSheet Then
                ' The filter runs on the client after the full list has been fetched.
                lst = lst.Where(Function(x) x.StatusId = 1).ToList()
                colStatusId.Visible = False
            End If

            grdData.DataSource = lst
            grdvData.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        ' Group rows have no item behind them, so only data rows open a product.
        If grdvData.GetFocusedRow IsNot Nothing AndAlso Not grdvData.IsGroupRow(grdvData.FocusedRowHandle) Then
            Dim product As Model.Inventory.Item = grdvData.GetFocusedRow
            Dim frm As New ProductFrm With {._RecordId = product.ProductId}
            frm.Show()
            frm.tabProduct.SelectedTabPage = frm.tabMovementHistory
        End If
    End Sub
End Class
