' A point-of-sale control that builds a cart of invoice items from barcode scans, returned items
' or a reloaded pending invoice, shows the running totals, and passes the cart to save or payment.
' Load sets up the user, the company logo and this machine's session through a service call, binds
' an empty cart list to the grid and reads the options from Reg. Each cart change refreshes the
' grid and then calls CalculatTotals. Deleted lines stay in the list, flagged IsDeleted, and are
' hidden by a row filter and left out of the totals. posSession supplies the warehouse and session
' ids for product lookups, saves and payments, so those calls need a session first.
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraGrid.Views.Grid
Imports FastReport
Imports LORSAZO.Model

Public Class POSCtrl
    ''' <summary>
    ''' Called at the end of almost every handler so that the next scan lands in the barcode box.
    ''' </summary>
    Public Sub SetFocustToBarcode()
        txtBarcodeNo.Focus()
    End Sub

    Public POSUser As Common.User ' the user of this pos

    ''' <summary>
    ''' Raised when Load finds an existing session for this counter, and when the session dialog
    ''' closes with OK.
    ''' </summary>
    Public Event SessionStarted(s As Model.POS.Session)
    ''' <summary>
    ''' Raised only after a payment completes, not after btnSave stores the cart.
    ''' </summary>
    Public Event TransactionSaved()
    ''' <summary>
    ''' Raised from GetPOSOptions with the visibility flag and the tile sizes read from Reg.
    ''' </summary>
    Public Event ShowProductsList(Visible As Boolean, CatWidth As Integer, CatHeight As Integer, ProdWidth As Integer, ProdHeight As Integer)

    ''' <summary>
    ''' -1 means the cart is not a reloaded invoice. btnPending sets it, ClearPOS resets it, and
    ''' save and payment send it on.
    ''' </summary>
    Dim InvoiceId As Integer = -1
    Dim POSTickSound As Boolean = False
    Dim POSShowProducts As Boolean = True
    Dim POSPrintReceipt As Boolean = True
    ''' <summary>
    ''' Holds the comma-separated list from Reg until GetPOSOptions turns it into the raw character
    ''' string sent to the drawer.
    ''' </summary>
    Dim POSCashDrawerCode As String = ""

    Private Sub POSCtrl_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            ' Tag records whether return mode is allowed, so ClearPOS can enable the checkbox
            ' again only for permitted users.
            If Not UserPermissions.HasPermission(CurrentUser, "psSalesReturn_New") Then
                chkIsReturn.Enabled = False
                chkIsReturn.Tag = 0
            Else
                chkIsReturn.Tag = 1
            End If

            txtTotal.FormatAsDecimal(False, False, -1)
            txtDiscount.FormatAsDecimal(False, False, -1)
            txtGrandTotal.FormatAsDecimal(False, False, -1)

            ThemeColorsMdl.SetColor(txtTotal, Common.ThemeColorType.GreenControl)
            ThemeColorsMdl.SetColor(txtDiscount, Common.ThemeColorType.RedControl)
            ThemeColorsMdl.SetColor(txtTax, Common.ThemeColorType.RedControl)
            ThemeColorsMdl.SetColor(txtGrandTotal, Common.ThemeColorType.GreenControl)
            ThemeColorsMdl.SetColor(colTotalPrice, Common.ThemeColorType.GreenControl)

            ' Saves, payments, the discount dialog and the receipt header use this user, not
            ' CurrentUser.
            CurrentPOSUser = New Common.UserMini() With {.UserId = CurrentUser.UserId,
                                                         .Username = CurrentUser.Username,
                                                      .DisplayName = CurrentUser.DisplayName,
                                                      .IsActive = CurrentUser.IsActive}

            lblCurrentUser.Text = CurrentPOSUser.DisplayName

            SetCompanyInfo()

            ' With no counter for this machine posSession stays Nothing, and the session dialog
            ' opens just below.
            Dim Counter As Model.POS.POSCounter = GetPOSCounterRowByMachineGUID()

            If Not Counter Is Nothing Then
                Using Service As New WCFReference.WCFServiceProvider()
                    Me.posSession = Service.channel.POSSessionByUser(Counter.CounterId)
                End Using
            End If

            If Not HasPOSSession() Then
                OpenPOSSession()
            Else
                RaiseEvent SessionStarted(Me.posSession)
            End If

            ' the cart gird is a list. So A new grid initially.
            posCart = New List(Of Model.POS.InvoiceItem)
            grdCart.DataSource = posCart

            ' Runs last, so ShowProductsList is raised after the session is settled.
            GetPOSOptions()

        End If
    End Sub

    Private Sub btnCashDrawer_Click(sender As Object, e As EventArgs) Handles btnCashDrawer.Click
        OpenCashdrawerNew(POSCashDrawerCode)
        SetFocustToBarcode()
    End Sub

    Private Sub btnOptions_Click(sender As Object, e As EventArgs) Handles btnOptions.Click
        Dim frm As New POSOptionsFrm
        If frm.ShowDialog() = DialogResult.OK Then
            GetPOSOptions()
        End If
        SetFocustToBarcode()
    End Sub

    ''' <summary>
    ''' Each option falls back to its default when the key is missing. A non-numeric value jumps to
    ''' the outer Catch, and the options after it keep their earlier values.
    ''' </summary>
    Private Sub GetPOSOptions()

        Try

            POSShowProducts = True
            ' Only an explicit 0 hides the product list. Any other number keeps it shown.
            If CInt(Reg.Get("POSShowProducts", "1")) = 0 Then
                POSShowProducts = False
            End If

            Dim catW As Integer = CInt(Reg.Get("POSCatWidth", "100"))
            Dim catH As Integer = CInt(Reg.Get("POSCatHeight", "100"))
            Dim prodW As Integer = CInt(Reg.Get("POSProdWidth", "120"))
            Dim prodH As Integer = CInt(Reg.Get("POSProdHeight", "120"))

            RaiseEvent ShowProductsList(POSShowProducts, catW, catH, prodW, prodH)

            POSPrintReceipt = True
            If CInt(Reg.Get("POSPrintReceipt", "1")) = 0 Then
                POSPrintReceipt = False
            End If
            POSTickSound = CBool(Reg.Get("POSTickSound", "False"))
            POSCashDrawerCode = Reg.Get("POSCashDrawerCode", "27,112,48,55,121")

            If POSCashDrawerCode <> "" Then
                ' Each comma-separated decimal becomes one character through Chr, so the default
                ' five-number list yields a five-character command. A bad entry stops the loop and
                ' leaves only the characters built before it.
                Dim CodeChrs As String() = Split(POSCashDrawerCode, ",")
                POSCashDrawerCode = ""
                Try

                    For i As Integer = 0 To CodeChrs.Length - 1
                        POSCashDrawerCode &= Chr(CInt(CodeChrs(i)))
                    Next
                Catch ex As Exception
                    XtraMessageBox.Show("Invalid Cash Drawer Code.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub SetCompanyInfo()

        ' Starts as Nothing, so pctLogo is cleared when there is no company or the logo is empty.
        Dim Logo As Image = Nothing

        If Not CurrentUser.CurrentCompany Is Nothing Then
            If Not CurrentUser.CurrentCompany Is Nothing Then

                If CurrentUser.CurrentCompany.Logo.Length > 0 Then
                    Logo = DrawingHelper.Byte2Image(CurrentUser.CurrentCompany.Logo)
                End If

            End If
        End If

        pctLogo.Image = Logo

    End Sub

    Private Sub txtUPC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcodeNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Ids are -1 and the scanned text goes in as both ProductNo and UPC, so the lookup
            ' relies on the text alone.
            AddProductToCart(Model.POS.ItemType.Product, -1, -1, txtBarcodeNo.Text, txtBarcodeNo.Text, "", False)
        End If
    End Sub

    Dim posCart As List(Of Model.POS.InvoiceItem)
    Dim posSession As Model.POS.Session
    ''' <summary>
    ''' Any service error is shown and returns Nothing. AddProductToCart then also shows its
    ''' invalid-product message.
    ''' </summary>
    Private Function GetProduct(ProductId As Integer, VariationId As Integer, ProductNo As String, UPC As String, SerialNo As String) As Inventory.Product
        Try

            Using Service As New WCFReference.WCFServiceProvider()
                Return Service.channel.ProductInfo(CurrentUser.CurrentCompany.CompanyId, ProductId, VariationId, posSession.WarehouseId, ProductNo, UPC, SerialNo, CurrentLanguage.LanguageId)
            End Using

        Catch ex As Exception

            SMessage.Show(ex, "")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' ReturnOfInvoiceItemId -1 marks a normal sale line. Any other value ties the line to an
    ''' original invoice item and skips the stock check. The flow is: lookup, stock check, optional
    ''' resource dialog, then merge into an existing line or add a new one, then refresh and total.
    ''' </summary>
    Public Sub AddProductToCart(ItemTypeId As Model.POS.ItemType, ProductId As Integer, VariationId As Integer, ProductNo As String, UPC As String, SerialNo As String, WithResources As Boolean, Optional Quantity As Integer = 1, Optional ReturnOfInvoiceItemId As Integer = -1, Optional ReturnSalesPrice As Decimal = 0)

        ' In return mode only chkIsReturn_CheckedChanged, which passes original item ids, can add
        ' lines. Scans are refused.
        If chkIsReturn.Checked AndAlso ReturnOfInvoiceItemId = -1 Then
            XtraMessageBox.Show("Sales Return Mode!!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Product As Inventory.Product = GetProduct(ProductId, VariationId, ProductNo, UPC, SerialNo)
        ' A returned line keeps the price it was sold at, not the current sales price.
        If Not ReturnOfInvoiceItemId = -1 AndAlso Not IsNothing(Product) Then
            Product.SalesPrice = ReturnSalesPrice
        End If
        If IsNothing(Product) Then
            XtraMessageBox.Show(Res.GetRes("InvalidProductNo", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If ReturnOfInvoiceItemId = -1 Then
            ' Stock is checked only for SCMId 1 or 2. Example: QtyAvailable 3 with 2 already in
            ' the cart gives 1, so the scan is allowed. With 3 in the cart it gives 0, and the
            ' scan is refused.
            If Product.SCMId = 1 OrElse Product.SCMId = 2 Then
                If CDec(Product.QtyAvailable) - GetProductCount(Product.ProductId) <= 0 Then
                    XtraMessageBox.Show(Res.GetRes("ProductNotAvailable", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        End If

        Dim ResorceId As Integer = -1
        Dim ResName As String = ""
        Dim Notes As String = ""
        ' Enum values other than Product and Custom leave the numeric type at -1.
        Dim ItemTypeIdN As Integer = -1
        Select Case ItemTypeId
            Case Model.POS.ItemType.Product
                ItemTypeIdN = 1
            Case Model.POS.ItemType.Custom
                ItemTypeIdN = 2
        End Select

        ' Cancelling the resource dialog abandons the whole add, so no line is created or merged.
        If WithResources Then
            Dim resFrm As New ResourceSelectFrm
            If resFrm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            ResorceId = resFrm.ResId
            Notes = resFrm.Notes
            ResName = resFrm.ResName
        End If

        ' A line is reused only when product, variation and return source all match and it is not
        ' deleted. A returned copy of an item therefore never merges with a normal sale of it.
        Dim Cartitem As Model.POS.InvoiceItem = posCart.Find(Function(x) x.ProductId = Product.ProductId AndAlso x.VariationId = Product.VariationId AndAlso Not x.IsDeleted AndAlso x.ReturnOfInvoiceItemId = ReturnOfInvoiceItemId)
        If Not Cartitem Is Nothing Then
            Cartitem.Quantity += 1
        Else
            Dim item As New Model.POS.InvoiceItem With {.InvoiceItemId = -1,
                                                  .ItemTypeId = ItemTypeIdN,
                                                  .ProductId = Product.ProductId,
                                                  .VariationId = Product.VariationId,
                                                  .UPC = Product.UPC,
                                                  .ResourceId = ResorceId,
                                                  .ResourceName = ResName,
                                                  .ProductName = Product.ProductName,
                                                  .Quantity = Quantity,
                                                  .UnitPrice = Product.SalesPrice,
                                                  .Notes = Notes,
                                                  .SerialNo = "",
                                                  .DiscountApplies = Product.DiscountApplies,
                                                  .ReturnOfInvoiceItemId = ReturnOfInvoiceItemId}
            posCart.Add(item)
        End If

        txtBarcodeNo.Text = ""

        If POSTickSound Then
            My.Computer.Audio.Play(My.Resources.tick, AudioPlayMode.Background)
        End If

        ' The grid is refreshed before the totals are recalculated, and focus goes back to the
        ' scanner last.
        grdCart.RefreshDataSource()
        CalculatTotals()
        SetFocustToBarcode()

    End Sub

    ''' <summary>
    ''' Sums quantities of non-deleted lines across every variation and return source of the
    ''' product, in an Integer accumulator.
    ''' </summary>
    Private Function GetProductCount(ProductId As Integer) As Decimal
        Dim qty As Integer
        Dim ProductCart As List(Of Model.POS.InvoiceItem) = posCart.FindAll(Function(x) x.ProductId = ProductId AndAlso Not x.IsDeleted)
        For Each p In ProductCart
            qty += p.Quantity
        Next
        Return qty
    End Function

    ''' <summary>
    ''' Example: live lines of 10 and 5.5 plus a deleted line of 4 give a total of 15.5, and a
    ''' discount of 2 gives a grand total of 13.5. The discount itself is not recomputed here.
    ''' </summary>
    Private Sub CalculatTotals()

        txtTotal.Value = posCart.Where(Function(x) Not x.IsDeleted).Sum(Function(x) x.LineTotal)
        txtGrandTotal.Value = txtTotal.Value - txtDiscount.Value
    End Sub

    ''' <summary>
    ''' Typing or setting a discount changes only the grand total. The item total stays as it is.
    ''' </summary>
    Private Sub txtDiscount_EditValueChanged(sender As Object, e As EventArgs) Handles txtDiscount.EditValueChanged
        txtGrandTotal.Value = txtTotal.Value - txtDiscount.Value
    End Sub

    ''' <summary>
    ''' Empties the list in place rather than replacing it, and resets the customer to -1, the
    ''' invoice id and return mode.
    ''' </summary>
    Private Sub ClearPOS()
        posCart.Clear()
        grdCart.RefreshDataSource()
        txtTotal.Value = 0
        txtDiscount.Value = 0
        txtGrandTotal.Value = 0
        qbCustomer.EditValue = -1
        InvoiceId = -1
        ' Unchecking fires CheckedChanged, but that handler does nothing when the box is
        ' unchecked.
        chkIsReturn.Checked = False
        ' Tag 1 was set on load only for users allowed to create sales returns.
        If CInt(chkIsReturn.Tag) = 1 Then
            chkIsReturn.Enabled = True
        End If
        SetFocustToBarcode()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If XtraMessageBox.Show(Res.GetRes("SureToResetCart", ""), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            ClearPOS()
            chkIsReturn.Checked = False
            If CInt(chkIsReturn.Tag) = 1 Then
                chkIsReturn.Enabled = True
            End If
        End If
        SetFocustToBarcode()
    End Sub

    Private Sub btnCustomersList_Click(sender As Object, e As EventArgs) Handles btnCustomersList.Click
        qbCustomer.QuickBrowse()
        SetFocustToBarcode()
    End Sub

    ''' <summary>
    ''' Edits only the resource and notes of the focused line. Any result other than Cancel
    ''' refreshes the grid and totals.
    ''' </summary>
    Private Sub btnEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnEdit.ButtonClick
        If Not grdvCart.GetFocusedRow Is Nothing Then
            Dim c As Model.POS.InvoiceItem = grdvCart.GetFocusedRow()
            Dim resFrm As New ResourceSelectFrm With {.ResId = c.ResourceId, .ResName = c.ResourceName, .Notes = c.Notes, .IsNewItem = False}
            Dim r = resFrm.ShowDialog()
            If r = Windows.Forms.DialogResult.OK Then
                c.ResourceId = resFrm.ResId
                c.ResourceName = resFrm.ResName
                c.Notes = resFrm.Notes
            End If
            If r <> Windows.Forms.DialogResult.Cancel Then
                grdCart.RefreshDataSource()
                CalculatTotals()
            End If
            SetFocustToBarcode()
        End If
    End Sub

    Private Sub btnDelete_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnDelete.ButtonClick
        If Not grdvCart.GetFocusedRow Is Nothing Then
            Dim c As Model.POS.InvoiceItem = grdvCart.GetFocusedRow()
            ' A soft delete: the line stays in the list so the server still receives it with
            ' IsDeleted set.
            c.IsDeleted = True
            ' The discount is cleared because it was based on a total that has just changed.
            txtDiscount.Value = 0
            grdCart.RefreshDataSource()
            CalculatTotals()
            SetFocustToBarcode()
        End If
    End Sub

    Private Sub grdCart_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCart.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The delete handler ignores its arguments, so Nothing is enough here.
            btnDelete_ButtonClick(Nothing, Nothing)
            SetFocustToBarcode()
        End If
    End Sub

    ''' <summary>
    ''' Without this filter deleted lines would still show, because deletion only sets a flag.
    ''' </summary>
    Private Sub grdvCart_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvCart.CustomRowFilter
        Dim item As Model.POS.InvoiceItem = CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If item Is Nothing Then Exit Sub
        If item.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Inline grid edits, such as a quantity change, update the totals when the row is committed.
    ''' </summary>
    Private Sub grdvCart_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles grdvCart.RowUpdated
        CalculatTotals()
    End Sub

    ''' <summary>
    ''' Stores the cart as an invoice without payment, as a sales return when return mode is on,
    ''' then clears the control.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            Dim inv As Model.POS.Invoice = Nothing

            If posCart.Count > 0 Then
                inv = New Model.POS.Invoice
                If chkIsReturn.Checked Then
                    inv.TransTypeId = Model.POS.psTransType.SalesReturn
                Else
                    inv.TransTypeId = Model.POS.psTransType.Invoice
                End If
                inv.InvoiceId = Me.InvoiceId
                inv.CompanyId = CurrentUser.CurrentCompany.CompanyId
                inv.CustomerId = qbCustomer.EditValue
                inv.InvoiceDate = Now
                inv.DiscountAmount = txtDiscount.Value
                inv.DiscountPerc = 0
                inv.SessionId = posSession.SessionId
                ' The whole list goes to the service, deleted lines included.
                inv.InvoiceItems = posCart
                inv.WarehouseId = posSession.WarehouseId

                Using Service As New WCFReference.WCFServiceProvider()
                    ' The returned id is kept only on inv. ClearPOS then sets the control's
                    ' InvoiceId back to -1.
                    inv.InvoiceId = Service.channel.POSInvoiceSave(inv, CurrentPOSUser.UserId)
                End Using

                ClearPOS()
                XtraMessageBox.Show("POS Invoice has been saved.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            SetFocustToBarcode()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnPay_Click(sender As Object, e As EventArgs) Handles btnPay.Click
        OpenPOSPayment()
        SetFocustToBarcode()
    End Sub

    ''' <summary>
    ''' Sends product, variation and quantity for the live lines. A non-empty reply lists the
    ''' shortages, which are shown before returning False. A service error also returns False.
    ''' </summary>
    Public Function POSCartIsAvailable() As Boolean
        Try

            Dim WrItems As New List(Of Inventory.TransItemMini)
            For Each item In posCart.Where(Function(x) Not x.IsDeleted)
                WrItems.Add(New Inventory.TransItemMini With {.ProductId = item.ProductId, .VariationId = item.VariationId, .Quantity = item.Quantity})
            Next

            Dim outRes As List(Of Inventory.TransItemMini)
            Using Service As New WCFReference.WCFServiceProvider()
                outRes = Service.channel.TransItemIsAvailable(WrItems, posSession.WarehouseId)
            End Using

            If outRes.Count > 0 Then
                Dim frm As New POSProductsOutOfStockFrm With {.lstPOSCart = outRes}
                frm.ShowDialog()
                Return False
            End If

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks run in order: session, a non-empty cart, then stock. Only then does the payment
    ''' dialog open.
    ''' </summary>
    Private Sub OpenPOSPayment()

        Try

            ' Without a session the session dialog opens instead, and the user has to press Pay
            ' again.
            If IsNothing(posSession) AndAlso Not HasPOSSession() Then
                OpenPOSSession()
                Exit Sub
            End If

            If posCart.Where(Function(x) Not x.IsDeleted).Count = 0 Then
                XtraMessageBox.Show("POS Cart is empty!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If Not POSCartIsAvailable() Then
                Exit Sub
            End If

            Dim payFrm As New POSPaymentFrm With {.SessionId = posSession.SessionId,
                                                  .WarehouseId = posSession.WarehouseId}
            If Me.chkIsReturn.Checked Then
                payFrm.TransTypeId = Model.POS.psTransType.SalesReturn
            Else
                payFrm.TransTypeId = Model.POS.psTransType.Invoice
            End If

            payFrm.DiscountAmount = txtDiscount.Value
            payFrm.TotalAmount = txtGrandTotal.Value
            payFrm.InvoiceId = InvoiceId
            payFrm.CustomerId = qbCustomer.EditValue
            ' The payment form gets the same list instance, deleted lines included.
            payFrm.posCart = posCart

            ' The receipt is printed only after a successful payment, using the invoice and
            ' payment ids the form returns.
            If payFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Print invoice
                Dim ReportParams As New List(Of Model.Common.ReportParameter)
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "PrintedBy", .ParameterValue = CurrentPOSUser.DisplayName})
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "CompanyId", .ParameterValue = CurrentUser.CurrentCompany.CompanyId.ToString()})
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "CustomerId", .ParameterValue = qbCustomer.EditValue.ToString()})
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "InvoiceId", .ParameterValue = payFrm.InvoiceId.ToString()})
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "PaymentId", .ParameterValue = payFrm.PaymentId.ToString()})
                ' No Session data for this report
                ReportParams.Add(New Model.Common.ReportParameter With {.ParameterName = "SessionId", .ParameterValue = "-1"})

                ' Preview is the default. The POSPrintReceipt option switches to direct printing.
                Dim RDest As FReport.ReportDestination = FReport.ReportDestination.PrintPreview
                If POSPrintReceipt Then
                    RDest = FReport.ReportDestination.PrintDirectly
                End If

                FReport.Show("Cash Invoice", "psCashInvoiceRpt", ReportParams, RDest, "")

                ' The drawer opens only when the payment form asks for it, using the code built in
                ' GetPOSOptions.
                If payFrm.OpenCashDrawer Then
                    OpenCashdrawerNew(POSCashDrawerCode)
                End If
                ClearPOS()
                RaiseEvent TransactionSaved()
            End If

        Catch ex As Exception
            ' Errors here show only their message text, unlike the SMessage calls used elsewhere.
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnSession_Click(sender As Object, e As EventArgs) Handles btnSession.Click
        OpenPOSSession()
        SetFocustToBarcode()
    End Sub

    ''' <summary>
    ''' The form gets the current session, which may be Nothing. Only OK replaces it and raises
    ''' SessionStarted, so Cancel keeps the old value.
    ''' </summary>
    Public Sub OpenPOSSession()
        Dim frm As New POSSessionFrm
        frm.posSession = posSession
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            posSession = frm.posSession
            RaiseEvent SessionStarted(Me.posSession)
        End If
    End Sub
    Public Function HasPOSSession() As Boolean
        If Not posSession Is Nothing Then
            Return True
        End If

        Return False
    End Function

    Private Sub btnProductsList_Click(sender As Object, e As EventArgs) Handles btnProductsList.Click

    End Sub

    ''' <summary>
    ''' When a reloaded invoice is in the cart, the user must confirm before it is cleared to pick
    ''' another.
    ''' </summary>
    Private Sub btnPending_Click(sender As Object, e As EventArgs) Handles btnPending.Click

        If Not Me.InvoiceId = -1 Then
            If XtraMessageBox.Show($"POS Cart will be cleard.{vbCrLf} Are you sure to continue?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            Else
                ClearPOS()
            End If
        End If

        Dim frm As New POSInvoicesPendingFrm
        frm.CurrentSession = posSession
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim inv As Model.POS.Invoice = Nothing
            Using Service As New WCFReference.WCFServiceProvider()
                ' Loads the chosen pending invoice by the id the dialog returns.
                inv = Service.channel.POSInvoiceRow(-1, frm.InvoiceId)
            End Using

            If Not inv Is Nothing Then
                ' Clears first, so the reset InvoiceId is overwritten with the loaded one just
                ' below.
                ClearPOS()
                InvoiceId = frm.InvoiceId
                ' The service's list replaces the cart, so the grid must be rebound to the new
                ' instance.
                Me.posCart = inv.InvoiceItems
                grdCart.DataSource = posCart
                txtDiscount.Value = inv.DiscountAmount
                qbCustomer.EditValue = inv.CustomerId
                If inv.TransTypeId = Model.POS.psTransType.SalesReturn Then
                    ' The handler is detached so that checking the box does not open the
                    ' return-item picker. The loaded invoice already holds its return lines.
                    RemoveHandler chkIsReturn.CheckedChanged, AddressOf chkIsReturn_CheckedChanged
                    chkIsReturn.Checked = True
                    chkIsReturn.Enabled = False
                    AddHandler chkIsReturn.CheckedChanged, AddressOf chkIsReturn_CheckedChanged
                End If
                CalculatTotals()
            End If

        End If
        SetFocustToBarcode()
    End Sub

    Private Sub txtDiscount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiscount.KeyDown
        If e.KeyCode = Keys.F1 Then
            OpenDiscount()
        End If
    End Sub

    Private Sub txtDiscount_Click(sender As Object, e As EventArgs) Handles txtDiscount.Click
        OpenDiscount()
    End Sub

    ''' <summary>
    ''' Only live lines with DiscountApplies form the base. Example: lines of 20 (applies) and 10
    ''' (does not) pass 20 to the dialog.
    ''' </summary>
    Private Sub OpenDiscount()
        If Not posCart Is Nothing Then
            Dim tA As Decimal = posCart.Where(Function(x) x.DiscountApplies AndAlso Not x.IsDeleted).ToList().Sum(Function(x) x.LineTotal)

            Dim frm As New DiscountFrm With {.TotalAmount = tA, .CurrentUserId = CurrentPOSUser.UserId}
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Setting the value fires EditValueChanged, which updates the grand total.
                txtDiscount.Value = frm.txtDiscountAmount.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking the box opens the picker for original invoice items. Each chosen item is added with
    ''' its return quantity, its original InvoiceItemId as the return link, and its original unit
    ''' price.
    ''' </summary>
    Private Sub chkIsReturn_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsReturn.CheckedChanged
        Try
            If chkIsReturn.Checked Then
                Dim rif As New ReturnItemsFrm
                rif.TransType = Model.Finance.fnTransType.POSSalesInvoice
                If rif.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    qbCustomer.EditValue = rif.objPOSInvoice.CustomerId

                    Dim ObjList As List(Of Model.POS.InvoiceItem) = rif.lstPOSSelectedItems
                    For Each currItem In ObjList
                        AddProductToCart(Model.POS.ItemType.Product,
                    currItem.ProductId, currItem.VariationId, currItem.ProductNo, currItem.UPC, currItem.SerialNo, False, currItem.ReturnQuantity, currItem.InvoiceItemId, CDec(currItem.UnitPrice))
                    Next
                    ' Locks return mode until ClearPOS enables the box again.
                    chkIsReturn.Enabled = False
                Else
                    ' Cancelling the picker unchecks the box. That re-enters this handler, which
                    ' does nothing when unchecked.
                    If chkIsReturn.Enabled Then
                        chkIsReturn.Checked = False
                    End If
                End If
            End If
            SetFocustToBarcode()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub btnChangeUser_Click(sender As Object, e As EventArgs) Handles btnChangeUser.Click
        Dim frm As New SwitchUserFrm
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Refreshes the label from CurrentPOSUser after the switch dialog closes with OK.
            lblCurrentUser.Text = CurrentPOSUser.DisplayName
        End If
    End Sub
End Class
