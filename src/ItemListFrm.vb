''' <summary>
''' A dialog for picking one stock item. On load it fills the status lookup and binds the grid with
''' items from the service, and Refresh rebinds it. Double-click, Enter or Select stores the focused
''' row in SelectedItem and closes with OK, while Cancel closes with Cancel. Set WarehouseId before
''' showing the dialog to limit the list to one warehouse.
''' </summary>
Public Class ItemListFrm
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        ControlsExtensions.SetRTL(Me)
    End Sub
    Private Sub LocalizeMe()
        colLocationName.SetRes("Location")
        colProductName.SetRes("Product")
        colProductNo.SetRes("ProductNo")
        colSerialNo.SetRes("SerialNo")
        colSKU.SetRes("SKU")
        colStatusId.SetRes("Status")
        colUPC.SetRes("UPC")
        btnSelect.SetRes("Select")
        btnCancel.SetRes("Cancel")
        btnRefresh.SetRes("Refresh")
    End Sub
    Property SelectedItem As Model.Inventory.Item
    ''' <summary>
    ''' Zero or any negative value, including the default -1, shows items from every warehouse.
    ''' </summary>
    Property WarehouseId As Integer = -1
    Private Sub ItemListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlStatus.FillLookup(Model.Common.LookupTypeEnum.ItemActionType)
        BindData()
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub
    Private Sub BindData()
        Try
            Dim items As New List(Of Model.Inventory.Item)
            Using wcf As New WCFReference.WCFServiceProvider
                ' The full list comes from the service and is filtered by warehouse locally on the
                ' next line.
                items = wcf.channel.StockItemsList(-1)
            End Using
            ' For example, WarehouseId 3 keeps only items whose WarehouseId is 3, while
            ' WarehouseId 0 keeps every item.
            grdData.DataSource = items.Where(Function(x) WarehouseId <= 0 OrElse x.WarehouseId = WarehouseId).ToList
            grdvData.ExpandAllGroups()

        Catch ex As Exception
            ' If the call fails, the grid keeps whatever data source it had before.
            SMessage.Show(ex)
        End Try
    End Sub
    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        SelectItem()
    End Sub
    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectItem()

        End If
    End Sub
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectItem()
    End Sub
    Private Sub SelectItem()
        ' If no row has focus, the dialog stays open and SelectedItem is left unchanged.
        If Not grdvData.GetFocusedRow Is Nothing Then
            SelectedItem = grdvData.GetFocusedRow
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
