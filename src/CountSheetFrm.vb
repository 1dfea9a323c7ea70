' Edits one inventory count sheet: a header (name, counter, date, warehouse, note) plus a grid of
' product lines whose counts go up as barcodes are scanned. On load, InitializeControls runs and
' then BindDataRow, which either fetches the sheet for _RecordId from the WCF service or starts a
' new one. The field obj is the in-memory sheet that the grid, the scanner handler, product
' loading and Save all read and change. Save copies the header back into obj, sends it to the
' service and stores the returned id in _RecordId. The details bar drives navigation and saving
' through its events.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model.Common

Public Class CountSheetFrm
    ''' <summary>
    ''' -1 means no stored sheet; BindDataRow, Reset and the label print all test for this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Shared current sheet; its CountSheetItems list is bound as the grid's data source, so grid
    ''' edits and scans change it directly.
    ''' </summary>
    Dim obj As Model.Inventory.CountSheet
    Public _ParentId As Integer
    Public lControl As ListCtl
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions are localized before right-to-left layout is applied to the form and to each
        ' tab page.
        Me.LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(tabLines)
        SetRTL(tabNote)
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabLines.SetRes("Lines", "")
        tabNote.SetRes("Note", "")
        lblSheetName.SetRes("SheetName", ":")
        lblPreparedBy.SetRes("PreparedBy", ":")
        lblPreparedOn.SetRes("PreparedOn", ":")
        lblWarehouse.SetRes("Warehouse", ":")
        lblItemProductNo.SetRes("ItemProductNo", ":")

        colProductNo.SetRes("ProductNo", "")
        colCount.SetRes("Count", "")
        colNote.SetRes("Note", "")
        colProductName.SetRes("ProductName", "")
        colQuantity.SetRes("Qty", "")
        colShortDescription.SetRes("ShortDescription", "")
        colUPC.SetRes("UPC", "")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The bar gets the list control before LoadControl, so it can move among that list's
            ' records starting from _RecordId.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            dtpCountDate.FormatAsDate()
            ' Default date for a new sheet; BindDataRow overwrites it for a stored one.
            dtpCountDate.DateTime = Today
            ' IsValidForm treats an edit value of -1 from this lookup as no warehouse chosen.
            ddlWarehouse.FillLookup(Model.Common.LookupTypeEnum.Warehouses, False, "", True, True, -1, -1, "")
            txtName.SetReqField()
            colQuantity.SetColor(Model.Common.ThemeColorType.NumericColor)
            colProductName.SetColor(Model.Common.ThemeColorType.NumericColor)

            colUPC.SetColor(Model.Common.ThemeColorType.GridColor)
            colCount.SetColor(Model.Common.ThemeColorType.GridColor)

            colProductNo.SetColor(Model.Common.ThemeColorType.NumericColor)
            colQuantity.FormatAsInteger(False)
            colShortDescription.SetColor(Model.Common.ThemeColorType.Description)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            ' If the service returns Nothing, obj keeps its previous value and the grid is rebound
            ' to that.
            If _RecordId <> -1 Then
                Using ctx As New LORSAZO.WCFReference.WCFServiceProvider()
                    obj = ctx.channel.CountSheetRow(_RecordId)
                End Using
                If obj IsNot Nothing Then
                    txtName.Text = obj.CountSheetName
                    qbCountBy.EditValue = obj.CountBy
                    dtpCountDate.DateTime = obj.CountDate
                    ddlWarehouse.EditValue = obj.WarehouseId
                    txtNote.Text = obj.Note
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.CountSheetName
                    ' Disabling product loading for a stored sheet keeps btnGetProducts_Click from
                    ' clearing its existing lines.
                    btnGetProducts.Enabled = False
                End If
            Else
                ' A new sheet whose item list is bound below and can then be filled by
                ' btnGetProducts_Click.
                obj = New Model.Inventory.CountSheet
                Text = Res.GetRes("[New]", "")
            End If
            grdData.DataSource = obj.CountSheetItems
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False

            ' With _RecordId at -1 the sheet is sent as new; the id that CountSheetSave returns
            ' becomes _RecordId, so a second save targets the same record.
            obj.CountSheetId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.CountSheetName = txtName.Text
            obj.CountBy = qbCountBy.EditValue
            obj.CountDate = dtpCountDate.DateTime
            obj.WarehouseId = ddlWarehouse.EditValue
            obj.Note = txtNote.Text
            ' The grid's current source is written back, so it is the list that gets sent even if
            ' the grid was rebound after load.
            obj.CountSheetItems = grdData.DataSource
            Using ctx As New LORSAZO.WCFReference.WCFServiceProvider()
                _RecordId = ctx.channel.CountSheetSave(obj, CurrentUser.UserId)
            End Using
            ' Rebinding and refreshing makes the grid show obj's list after the round trip.
            grdData.DataSource = obj.CountSheetItems
            grdData.RefreshDataSource()
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        ' Errors from an earlier attempt are cleared first, so HasErrors reflects only this check.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))
        ' Both checks run, so an empty name and an unchosen warehouse are flagged together.
        If CInt(ddlWarehouse.EditValue) = -1 Then err.SetError(ddlWarehouse, Res.GetRes("RequiredField", ""))
        Return (Not err.HasErrors)
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()

    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is reset only when the save succeeded and the user asked for save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    Private Sub Reset()
        ' With _RecordId back at -1, the next Save sends obj as a new sheet.
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnGetProducts_Click(sender As Object, e As EventArgs) Handles btnGetProducts.Click
        Try
            Dim lst As List(Of Model.Inventory.Product)
            Using ctx As New LORSAZO.WCFReference.WCFServiceProvider()
                ' Fetches stock for the selected warehouse; the True and -2 arguments are passed
                ' to StockItemsReport as they stand.
                lst = ctx.channel.StockItemsReport(ddlWarehouse.EditValue, True, -2)
            End Using
            ' Existing lines are dropped and the grid refreshed before the rebuild, so the sheet
            ' ends with one line per returned product.
            obj.CountSheetItems.Clear()
            grdData.RefreshDataSource()
            For Each prd In lst
                obj.CountSheetItems.Add(New Model.Inventory.CountSheetItem With {
                                        .ProductId = prd.ProductId,
                                        .ProductName = prd.ProductName,
                                        .ProductNo = prd.ProductNo,
                                        .Quantity = prd.Quantity,
                                        .UPC = prd.UPC,
                                            .ShortDescription = prd.ShortDescription,
                                        .CountSheetId = _RecordId,
                                        .HasChanged = True})
            Next
            grdData.RefreshDataSource()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        ' Enter matches the typed code against both UPC and ProductNo of every sheet line.
        If e.KeyCode = Keys.Enter Then
            Dim barcode = txtBarcode.Text
            If barcode = "" Then
                ' An empty entry clears any find filter left by an earlier scan that matched
                ' several lines.
                grdvData.FindFilterText = ""
                Return
            End If
            Dim matchCount = obj.CountSheetItems.Where(Function(x As Model.Inventory.CountSheetItem) x.UPC = barcode OrElse x.ProductNo = barcode).Count
            ' Example: a code equal to one line's UPC gives a count of 1, so that line's Count
            ' rises by 1 and the box is cleared for the next scan; a code matching two lines
            ' becomes the grid's find filter so the user picks the line, and the box keeps its
            ' text.
            Select Case matchCount
                Case = 0
                    XtraMessageBox.Show("Item not found", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case = 1
                    ' There is exactly one match here, so the first element is that line.
                    Dim itm = obj.CountSheetItems.Where(Function(x As Model.Inventory.CountSheetItem) x.UPC = barcode OrElse x.ProductNo = barcode).ElementAtOrDefault(0)
                    itm.Count += 1
                    itm.HasChanged = True
                    grdData.RefreshDataSource()
                    txtBarcode.Text = ""
                Case Else
                    grdvData.FindFilterText = barcode
                    XtraMessageBox.Show("Multiple items found", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select

        End If
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        BarcodeLabelesPrint(FReport.ReportDestination.PrintPreview)
    End Sub
    Private Sub BarcodeLabelesPrint(ByVal dest As FReport.ReportDestination)
        Try
            ' Printing needs a stored sheet because the report is given its CountSheetId; for a
            ' new sheet nothing happens.
            If obj IsNot Nothing AndAlso _RecordId <> -1 Then
                Dim FRep As New FastReport.Report()
                Dim prms As New List(Of Model.Common.ReportParameter)
                ' Only CountSheetId carries a real value; the other filter parameters get an empty
                ' string or -1.
                prms.Add(New ReportParameter() With {.ParameterName = "ProductIds", .ParameterValue = ""})
                prms.Add(New ReportParameter() With {.ParameterName = "InvoiceId", .ParameterValue = "-1"})
                prms.Add(New ReportParameter() With {.ParameterName = "TransId", .ParameterValue = "-1"})
                prms.Add(New ReportParameter() With {.ParameterName = "CountSheetId", .ParameterValue = _RecordId.ToString})
                FReport.Show(Me.Text, "inProductBarcodeRpt", prms, dest, "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
