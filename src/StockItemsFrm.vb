' Lets a user review the stock items of one transaction, loaded from the WCF service by TransId,
' and assign warehouses (FormMode 1) or serial numbers and expiry dates (FormMode 2) before saving
' them back. The list lstItems is both the grid's data source and the shared state. Bulk buttons,
' code entry, Excel import and in-cell edits all change its items and set HasChanged. SaveData
' sends only the changed items, then BindData reloads the list from the server. TransId and
' FormMode are public fields read in the Load handler, so a caller sets them before the form is
' shown.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory
Imports DevExpress.XtraEditors
Imports LORSAZO.WCFReference
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms

Public Class StockItemsFrm
    ''' <summary>
    ''' Passed unchanged to StockItemsList, so the default -1 is what the service receives if the
    ''' caller never sets it.
    ''' </summary>
    Public TransId As Integer = -1
    ''' <summary>
    ''' Replaced by a fresh list on every BindData call, so local edits that were not saved are gone
    ''' after any reload.
    ''' </summary>
    Dim lstItems As New List(Of Item)
    ''' <summary>
    ''' 1 shows warehouse assignment and 2 shows serial and expiry editing; any other value leaves
    ''' the designer's visibility settings in place.
    ''' </summary>
    Public FormMode As Integer = 1

    ''' <summary>
    ''' InitializeComponent has to run first, because LocalizeMe and the SetRTL calls work on the
    ''' controls it creates.
    ''' </summary>
    Sub New()

        InitializeComponent()
        LocalizeMe()

        Me.SetRTL()
        grpExpiryDate.SetRTL()
        grpSerialNo.SetRTL()
        grpWarehouse.SetRTL()
        SplitContainerControl1.SetRTL()
        pnlSave.SetRTL()

    End Sub

    Private Sub LocalizeMe()
        grpExpiryDate.SetRes("ExpiryDate", "")
        grpSerialNo.SetRes("SerialNo", "")
        grpWarehouse.SetRes("Warehouse", "")

        colProductName.SetRes("Product", "")
        colProductNo.SetRes("ProductNo", "")
        colSerialNo.SetRes("SerialNo", "")
        colSKU.SetRes("SKU", "")
        colUPC.SetRes("UPC", "")
        colTransDate.SetRes("TransDate", "")
        colTransNo.SetRes("TransNo", "")
        colTransTypeName.SetRes("TransType", "")
        colWarehouseId.SetRes("Location", "")
        colExpiryDate.SetRes("ExpiryDate", "")

        btnSave.SetRes("Save", "")
        lblItemsCount.SetRes("Count", ":")
        lblItemsSelected.SetRes("Selected", ":")

        btnExcelFile.SetRes("Browse", "")
        btnReset.SetRes("Reset", "")
        btnSave.SetRes("Save", "")
        btnSetExpiryDate.SetRes("SetExpiryDate", "")
        btnSetWarehouse.SetRes("SetLocation", "")

    End Sub

    ''' <summary>
    ''' Formats and both warehouse lookups are set up before BindData, so the first rows appear
    ''' already formatted and warehouse ids can be looked up.
    ''' </summary>
    Private Sub ItemsFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        grdvData.InitiateGridView(-1)
        dtpExpiryDate.FormatAsDate()
        dtpExpiryDate.DateTime = Today.AddYears(1)
        colExpiryDate.FormatAsDate()
        colTransDate.FormatAsDate()

        colProductName.SetColor(ThemeColorType.ColumnHeader)
        colProductNo.SetColor(ThemeColorType.ColumnHeader)
        colUPC.SetColor(ThemeColorType.Highlighed)
        colSKU.SetColor(ThemeColorType.Highlighed)
        lblCount.SetColor(ThemeColorType.ColumnHeader)
        lblSelected.SetColor(ThemeColorType.SelectedText)
        txtItemCode.SetColor(ThemeColorType.Highlighed)

        colTransDate.SetColor(ThemeColorType.LightText)
        colTransNo.SetColor(ThemeColorType.LightText)
        colTransTypeName.SetColor(ThemeColorType.LightText)

        ' ddlWarehouse supplies the value for btnSetWarehouse and for code entry in txtItemCode;
        ' ddlItemWarehouse is filled from the same active-warehouse list.
        ddlWarehouse.FillLookup(LookupTypeEnum.StockWarehousesActive, False, "", True, True, -1, -1, "")
        ddlItemWarehouse.FillLookup(LookupTypeEnum.StockWarehousesActive, False, "", True, True, -1, -1, "")

        Select Case FormMode
            Case 1
                grpWarehouse.Visible = True
                colWarehouseId.Visible = True

                grpExpiryDate.Visible = False
                colExpiryDate.Visible = False

                ' In mode 1 serials stay visible for reference but are read-only and greyed.
                grpSerialNo.Visible = False
                colSerialNo.Visible = True
                colSerialNo.OptionsColumn.AllowEdit = False
                colSerialNo.SetColor(ThemeColorType.LightText)
            Case 2
                grpWarehouse.Visible = False
                colWarehouseId.Visible = False

                grpExpiryDate.Visible = True
                colExpiryDate.Visible = True

                grpSerialNo.Visible = True
                colSerialNo.Visible = True
                Me.Text = "Stock Serials / Expiry Date"
        End Select

        BindData()
    End Sub

    ''' <summary>
    ''' The service channel lives only for the call. On an exception, the message is shown and
    ''' lstItems and the grid keep their previous contents. lblCount shows the total number of
    ''' items, whatever is selected.
    ''' </summary>
    Private Sub BindData()

        Try
            Using ws As New WCFServiceProvider
                lstItems = ws.channel.StockItemsList(TransId)
            End Using

            grdData.DataSource = lstItems
            grdvData.ExpandAllGroups()
            lblCount.Text = lstItems.Count.ToString
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Only items flagged HasChanged go to StockItemsSave, together with the current user id. The
    ''' BindData call after it replaces lstItems, so the local change flags are discarded along with
    ''' the old list.
    ''' </summary>
    Private Sub SaveData()
        Try
            ' The server serial and expiry check runs only in FormMode 2. Mode 1 saves without it.
            If FormMode = 2 Then
                If Not IsValidSerialsAndExpiryDate() Then
                    Exit Sub
                End If
            End If

            Using ws As New WCFServiceProvider
                ws.channel.StockItemsSave(lstItems.Where(Function(x) x.HasChanged).ToList, CurrentUser.UserId)
            End Using
            BindData()

            ' BindData handles its own errors, so this message appears even when the reload after
            ' a successful save fails.
            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the Selected label in step with the grid's multi-row selection, which the bulk buttons
    ''' act on.
    ''' </summary>
    Private Sub grdvData_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdvData.SelectionChanged
        lblSelected.Text = grdvData.SelectedRowsCount.ToString
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdData.KeyDown

        ' F5 reloads from the server and Enter opens the focused item's details.
        If e.KeyCode = Keys.F5 Then
            'Refresh data

            If lstItems IsNot Nothing Then
                ' With unsaved changes, No cancels the refresh and keeps the edits. Yes saves, and
                ' SaveData reloads the data itself after a successful save, so no second reload follows.
                If lstItems.Exists(Function(x) x.HasChanged) Then
                    'AskToSave
                    If XtraMessageBox.Show("Changes not saved yet! Do you want to save?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'Save
                        SaveData()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
            End If
            ' Reached only when the list is Nothing or holds no changed items.
            BindData()
        ElseIf e.KeyCode = Keys.Enter Then
            ShowStockItemDetails()
        End If

    End Sub

    Private Sub grdvData_DoubleClick(sender As Object, e As System.EventArgs) Handles grdvData.DoubleClick
        ShowStockItemDetails()
    End Sub

    ''' <summary>
    ''' Group rows have no Item behind them and are skipped. The details form is modal, gets the
    ''' row's ItemId and ProductId, and is disposed when it closes.
    ''' </summary>
    Private Sub ShowStockItemDetails()
        If grdvData.GetFocusedRow Is Nothing Then Exit Sub
        If grdvData.GetFocusedRow Is Nothing Then Exit Sub
        If Not grdvData.IsGroupRow(grdvData.FocusedRowHandle) Then
            Dim curRow As Item = grdvData.GetRow(grdvData.FocusedRowHandle)

            Using frmStockItemDetails As New StockItemDetailsFrm With {.ItemId = curRow.ItemId, .ProductId = curRow.ProductId}
                frmStockItemDetails.ShowDialog()
            End Using
        End If
    End Sub
    Private Sub lnkDownload_Click(sender As Object, e As System.EventArgs) Handles lnkDownload.Click
        ' Opens the template download address with the system's default handler.
        System.Diagnostics.Process.Start("http://downloads.example/public/Serials_Template.xlsx")
    End Sub

    Private Sub btnExcelFile_Click(sender As Object, e As System.EventArgs) Handles btnExcelFile.Click
        ReadExcelData()
    End Sub

    ''' <summary>
    ''' Reads column 0 as the UPC, column 1 as the serial and column 2 as an optional expiry date. A
    ''' serial goes to the first item with that UPC and an empty serial. An expiry goes to the first
    ''' item with that UPC and no expiry, which can be a different item. Example: two items with UPC
    ''' A, neither with a serial or expiry. Row (A, S1, date) fills item 1, then row (A, S2, date)
    ''' fills item 2. Rows with no match change nothing.
    ''' </summary>
    Private Sub ReadExcelData()
        Try
            Dim dtbl As DataTable
            dtbl = ExcelHelper.ReadData("", "Sheet1")
            If dtbl IsNot Nothing Then
                Dim upc As String = ""
                Dim sn As String = ""
                For Each dRow As DataRow In dtbl.Rows
                    upc = dRow.Item(0).ToString
                    sn = dRow.Item(1).ToString
                    Dim curItem As Item = lstItems.Find(Function(x) x.UPC = upc And x.SerialNo = "")
                    If curItem IsNot Nothing Then
                        curItem.SerialNo = sn
                        curItem.HasChanged = True
                    End If

                    ' A third cell that is not a date leaves every expiry untouched.
                    If IsDate(dRow.Item(2)) Then
                        Dim expiryDate As Date = CDate(dRow.Item(2))
                        curItem = lstItems.Find(Function(x) x.UPC = upc And IsNothing(x.ExpiryDate))
                        If curItem IsNot Nothing Then
                            curItem.ExpiryDate = expiryDate
                            curItem.HasChanged = True
                        End If
                    End If

                    ' Refreshed once per Excel row so the grid shows the values as they are filled
                    ' in.
                    grdData.RefreshDataSource()
                Next
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Checks every item with a non-empty serial, not only changed ones. Each serial is validated
    ''' by the server per ProductId; a valid serial with an expiry earlier than today is still an
    ''' error. HasError is written on each checked item, while items with no serial keep their
    ''' previous flag. The loop keeps going after the first failure, so every row's flag is updated
    ''' before the message is shown.
    ''' </summary>
    Private Function IsValidSerialsAndExpiryDate() As Boolean
        Try
            Dim IsValid As Boolean = True
            Using ws As New WCFServiceProvider
                For Each curItem As Item In lstItems
                    If curItem.SerialNo <> "" Then
                        curItem.HasError = Not ws.channel.ItemIsValidSN(curItem.ProductId, curItem.SerialNo)

                        If Not curItem.HasError Then
                            'Check Expiry Date
                            If curItem.ExpiryDate < Today Then
                                curItem.HasError = True
                            End If
                        End If

                        ' Once any item fails, IsValid stays False for the rest of the loop.
                        If IsValid And curItem.HasError Then
                            IsValid = False
                        End If
                    End If
                Next
            End Using

            If IsValid Then
                Return True
            Else
                XtraMessageBox.Show(Res.GetRes("InvalidSerials", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Function
    ''' <summary>
    ''' Writing through the grid view rather than the list updates the bound Item and the displayed
    ''' cells together, and HasChanged is set by field name in the same way.
    ''' </summary>
    Private Sub btnSetExpiryDate_Click(sender As System.Object, e As System.EventArgs) Handles btnSetExpiryDate.Click
        Try
            Dim rowIndexes() As Integer = grdvData.GetSelectedRows

            For i = 0 To rowIndexes.Length - 1
                Dim rowIndex As Integer = rowIndexes(i)
                grdvData.SetRowCellValue(rowIndex, "ExpiryDate", dtpExpiryDate.DateTime)
                grdvData.SetRowCellValue(rowIndex, "HasChanged", True)
            Next
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Gives every selected row the warehouse currently chosen in ddlWarehouse and flags it for
    ''' saving.
    ''' </summary>
    Private Sub btnSetWarehouse_Click(sender As System.Object, e As System.EventArgs) Handles btnSetWarehouse.Click
        Try
            Dim rowIndexes() As Integer = grdvData.GetSelectedRows

            For i = 0 To rowIndexes.Length - 1
                Dim rowIndex As Integer = rowIndexes(i)
                grdvData.SetRowCellValue(rowIndex, "WarehouseId", ddlWarehouse.EditValue)
                grdvData.SetRowCellValue(rowIndex, "HasChanged", True)
            Next
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Code-entry workflow. Enter with an empty box clears the grid's find filter. Otherwise the
    ''' first unassigned item (WarehouseId -1) whose UPC or ProductNo equals the text gets
    ''' ddlWarehouse's value. Example: three items share UPC X and two are unassigned. Entering X
    ''' twice assigns both, and a third entry shows "Item not found".
    ''' </summary>
    Private Sub txtItemCode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtItemCode.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim ItemCode As String = txtItemCode.Text
                If ItemCode = "" Then
                    grdvData.FindFilterText = ""
                Else

                    Dim lstResultUnassigned = lstItems.Where(Function(x) x.WarehouseId = -1 AndAlso (x.UPC = ItemCode Or x.ProductNo = ItemCode))
                    Dim resultCount = lstResultUnassigned.Count
                    If resultCount = 0 Then
                        XtraMessageBox.Show("Item not found", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        txtItemCode.Focus()
                        txtItemCode.SelectAll()
                    Else
                        Dim curItem As Item = lstItems.Where(Function(x) x.WarehouseId = -1 AndAlso (x.UPC = ItemCode Or x.ProductNo = ItemCode)).ElementAtOrDefault(0)
                        curItem.WarehouseId = CInt(ddlWarehouse.EditValue)
                        curItem.HasChanged = True
                        grdData.RefreshDataSource()
                        ' Clearing and refocusing the box readies it for the next code.
                        txtItemCode.Text = ""
                        txtItemCode.Focus()
                    End If

                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' -1 is the unassigned value that code entry searches for, so reset rows can be assigned again
    ''' by entering their code.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As System.EventArgs) Handles btnReset.Click
        Try
            Dim rowIndexes() As Integer = grdvData.GetSelectedRows

            For i = 0 To rowIndexes.Length - 1
                Dim rowIndex As Integer = rowIndexes(i)
                grdvData.SetRowCellValue(rowIndex, "WarehouseId", -1)
                grdvData.SetRowCellValue(rowIndex, "HasChanged", True)
            Next
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs while a cell is still being edited, so any row touched in the grid is included in the
    ''' next save, even if its value ends up unchanged.
    ''' </summary>
    Private Sub grdvData_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdvData.CellValueChanging
        Dim curItem As Item = grdvData.GetRow(e.RowHandle)
        curItem.HasChanged = True
    End Sub
End Class
