Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO
Imports LORSAZO.Model
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' Sales and purchase invoices from the main window's drawer: lines saved, reopened and posted into stock and a
''' voucher; the party they need; reopening; the pick list and the signature of a saved invoice.
''' </summary>
<Collection("Server")>
Public Class InvoiceTests

    Private Const CustomerId As Integer = 1

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the licensed session is begun
    ''' before every test; the fixture argument ties the class to the server collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Each call makes its own warehouse with a random six-character suffix, so the stock a test
    ''' asserts starts from that test's own quantities and no other test in the collection moves it.
    ''' WarehouseId -1 asks for a new record, and the id WarehouseSave returns is passed on.
    ''' </summary>
    Private Shared Function NewWarehouse() As Integer
        Using s As New WCFServiceProvider
            Return s.channel.WarehouseSave(New Inventory.Warehouse With {.WarehouseId = -1, .WarehouseName = "Store " & Guid.NewGuid().ToString("N").Substring(0, 6), .IsActive = True,
                                                                         .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>A stocked product with its price and the stock at the warehouse; its number.</summary>
    Private Shared Function NewProduct(Price As Decimal, WarehouseId As Integer, Stock As Decimal) As String
        ' Eight random hex characters keep product numbers apart between runs; the name built from
        ' the number, "Item " & no, is what the grids and labels are later matched against.
        Dim no As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using s As New WCFServiceProvider
            ' The stock is given through StockLocation at the one warehouse, so the product's
            ' available quantity there starts at Stock.
            s.channel.ProductSave(New Inventory.Product With {.ProductId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .ProductNo = no, .ProductName = "Item " & no,
                .SalesPrice = Price, .SCMId = 2, .IsActive = True,
                .StockLocation = New List(Of Inventory.ItemLocation) From {New Inventory.ItemLocation With {.WarehouseId = WarehouseId, .Quantity = Stock}}}, PublicMdl.CurrentUser.UserId)
        End Using
        Return no
    End Function

    Private Shared Function Product(ProductNo As String, WarehouseId As Integer) As Inventory.Product
        Using s As New WCFServiceProvider
            ' The product is read back on each call rather than cached, so QtyAvailable reflects
            ' the server's stock after a save, post or unpost at that warehouse.
            Return s.channel.ProductInfo(PublicMdl.CurrentUser.CurrentCompany.CompanyId, -1, -1, WarehouseId, ProductNo, "", "", 1)
        End Using
    End Function

    ''' <summary>A line as the grid's new-item row makes it, filled by its product number and posting to account 40; its handle.</summary>
    Private Shared Function AddLine(frm As InvoiceFrm, ProductNo As String, Quantity As Decimal) As Integer
        ' AddNewRow is not public on ColumnView, so it is invoked by reflection to make the same
        ' row a user's typing in the new-item row makes; its return value is that row's handle,
        ' used by the SetRowCellValue calls below.
        Dim h = CInt(GetType(ColumnView).GetMethod("AddNewRow", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grdView, Nothing))
        ' The product number is set before the quantity so the form fills the line from the
        ' product first; the account set after it is what the line posts to.
        frm.grdView.SetRowCellValue(h, "ProductNo", ProductNo)
        frm.grdView.SetRowCellValue(h, "Quantity", Quantity)
        ' Account 40 is the one the sales test later expects to be credited in the voucher.
        frm.grdView.SetRowCellValue(h, "AccountId", 40)
        frm.grdView.SetRowCellValue(h, "AccountName", "Sales")
        Return h
    End Function

    ''' <summary>
    ''' Opens an invoice of the list (a new one, or InvoiceId's by double-click) and lets Fill drive it; the program's
    ''' other dialogs it opens go to Other, when given, else are answered No.
    ''' </summary>
    Private Shared Sub OpenInvoice(FormCode As String, Fill As Action(Of InvoiceFrm), Optional InvoiceId As Integer = -1, Optional Other As Action(Of Form) = Nothing)
        ' OpenFromDrawer gives back the list form, whose list control supplies the New button and
        ' the grid to double-click.
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer(FormCode), ListFrm).ListCtl1
        ' Each form the watcher reports goes to exactly one branch: the invoice form to Fill, any
        ' other form to Other when it is given, else that form is answered No.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is InvoiceFrm Then
                                                              Fill(CType(f, InvoiceFrm))
                                                          ElseIf Other IsNot Nothing Then
                                                              Other(f)
                                                          Else
                                                              f.DialogResult = DialogResult.No
                                                          End If
                                                          ' Whatever a handler leaves open is closed here,
                                                          ' e.g. an invoice form whose save was refused, so no
                                                          ' form outlives the handler.
                                                          If f.Visible Then f.Close()
                                                      End Sub}
            ' An InvoiceId of -1 means a new invoice through the New button; any other id is
            ' opened by double-clicking its row in the list.
            If InvoiceId = -1 Then lst.btnNew.PerformClick() Else Ui.DoubleClickRow(lst.grdView, "InvoiceId", InvoiceId)
        End Using
        ' The list form is closed last, after the watcher has been disposed.
        lst.ParentForm.Close()
    End Sub

    ''' <summary>An invoice of one line, of the seeded customer (or vendor 1), posted as the form posts it.</summary>
    Private Shared Function PostedInvoice(TransType As fnTransType, WarehouseId As Integer, Line As InvoiceItem, Optional Discount As Decimal = 0) As Invoice
        ' RefId is CustomerId whatever TransType is, and IsPosted is True at the save, so the
        ' invoice is posted as it is stored; LCRate 1 makes local values equal the invoice's own.
        Dim inv As New Invoice With {.InvoiceId = -1, .TransTypeId = TransType, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .InvoiceDate = Today, .RefId = CustomerId,
                                     .WarehouseId = WarehouseId, .LCRate = 1, .Discount = Discount, .IsPosted = True, .InvoiceItems = New List(Of InvoiceItem) From {Line}}
        Using s As New WCFServiceProvider
            s.channel.InvoiceSave(inv, PublicMdl.CurrentUser.UserId)
        End Using
        ' The same object that was saved is returned; callers read its InvoiceNo and InvoiceId.
        Return inv
    End Function

    <Fact>
    Public Sub SalesInvoiceJob_TwoLinesSavedReopenedAndPostedTakeTheStockAndMakeTheVoucher()
        Dim w = NewWarehouse()
        ' Product a sells at 10 with 5 in stock and product b at 6 with 3, so the two lines below
        ' make 2 × 10 + 1 × 6 = 26.
        Dim a = NewProduct(10D, w, 5D), b = NewProduct(6D, w, 3D)
        Dim id As Integer = -1
        OpenInvoice("SalesInvoice", Sub(frm)
                                        frm.qbReference.EditValue = CustomerId
                                        frm.ddlWarehouse.EditValue = w
                                        AddLine(frm, a, 2D)
                                        AddLine(frm, b, 1D)
                                        Assert.Equal(26D, CDec(frm.txtTotal.EditValue))
                                        frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                        ' _RecordId is read after Save and Close, and it is
                                        ' positive only when the save went through.
                                        id = frm._RecordId
                                    End Sub)
        Assert.True(id > 0)
        ' Saving without posting leaves a's stock at 5.
        Assert.Equal(5D, Product(a, w).QtyAvailable)

        OpenInvoice("SalesInvoice", Sub(frm)
                                                    Assert.Equal(2, frm.grdView.DataRowCount)
                                                    Assert.Equal("Item " & a, frm.grdView.GetRowCellValue(0, "ProductName"))
                                                    Assert.Equal(26D, CDec(frm.txtTotal.EditValue))
                                                    Assert.StartsWith("SI-", frm.txtInvoiceNo.Text)
                                                    frm.DetailsBarCtl1.btnPost.PerformClick()
                                                End Sub, id)
        ' Posting takes the lines out of stock: a goes from 5 to 3 and b from 3 to 2.
        Assert.Equal(3D, Product(a, w).QtyAvailable)
        Assert.Equal(2D, Product(b, w).QtyAvailable)
        Using s As New WCFServiceProvider
            Dim inv = s.channel.InvoiceRow(id)
            Assert.True(inv.IsPosted)
            Assert.Equal("Al Noor Trading", inv.RefFullName)
            ' The posted invoice carries the id of its voucher, and the voucher's SourceNo points
            ' back to the invoice number.
            Dim v = s.channel.VhrRow(inv.VhrId, PublicMdl.CurrentUser.UserId)
            Assert.True(v.IsPosted)
            Assert.Equal(inv.InvoiceNo, v.SourceNo)
            ' The customer owes the total; the sales account takes it.
            Assert.Equal(26D, v.VhrItems.Single(Function(x) x.AccountTypeId = 1 AndAlso x.RefId = CustomerId).LCDebit)
            Assert.Equal(26D, v.VhrItems.Single(Function(x) x.AccountId = 40).LCCredit)
            ' The sales report lists its lines at their local value.
            Dim rpt = CType(Ui.OpenFromDrawer("SalesPurchaseReportFrm"), SalesPurchaseReportFrm)
            rpt.btnApply.PerformClick()
            ' The report table holds the rows of every invoice, so they are filtered down to this
            ' invoice's number before being summed.
            Dim rows = CType(rpt.grdList.DataSource, DataTable).Select($"InvoiceNo = '{inv.InvoiceNo}'")
            rpt.Close()
            ' The report lines sum to 20 + 6 = 26, the voucher's total.
            Assert.Equal(26D, rows.Sum(Function(r) CDec(r("LCLineTotal"))))
            Assert.Equal("Al Noor Trading", rows(0)("RefName"))
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseInvoiceJob_PostedRaisesTheStockAndCreditsTheVendorWithTheShippingUntilReopened()
        Dim w = NewWarehouse()
        Dim a = NewProduct(10D, w, 1D)
        Dim id As Integer = -1
        OpenInvoice("PurchaseInvoice", Sub(frm)
                                           ' QuickBrowse opens the vendor list, which is handed to
                                           ' the Other handler below and picks vendor 2.
                                           frm.qbReference.QuickBrowse()
                                           Assert.Equal("Al Noor Equipment", frm.qbReference.QBText)
                                           frm.ddlWarehouse.EditValue = w
                                           ' Four units at a unit price of 5 make a line of 20;
                                           ' the product's sales price of 10 is overridden.
                                           Dim h = AddLine(frm, a, 4D)
                                           frm.grdView.SetRowCellValue(h, "UnitPrice", 5D)
                                           ' The line's account picked by F1 in its cell.
                                           frm.grdView.FocusedColumn = frm.colAccount
                                           ' F1 in the account cell opens the account list, which
                                           ' goes to the same Other handler.
                                           Ui.PressGridKey(frm.grdView, Keys.F1)
                                           frm.txtDiscount.EditValue = 2D
                                           frm.XtraTabControl2.SelectedTabPage = frm.tabShipping
                                           frm.txtShippingCost.EditValue = 3D
                                           ' With a discount of 2 and shipping of 3, the vendor is
                                           ' credited 20 − 2 + 3 = 21, as asserted below.
                                           frm.btnShippingCostCalc.PerformClick()
                                           ' The invoice is posted without a prior save, so
                                           ' _RecordId is read after Post.
                                           frm.DetailsBarCtl1.btnPost.PerformClick()
                                           id = frm._RecordId
                                       End Sub,, Sub(f)
                                                     ' The vendor, then the account.
                                                     Dim lst = CType(f, ListFrm).ListCtl1
                                                     ' One handler serves both lists: FocusRow returns a
                                                     ' negative handle when no row has VendorId 2, which
                                                     ' is how the account list falls through to account
                                                     ' 35.
                                                     If Ui.FocusRow(lst.grdView, "VendorId", 2) < 0 Then Ui.FocusRow(lst.grdView, "AccountId", 35)
                                                     lst.btnSelect.PerformClick()
                                                 End Sub)
        ' Posting the purchase raises the stock from 1 to 1 + 4 = 5.
        Assert.Equal(5D, Product(a, w).QtyAvailable)
        Using s As New WCFServiceProvider
            Dim inv = s.channel.InvoiceRow(id)
            Assert.True(inv.IsPosted)
            Dim v = s.channel.VhrRow(inv.VhrId, PublicMdl.CurrentUser.UserId)
            ' The vendor line (account type 5, party 2) and account 35 each carry the full 21.
            Assert.Equal(21D, v.VhrItems.Single(Function(x) x.AccountTypeId = 5 AndAlso x.RefId = 2).LCCredit)
            Assert.Equal(21D, v.VhrItems.Single(Function(x) x.AccountId = 35).LCDebit)
            ' A posted invoice is refused a second save by the service, which raises a fault.
            Assert.ThrowsAny(Of ServiceModel.FaultException)(Sub() s.channel.InvoiceSave(inv, PublicMdl.CurrentUser.UserId))
            s.channel.InvoiceUnPost(id, PublicMdl.CurrentUser.UserId, False)
            ' Unposting undoes the posting: the stock goes back to 1, the status to 1 and the
            ' voucher leaves the voucher list.
            Assert.Equal(1D, Product(a, w).QtyAvailable)
            Assert.Equal(1, s.channel.InvoiceRow(id).StatusId)
            Assert.DoesNotContain(s.channel.VhrList(inv.CompanyId, PublicMdl.CurrentUser.UserId, Nothing, Nothing, False).Cast(Of Voucher)(), Function(x) x.VhrId = inv.VhrId)
        End Using
    End Sub

    <Fact>
    Public Sub SalesReturn_OfAPostedInvoicesLinePickedByItsNumberBringsTheStockBack()
        Dim w = NewWarehouse()
        Dim a = NewProduct(10D, w, 5D)
        ' Selling 3 of the 5 in stock leaves 2, asserted next.
        Dim sale = PostedInvoice(fnTransType.SalesInv, w, New InvoiceItem With {.ProductId = Product(a, w).ProductId, .Quantity = 3, .UnitPrice = 10D, .AccountId = 40})
        Assert.Equal(2D, Product(a, w).QtyAvailable)
        OpenInvoice("ReturnSales", Sub(frm)
                                       frm.ddlWarehouse.EditValue = w
                                       frm.grdView.FocusedColumn = frm.colProduct
                                       ' RaiseKeyDown is not public, so F1 in the product column
                                       ' is raised by reflection; it opens the return-items form,
                                       ' which the Other handler fills.
                                       GetType(ColumnView).GetMethod("RaiseKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grdView, {New KeyEventArgs(Keys.F1)})
                                       ' The customer is taken from the invoice whose line was
                                       ' picked, since no customer was set on the return.
                                       Assert.Equal(CustomerId, frm.qbReference.EditValue)
                                       ' The total is the returned 2 units at the sale's price of
                                       ' 10.
                                       Assert.Equal(20D, CDec(frm.txtTotal.EditValue))
                                       frm.DetailsBarCtl1.btnPost.PerformClick()
                                   End Sub,, Sub(f)
                                                 Dim rf = CType(f, ReturnItemsFrm)
                                                 rf.txtSearch.Text = sale.InvoiceNo
                                                 rf.btnFind.PerformClick()
                                                 ' Two of the three units sold are returned; the row
                                                 ' must also be selected for OK to take it.
                                                 rf.grdView.SetRowCellValue(0, "ReturnQuantity", 2D)
                                                 rf.grdView.SelectRow(0)
                                                 rf.btnOK.PerformClick()
                                             End Sub)
        ' The return adds the 2 units back: 2 + 2 = 4.
        Assert.Equal(4D, Product(a, w).QtyAvailable)
        Using s As New WCFServiceProvider
            ' What is left to return of the line.
            Assert.Equal("1", s.channel.InvoiceRow(sale.InvoiceId).InvoiceItems(0).EligibleToReturn)
        End Using
    End Sub

    <Fact>
    Public Sub Invoice_WithNoCustomerIsRefused()
        Dim before As Integer
        Using s As New WCFServiceProvider
            ' The count of AR invoices is taken first, so the refusal can be checked by the count
            ' staying the same.
            before = s.channel.InvoiceList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, fnTransType.ARInv, Nothing, Nothing, True).Count
        End Using
        OpenInvoice("ARInvoice", Sub(frm)
                                     ' An AR invoice carries no warehouse, so its warehouse box is
                                     ' hidden.
                                     Assert.False(frm.ddlWarehouse.Visible)
                                     frm.txtNote.Text = "No customer"
                                     frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                     ' A refused save leaves the form open with _RecordId still
                                     ' -1; the handler in OpenInvoice then closes it.
                                     Assert.True(frm.Visible)
                                     Assert.Equal(-1, frm._RecordId)
                                 End Sub)
        Using s As New WCFServiceProvider
            Assert.Equal(before, s.channel.InvoiceList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, fnTransType.ARInv, Nothing, Nothing, True).Count)
        End Using
    End Sub

    <Fact>
    Public Sub PrintsPickingListAndSignature_OfASavedInvoice()
        Dim w = NewWarehouse()
        Dim a = NewProduct(10D, w, 5D)
        Dim id As Integer = -1
        OpenInvoice("SalesInvoice", Sub(frm)
                                        frm.qbReference.EditValue = CustomerId
                                        frm.ddlWarehouse.EditValue = w
                                        ' The invoice is only saved, so the product's 5 units stay
                                        ' in stock for the pick list to show.
                                        AddLine(frm, a, 2D)
                                        frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                        id = frm._RecordId
                                    End Sub)
        Dim picked As Boolean, signed As Boolean, labels As String = ""
        OpenInvoice("SalesInvoice", Sub(frm)
                                        ' The invoice's print, and a label for each unit of its lines.
                                        frm.DetailsBarCtl1.btnPreview.PerformClick()
                                        ' The preview's text has to contain the invoice number
                                        ' shown on the form.
                                        Assert.Contains(frm.txtInvoiceNo.Text, PreviewedText())
                                        frm.btnBarcodePrint.PerformClick()
                                        ' The label preview's text is kept and checked after the
                                        ' form closes.
                                        labels = PreviewedText()
                                        frm.btnPickingList.PerformClick()
                                        ' OnDoubleClick is protected on Control, so the signature
                                        ' box's double-click is raised by reflection; it opens the
                                        ' signature form.
                                        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.SignatureCtrl1.picSignature, {EventArgs.Empty})
                                    End Sub, id,
                    Sub(f)
                        If TypeOf f Is ItemPickListFrm Then
                            Dim pl = CType(f, ItemPickListFrm)
                            ' The pick list shows the 2 ordered against the 5 still available, in
                            ' the single warehouse of the invoice.
                            Assert.Equal(2, CInt(pl.grdvProducts.GetRowCellValue(0, "Quantity")))
                            Assert.Equal(5D, CDec(pl.grdvProducts.GetRowCellValue(0, "AvailableQuantity")))
                            Assert.Equal(1, pl.grdvWarehouse.DataRowCount)
                            picked = True
                        ElseIf TypeOf f Is SignatureFrm Then
                            Dim sf = CType(f, SignatureFrm)
                            Assert.Equal("accounts@alnoor.example", sf.txtEmail.Text)
                            sf.chkSendEmail.Checked = True
                            ' Sending the request with the email option checked stores a signature
                            ' request for the invoice, read back below.
                            sf.btnSendSignRequest.PerformClick()
                            signed = True
                        End If
                    End Sub)
        ' One label per unit: the line of 2 units puts the product's name twice in the labels'
        ' text.
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(labels, "Item " & a).Count)
        Assert.True(picked)
        Assert.True(signed)
        Using s As New WCFServiceProvider
            ' The request is looked up by the invoice table's name and the invoice id, and it must
            ' already have a GUID.
            Dim sig = s.channel.SignatureRow("fnInvoice", id, "")
            Assert.Equal(1, sig.StatusId)
            Assert.False(String.IsNullOrEmpty(sig.SignatureGUID))
        End Using
        ' Reopened while the request waits, the invoice shows no signature yet.
        Dim image As Object = 0
        OpenInvoice("SalesInvoice", Sub(frm) image = frm.SignatureCtrl1.picSignature.Image, id)
        Assert.Null(image)
    End Sub

End Class
