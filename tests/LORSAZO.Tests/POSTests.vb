Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model
Imports LORSAZO.WCFReference

''' <summary>
''' Point of sale, from the main window's drawer: the session of this machine's counter, a sale from the barcode box
''' to the paid invoice and the session's takings, held carts, returns, stock and the discount policy.
''' </summary>
<Collection("Server")>
Public Class POSTests

    ''' <summary>
    ''' Counter, NewProduct and Stock all use this warehouse, so the location, the products' stock
    ''' and the stock queries refer to the same place.
    ''' </summary>
    Private Const WarehouseId As Integer = 7

    ''' <summary>The text of the last receipt the POS showed (this machine has no receipt printer: receipts are previewed).</summary>
    Private Shared LastReceipt As String

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
        ' This is set before every test, and Pay counts on the receipt turning up in a
        ' ReportViewerFrm.
        Reg.Set("POSPrintReceipt", "0")
    End Sub

    Private Shared ReadOnly Property CompanyId As Integer
        Get
            ' Read on each use, so it follows whatever company the current user has.
            Return PublicMdl.CurrentUser.CurrentCompany.CompanyId
        End Get
    End Property

    ''' <summary>This machine's counter: the first time, the machine is registered and a location is set up with it.</summary>
    Private Shared Function Counter() As POS.POSCounter
        ' Once this machine has a counter, it is reused; the setup below runs only on the first
        ' call.
        Dim c = PublicMdl.GetPOSCounterRowByMachineGUID()
        If c IsNot Nothing Then Return c
        Dim guid As String = Reg.Get("MachineGUID")
        Using s As New WCFServiceProvider
            ' The machine is matched by the MachineGUID held in Reg; First throws if no Machine
            ' row carries it.
            Dim machine = s.channel.AdhocExecuteSQLStatement("SELECT MachineId, MachineGUID FROM Machine").Select().First(Function(r) CStr(r("MachineGUID")) = guid)
            ' The location is saved with its single counter "C1" tied to this machine; -1 ids mark
            ' new records.
            s.channel.POSLocationSave(New POS.POSLocation With {.POSId = -1, .CompanyId = CompanyId, .POSName = "Main Shop", .WarehouseId = WarehouseId,
                .POSCounters = New System.ComponentModel.BindingList(Of POS.POSCounter) From {New POS.POSCounter With {.CounterId = -1, .CounterCode = "C1", .MachineId = CInt(machine("MachineId"))}}}, PublicMdl.CurrentUser.UserId)
        End Using
        ' Read again by the machine's GUID, so the counter returned carries the ids the server
        ' gave it.
        Return PublicMdl.GetPOSCounterRowByMachineGUID()
    End Function

    Private Shared Function NewProduct(Price As Decimal, Stock As Decimal) As String
        ' "N" formats the GUID as 32 hex digits without dashes, and the first 8 make a product
        ' number that no earlier test has used, so scans and stock queries reach only this
        ' product.
        Dim no As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using s As New WCFServiceProvider
            ' The whole stock goes to WarehouseId, the warehouse of the counter's location.
            s.channel.ProductSave(New Inventory.Product With {.ProductId = -1, .CompanyId = CompanyId, .ProductNo = no, .ProductName = "Item " & no, .SalesPrice = Price,
                .SCMId = 2, .IsActive = True, .DiscountApplies = True,
                .StockLocation = New List(Of Inventory.ItemLocation) From {New Inventory.ItemLocation With {.WarehouseId = WarehouseId, .Quantity = Stock}}}, PublicMdl.CurrentUser.UserId)
        End Using
        Return no
    End Function

    Private Shared Function Stock(ProductNo As String) As Decimal
        Using s As New WCFServiceProvider
            ' Gives QtyAvailable for the product in WarehouseId, which the tests compare before
            ' and after sales, holds and returns.
            Return s.channel.ProductInfo(CompanyId, -1, -1, WarehouseId, ProductNo, "", "", 1).QtyAvailable
        End Using
    End Function

    ''' <summary>Opens the POS from the drawer on a new session of this machine's counter, opened in the session dialog.</summary>
    Private Shared Function OpenPOS(OpenAmount As Decimal) As POSFrm
        Dim c = Counter()
        Using s As New WCFServiceProvider
            ' A session left open on this counter by an earlier test is closed first, so each
            ' OpenPOS starts a new session whose takings begin at OpenAmount.
            Dim open = s.channel.POSSessionByUser(c.CounterId)
            If open IsNot Nothing Then s.channel.POSSessionClose(open)
        End Using
        ' The session dialog that opening the POS brings up is filled with OpenAmount and opened
        ' through its own button.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim sf = CType(f, POSSessionFrm)
                                                          sf.txtOpenAmount.Value = OpenAmount
                                                          sf.btnOpen.PerformClick()
                                                      End Sub}
            ' Returning from inside the Using still disposes the watcher, after the POS form is
            ' open.
            Return CType(Ui.OpenFromDrawer("POSFrm"), POSFrm)
        End Using
    End Function

    Private Shared Sub Scan(ctl As POSCtrl, Code As String)
        ctl.txtBarcodeNo.Text = Code
        ' The code goes into the barcode box and Enter submits it, as a scanner would.
        Ui.PressKey(ctl.txtBarcodeNo, Keys.Enter)
    End Sub

    Private Shared Function CurrentSessionId() As Integer
        Using s As New WCFServiceProvider
            ' Gives the open session of this machine's counter; tests read it right after OpenPOS.
            Return s.channel.POSSessionByUser(Counter().CounterId).SessionId
        End Using
    End Function

    ''' <summary>Turns the cart to a return of one of the items that the session's sale holds, and gives that sale.</summary>
    Private Shared Function ReturnOneOfSale(ctl As POSCtrl, sessionId As Integer) As POS.Invoice
        Dim sold As POS.Invoice
        Using s As New WCFServiceProvider
            ' The list call with 1 for today is narrowed to this session; Single requires the
            ' session to hold exactly one such invoice, which is the case right after the single
            ' sale a test makes.
            sold = s.channel.POSInvoiceList(CompanyId, 1, Today, Today, False).Cast(Of POS.Invoice)().Single(Function(x) x.SessionId = sessionId)
        End Using
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim rf = CType(f, ReturnItemsFrm)
                                                          ' The return dialog finds the sale by its invoice
                                                          ' number, takes 1 of the first row's quantity and
                                                          ' confirms.
                                                          rf.txtSearch.Text = sold.InvoiceNo
                                                          rf.btnFind.PerformClick()
                                                          rf.grdView.SetRowCellValue(0, "ReturnQuantity", 1D)
                                                          rf.grdView.SelectRow(0)
                                                          rf.btnOK.PerformClick()
                                                      End Sub}
            ' Ticking the return box is what brings up the return dialog, so it has to happen
            ' inside the watcher.
            ctl.chkIsReturn.Checked = True
        End Using
        Return sold
    End Function

    ''' <summary>Pays the cart, in cash when Cash is more than 0 (the rest is change), else the whole balance in cash.</summary>
    Private Shared Sub Pay(ctl As POSCtrl, Optional Cash As Decimal = 0)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim pf = CType(f, POSPaymentFrm)
                                                          ' Payment method 1 takes the cash; its row is found
                                                          ' in the payment grid, and with Cash left at 0 the
                                                          ' grid is kept as it opened.
                                                          If Cash > 0 Then pf.grdvCartPayment.SetRowCellValue(Ui.FocusRow(pf.grdvCartPayment, "PaymentMethodId", 1), "Amount", Cash)
                                                          pf.btnDone.PerformClick()
                                                      End Sub}
            ctl.btnPay.PerformClick()
        End Using
        ' Single requires exactly one preview; it is closed below, so the next Pay finds only its
        ' own.
        Dim receipt = Application.OpenForms.OfType(Of ReportViewerFrm)().Single()
        Using ms As New IO.MemoryStream
            receipt.rpt.SavePrepared(ms)
            ' The prepared report is saved to memory and read as UTF-8 text, so tests can search
            ' it for numbers and product codes.
            LastReceipt = Text.Encoding.UTF8.GetString(ms.ToArray())
        End Using
        receipt.Close()
    End Sub

    <Fact>
    Public Sub Sale_ScannedCartPaidInCashGivesThePaidInvoiceTheStockAndTheSessionTakings()
        Dim no = NewProduct(2.5D, 5)
        Dim frm = OpenPOS(50D)
        Dim ctl = frm.PosCtrl1
        Dim sessionId = CurrentSessionId()
        Scan(ctl, no)
        ' Two scans of one product make one line of quantity 2, so the total is 2 × 2.5 = 5.
        Scan(ctl, no)
        Assert.Equal(1, ctl.grdvCart.DataRowCount)
        Assert.Equal(5D, ctl.txtGrandTotal.Value)

        ' Paying 10 in cash on a total of 5 leaves 5 in change.
        Pay(ctl, 10D)
        Assert.Equal(0, ctl.grdvCart.DataRowCount)
        ' The receipt: the line, the total, the cash paid and the change.
        For Each t In {no, "5.000", "10.000"}
            Assert.Contains(t, LastReceipt)
        Next
        Dim invoiceId As Integer
        Using s As New WCFServiceProvider
            Dim inv = s.channel.POSInvoiceList(CompanyId, 1, Today, Today, False).Cast(Of POS.Invoice)().Single(Function(x) x.SessionId = sessionId)
            Assert.Equal(5D, inv.TotalAmount)
            Assert.Equal(0D, inv.RemainingAmount)
            invoiceId = inv.InvoiceId
            Dim pay = s.channel.POSPaymentRow(inv.PaymentId)
            ' The session summary is matched by method id; the expected amounts come from this
            ' test: 10 is the cash handed over, 50 the amount given to OpenPOS, 5 the change, and
            ' 0.
            Assert.Equal(POS.psTransType.Sale, pay.TransTypeId)
            Assert.Equal(5D, pay.ChangeAmount)
            Dim info = s.channel.POSSessionInfo(sessionId)
            Assert.Equal(10D, info.Single(Function(x) x.MethodId = 1).Amount)
            Assert.Equal(50D, info.Single(Function(x) x.MethodId = -1).Amount)
            Assert.Equal(5D, info.Single(Function(x) x.MethodId = -4).Amount)
            Assert.Equal(0D, info.Single(Function(x) x.MethodId = -5).Amount)
        End Using
        ' 5 in stock less the 2 sold leaves 3.
        Assert.Equal(3D, Stock(no))

        ' The sale in the POS sales invoices list: its details form shows the lines, the cash and the change.
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("POSSalesInvoice"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim df = CType(f, POSInvoiceFrm)
                                                          Assert.Equal(5D, CDec(df.txtTotal.EditValue))
                                                          Assert.Equal(5D, CDec(df.txtPaymentTotal.EditValue))
                                                          df.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "InvoiceId", invoiceId)
            ' Exactly one dialog, the details form that the handler closes, must pass through the
            ' watcher.
            Assert.Single(w.Closed)
        End Using
        lst.ParentForm.Close()

        ' Closing the session shows its revenue (cash less change) and closes the POS.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes, .Handler = Sub(f)
                                                                                     Dim sf = CType(f, POSSessionFrm)
                                                                                     Assert.Equal(5D, CDec(sf.txtRevenue.EditValue))
                                                                                     sf.btnClose.PerformClick()
                                                                                 End Sub}
            ' The question about printing the summary gets No, while the other prompts get the
            ' watcher's Yes answer.
            w.Replies("print summary") = DialogResult.No
            ctl.btnSession.PerformClick()
        End Using
        ' Closing the session also disposes the POS form.
        Assert.True(frm.IsDisposed)
        Using s As New WCFServiceProvider
            Assert.Equal(PublicMdl.CurrentUser.UserId, s.channel.POSSessionRow(sessionId).CloseBy)
        End Using
    End Sub

    <Fact>
    Public Sub HeldCart_StaysPendingAndBlocksClosingTheSessionUntilRecalledAndPaid()
        Dim no = NewProduct(1.5D, 10)
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Dim sessionId = CurrentSessionId()
        For i As Integer = 1 To 3
            Scan(ctl, no)
        Next
        Using w As New DialogWatcher
            ' btnSave holds the cart instead of paying it, which empties the cart on screen.
            ctl.btnSave.PerformClick()
        End Using
        Assert.Equal(0, ctl.grdvCart.DataRowCount)
        Dim held As POS.Invoice
        Using s As New WCFServiceProvider
            held = s.channel.POSInvoicesPending(-1, -1, sessionId).Single()
        End Using
        ' Three scans at 1.5 make 4.5, and all of it is still owed while the cart is held.
        Assert.Equal(4.5D, held.RemainingAmount)
        ' A held cart takes no stock; the 10 stays until it is paid.
        Assert.Equal(10D, Stock(no))

        Using w As New DialogWatcher With {.Answer = DialogResult.Yes, .Handler = Sub(f)
                                                                                     ' Closing the session is refused while a cart is
                                                                                     ' held, so the handler closes the session form
                                                                                     ' itself.
                                                                                     CType(f, POSSessionFrm).btnClose.PerformClick()
                                                                                     f.Close()
                                                                                 End Sub}
            w.Replies("print summary") = DialogResult.No
            ctl.btnSession.PerformClick()
        End Using
        ' The same session is still open.
        Assert.Equal(sessionId, CurrentSessionId())

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim pf = CType(f, POSInvoicesPendingFrm)
                                                          Ui.FocusRow(pf.grdvInvoices, "InvoiceId", held.InvoiceId)
                                                          ' The held invoice is picked by its id in the
                                                          ' pending list and recalled into the cart.
                                                          pf.btnOK.PerformClick()
                                                      End Sub}
            ctl.btnPending.PerformClick()
        End Using
        Assert.Equal(4.5D, ctl.txtGrandTotal.Value)
        ' With no cash amount given, Pay settles the whole 4.5 with the payment form as it opened.
        Pay(ctl)
        Using s As New WCFServiceProvider
            Assert.Empty(s.channel.POSInvoicesPending(-1, -1, sessionId))
            Assert.Equal(0D, s.channel.POSInvoiceRow(-1, held.InvoiceId).RemainingAmount)
        End Using
        ' Once paid, the 3 units leave stock: 10 − 3 = 7.
        Assert.Equal(7D, Stock(no))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_APickedTileGoesIntoTheCart()
        Dim no = NewProduct(3D, 4)
        Dim frm = OpenPOS(0D)
        Dim catalogue = frm.PosProductsCtrl1
        ' F5 on the catalogue grid loads the tiles, including the product made above.
        Ui.PressKey(catalogue.grdProducts, Keys.F5)
        Dim h = Ui.FocusRow(catalogue.grdvProductsTile, "ProductNo", no)
        Assert.Equal(4D, CDec(catalogue.grdvProductsTile.GetRowCellValue(h, "QtyAvailable")))
        ' The tiles are the panels in the grid that carry their row handle.
        Dim tiles As New List(Of Control) From {catalogue.grdProducts}
        Dim i As Integer = 0
        ' An index loop walks the whole control tree breadth-first; For Each couldn't be used,
        ' since the list grows while it is read.
        While i < tiles.Count
            tiles.AddRange(tiles(i).Controls.Cast(Of Control)())
            i += 1
        End While
        ' The tile is the first panel whose Integer Tag equals the focused row's handle.
        Dim tile = tiles.OfType(Of Panel)().First(Function(p) TypeOf p.Tag Is Integer AndAlso CInt(p.Tag) = h)
        ' OnClick is protected and Panel has no PerformClick, so it is called by reflection, as a
        ' mouse click on the tile would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tile, {EventArgs.Empty})
        Assert.Equal("Item " & no, frm.PosCtrl1.grdvCart.GetRowCellValue(0, "ProductName"))
        ' One tile click adds one unit at 3.
        Assert.Equal(3D, frm.PosCtrl1.txtGrandTotal.Value)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CartLineEdit_ThePickedResourceGoesOnTheLine()
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Scan(ctl, NewProduct(2D, 3))
        ' A click on the line's edit button (the cell's editor, then its button).
        Dim grid = ctl.grdCart.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of DataGridView)()).Single()
        grid.CurrentCell = grid.Rows(0).Cells("colEdit")
        ' OnCellMouseClick is protected, so it is called by reflection with the edit column and
        ' row 0, as a left click on that cell would.
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid,
            {New DataGridViewCellMouseEventArgs(grid.CurrentCell.ColumnIndex, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim gal = CType(f, ResourceSelectFrm).galResources.Gallery
                                                          ' In the first gallery group the item captioned
                                                          ' "Attendant 2" is checked; the handler presses no
                                                          ' button afterwards.
                                                          gal.SetItemCheck(gal.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().Single(Function(i) i.Caption = "Attendant 2"), True)
                                                      End Sub}
            ' The button in the line's open editor brings up the resource dialog.
            ctl.grdvCart.ActiveEditor.Controls.OfType(Of Button)().Single().PerformClick()
        End Using
        Assert.Equal("Attendant 2", ctl.grdvCart.GetRowCellValue(0, "ResourceName"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub SessionsList_OpensASessionWithItsOpening()
        Dim c = Counter()
        Dim sessionId As Integer
        Using s As New WCFServiceProvider
            Dim open = s.channel.POSSessionByUser(c.CounterId)
            If open IsNot Nothing Then s.channel.POSSessionClose(open)
            ' The session is opened straight through the server with a float of 75 and a note,
            ' which the details form must show.
            sessionId = s.channel.POSSessionOpen(c.POSId, c.CounterId, 75D, "Float from the safe").SessionId
        End Using
        Dim lst = CType(Ui.OpenFromDrawer("POSSession"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim df = CType(f, POSSessionDetailsFrm)
                                                          Assert.Equal(75D, df.txtOpenAmount.Value)
                                                          Assert.Equal("Float from the safe", df.txtOpenNote.Text)
                                                          df.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "SessionId", sessionId)
            Assert.Single(w.Closed)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub PaymentsList_OpensAPaymentWithItsItemsLessTheChange()
        Dim paymentId As Integer
        Using s As New WCFServiceProvider
            ' One cash item of 12 with 2 in change, a sale saved straight through the server.
            paymentId = s.channel.POSPaymentSave(New POS.Payment With {.PaymentId = -1, .CompanyId = CompanyId, .TransTypeId = POS.psTransType.Sale, .PaymentDate = Now,
                .CustomerId = -1, .ChangeAmount = 2D, .PaymentItems = New List(Of POS.PaymentItem) From {
                    New POS.PaymentItem With {.PaymentItemId = -1, .PaymentMethodId = 1, .Amount = 12D}}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst = CType(Ui.OpenFromDrawer("POSSalesPayment"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim df = CType(f, POSPaymentDetailsFrm)
                                                          Assert.Equal(12D, CDec(df.txtTotal.EditValue))
                                                          ' The total is the 12 paid, and the grand total 10
                                                          ' is the 12 less the 2 in change.
                                                          Assert.Equal(10D, CDec(df.txtGrandTotal.EditValue))
                                                          ' The saved payment number is expected to start with
                                                          ' "PY-".
                                                          Assert.StartsWith("PY-", df.txtPaymentNo.Text)
                                                          df.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "PaymentId", paymentId)
            Assert.Single(w.Closed)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub Scan_RefusesMoreThanTheWarehouseHas()
        Dim no = NewProduct(1D, 1)
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Scan(ctl, no)
        Using w As New DialogWatcher
            ' With only 1 in stock, the second scan must bring up one message instead of adding a
            ' unit.
            Scan(ctl, no)
            Assert.Single(w.Closed)
        End Using
        ' The line stays at quantity 1.
        Assert.Equal(1D, CDec(ctl.grdvCart.GetRowCellValue(0, "Quantity")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Return_OfPaidItemsRefundsThemAndBringsTheStockBack()
        Dim no = NewProduct(4D, 5)
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Dim sessionId = CurrentSessionId()
        Scan(ctl, no)
        Scan(ctl, no)
        ' Two units at 4 are sold and paid, so stock goes from 5 to 3.
        Pay(ctl)
        Assert.Equal(3D, Stock(no))
        Dim sold = ReturnOneOfSale(ctl, sessionId)
        ' Returning one of them makes a cart of 4.
        Assert.Equal(4D, ctl.txtGrandTotal.Value)
        Pay(ctl)
        Using s As New WCFServiceProvider
            ' The list call with 3 finds the return, which holds 4 and is paid as a refund.
            Dim ret = s.channel.POSInvoiceList(CompanyId, 3, Today, Today, False).Cast(Of POS.Invoice)().Single(Function(x) x.SessionId = sessionId)
            Assert.Equal(4D, ret.TotalAmount)
            Assert.Equal(POS.psTransType.Refund, s.channel.POSPaymentRow(ret.PaymentId).TransTypeId)
            ' Two units were sold and one returned, and the sold line's EligibleToReturn is
            ' expected to read "1".
            Assert.Equal("1", s.channel.POSInvoiceRow(-1, sold.InvoiceId).InvoiceItems.Single().EligibleToReturn)
            ' The session summary entry matched by method id -3 carries the 4 refunded.
            Assert.Equal(4D, s.channel.POSSessionInfo(sessionId).Single(Function(x) x.MethodId = -3).Amount)
        End Using
        ' The returned unit goes back into stock: 3 + 1 = 4.
        Assert.Equal(4D, Stock(no))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DiscountPolicy_SetsTheAgentsMaximumThatTheCartDiscountMayNotPass()
        Dim pf = CType(Ui.OpenFromDrawer("DisountPolicyFrm"), DisountPolicyFrm)
        ' The current user's row in the policy grid gets a 10% maximum discount, which is then
        ' saved and checked on the server.
        pf.grdvPolicyDiscount.SetRowCellValue(Ui.FocusRow(pf.grdvPolicyDiscount, "DisplayName", PublicMdl.CurrentUser.DisplayName), "MaxDiscountPerc", 10D)
        pf.btnSave.PerformClick()
        Using s As New WCFServiceProvider
            Assert.Equal(10D, s.channel.UserDiscountPolicyList(CompanyId).Single(Function(x) x.UserId = PublicMdl.CurrentUser.UserId).MaxDiscountPerc)
        End Using

        Dim no = NewProduct(10D, 5)
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Scan(ctl, no)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim df = CType(f, DiscountFrm)
                                                          ' A discount of 2 on a 10 item is 20%, over the 10%
                                                          ' cap, so OK must be refused and the form stays
                                                          ' open.
                                                          df.txtDiscountAmount.Value = 2D
                                                          df.btnOK.PerformClick()
                                                          Assert.True(df.Visible)
                                                          df.txtDiscountPerc.Value = 10D
                                                          ' Ten percent of the 10 total gives the amount 1.
                                                          Assert.Equal(1D, df.txtDiscountAmount.Value)
                                                          df.btnOK.PerformClick()
                                                      End Sub}
            Ui.PressKey(ctl.txtDiscount, Keys.F1)
        End Using
        ' The allowed discount of 1 takes the 10 total down to 9.
        Assert.Equal(9D, ctl.txtGrandTotal.Value)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Options_HideTheCatalogueOrSizeItsTiles()
        Dim frm = OpenPOS(0D)
        Try
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim o = CType(f, POSOptionsFrm)
                                                              ' With the product list off, only Panel2, the cart
                                                              ' side, stays visible.
                                                              o.chkProductsList.IsOn = False
                                                              o.btnOK.PerformClick()
                                                          End Sub}
                frm.PosCtrl1.btnOptions.PerformClick()
            End Using
            Assert.Equal(DevExpress.XtraEditors.SplitPanelVisibility.Panel2, frm.SplitContainerControl1.PanelVisibility)
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim o = CType(f, POSOptionsFrm)
                                                              Assert.False(o.chkProductsList.IsOn)
                                                              o.chkProductsList.IsOn = True
                                                              o.trkProdWidth.Value = 150
                                                              o.btnOK.PerformClick()
                                                          End Sub}
                frm.PosCtrl1.btnOptions.PerformClick()
            End Using
            Assert.Equal(DevExpress.XtraEditors.SplitPanelVisibility.Both, frm.SplitContainerControl1.PanelVisibility)
            ' The tiles take the new width of 150 and keep a height of 120.
            Assert.Equal(New Drawing.Size(150, 120), frm.PosProductsCtrl1.grdvProductsTile.OptionsTiles.ItemSize)
        Finally
            ' The options are put back in Reg even if an assertion fails, so the tests after this
            ' one open the POS with the catalogue shown and tiles 120 wide.
            Reg.Set("POSShowProducts", "1")
            Reg.Set("POSProdWidth", "120")
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SwitchUser_TakesTheActiveUserWhosePasswordIsThePIN()
        Using s As New WCFServiceProvider
            ' The password is changed before the POS opens, and the Finally block makes the
            ' reverse call so the change does not outlast the test.
            Assert.True(s.channel.ChangePassword("admin", "1234", "1234").IsSuccessfull)
        End Using
        Dim frm = OpenPOS(0D)
        Try
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim sf = CType(f, SwitchUserFrm)
                                                              ' Four 9s don't match the PIN, so the invalid label
                                                              ' must show.
                                                              For Each b In {sf.btn9, sf.btn9, sf.btn9, sf.btn9}
                                                                  b.PerformClick()
                                                              Next
                                                              Assert.True(sf.lblInvalid.Visible)
                                                              ' The keys 1, 2, 3 and 4 match the PIN set above,
                                                              ' and the dialog must close with OK.
                                                              For Each b In {sf.btn1, sf.btn2, sf.btn3, sf.btn4}
                                                                  b.PerformClick()
                                                              Next
                                                              Assert.Equal(DialogResult.OK, sf.DialogResult)
                                                          End Sub}
                frm.PosCtrl1.btnChangeUser.PerformClick()
            End Using
            Assert.Equal(PublicMdl.CurrentUser.DisplayName, frm.PosCtrl1.lblCurrentUser.Text)
        Finally
            Using s As New WCFServiceProvider
                s.channel.ChangePassword("1234", "admin", "admin")
            End Using
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LocationJob_ANewLocationKeepsItsPickedWarehouseAndACounter()
        ' One name serves as the warehouse's name and code and as the location's name, so each can
        ' be found by it.
        Dim name = Ui.Unique("Mall shop"), wh As Integer
        Using s As New WCFServiceProvider
            wh = s.channel.WarehouseSave(New Inventory.Warehouse With {.WarehouseId = -1, .WarehouseName = name, .WarehouseCode = name, .ParentId = -1, .IsActive = True, .CompanyId = CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst = CType(Ui.OpenFromDrawer("POSLocation"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The handler sees both the location form and the
                                                          ' warehouse picker that qbWarehouse.QuickBrowse
                                                          ' opens from inside it.
                                                          If TypeOf f Is ListFrm Then
                                                              ' The warehouse picker.
                                                              Ui.FocusRow(CType(f, ListFrm).ListCtl1.grdView, "WarehouseId", wh)
                                                              CType(f, ListFrm).ListCtl1.btnSelect.PerformClick()
                                                              If f.Visible Then f.Close() ' nothing to pick
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, POSLocationFrm)
                                                          frm.txtPOSName.Text = name
                                                          frm.qbWarehouse.QuickBrowse()
                                                          ' Focus is taken off every row before Insert adds
                                                          ' the counter row that is edited next.
                                                          frm.grdView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                                                          Ui.PressGridKey(frm.grdView, Keys.Insert)
                                                          ' The new counter row gets the code "K1", which the
                                                          ' saved location must keep.
                                                          CType(frm.grdView.GetFocusedRow(), POS.POSCounter).CounterCode = "K1"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          If frm.Visible Then frm.Close() ' refused
                                                      End Sub}
            lst.btnNew.PerformClick()
            ' The watcher's Errors list must stay empty through the whole nested flow.
            Assert.Empty(w.Errors)
        End Using
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "POSName", name), "POSId"))
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim loc = s.channel.POSLocationRow(id)
            Assert.Equal(wh, loc.WarehouseId)
            Assert.Equal("K1", loc.POSCounters.Single().CounterCode)
        End Using
    End Sub

    <Fact>
    Public Sub HeldReturn_RecalledAndPaidStaysAReturnAndIsRefunded()
        Dim no = NewProduct(4D, 5)
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Dim sessionId = CurrentSessionId()
        Scan(ctl, no)
        Pay(ctl)
        ' After a one-unit sale is paid, the cart is turned into a return of that unit and then
        ' held.
        ReturnOneOfSale(ctl, sessionId)
        Using w As New DialogWatcher
            ctl.btnSave.PerformClick()
        End Using
        Dim held As POS.Invoice
        Using s As New WCFServiceProvider
            held = s.channel.POSInvoicesPending(-1, -1, sessionId).Single()
        End Using
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim pf = CType(f, POSInvoicesPendingFrm)
                                                          Ui.FocusRow(pf.grdvInvoices, "InvoiceId", held.InvoiceId)
                                                          pf.btnOK.PerformClick()
                                                      End Sub}
            ' Recalling the held return puts it back in the cart for payment.
            ctl.btnPending.PerformClick()
        End Using
        Pay(ctl)
        Using s As New WCFServiceProvider
            Dim ret = s.channel.POSInvoiceRow(-1, held.InvoiceId)
            ' Once recalled and paid, the invoice is still a sales return and its payment is a
            ' refund.
            Assert.Equal(POS.psTransType.SalesReturn, ret.TransTypeId)
            Assert.Equal(POS.psTransType.Refund, s.channel.POSPaymentRow(ret.PaymentId).TransTypeId)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub OnAccount_ACustomerPayingPartLeavesTheRestOwed()
        Dim frm = OpenPOS(0D)
        Dim ctl = frm.PosCtrl1
        Dim sessionId = CurrentSessionId()
        ' One unit at 5, sold to customer 1, so the rest can stay owed.
        Scan(ctl, NewProduct(5D, 3))
        ctl.qbCustomer.EditValue = 1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim pf = TryCast(f, POSPaymentFrm)
                                                          ' The question whether the rest stays owed.
                                                          If pf Is Nothing Then f.DialogResult = DialogResult.Yes : Return
                                                          ' Only 2 of the 5 is paid in cash.
                                                          pf.grdvCartPayment.SetRowCellValue(Ui.FocusRow(pf.grdvCartPayment, "PaymentMethodId", 1), "Amount", 2D)
                                                          pf.btnDone.PerformClick()
                                                          If pf.Visible Then pf.Close() ' refused
                                                      End Sub}
            ctl.btnPay.PerformClick()
        End Using
        ' ToList takes a copy first, since closing a form changes OpenForms while it is being
        ' read.
        For Each r In Application.OpenForms.OfType(Of ReportViewerFrm)().ToList()
            r.Close()
        Next
        Using s As New WCFServiceProvider
            Dim inv = s.channel.POSInvoiceList(CompanyId, 1, Today, Today, False).Cast(Of POS.Invoice)().Single(Function(x) x.SessionId = sessionId)
            ' The total stays 5, and 5 − 2 = 3 remains owed.
            Assert.Equal({5D, 3D}, {inv.TotalAmount, inv.RemainingAmount})
        End Using
        frm.Close()
    End Sub

End Class
