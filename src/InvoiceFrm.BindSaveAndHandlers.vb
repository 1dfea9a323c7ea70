Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Inventory

''' <summary>
''' Sales and purchase invoices, returns and credit notes (TransType): a customer's or a vendor's, lines of products
''' or of accounts, posted into stock and a voucher on the server.
''' </summary>
Partial Public Class InvoiceFrm

#Region "Form Methods"

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' ProductListTarget is what QBrowseLists passes to the product browse; it starts at
            ' None for every invoice type.
            ProductListTarget = ProductListTargetEnum.None

            ' The party is a vendor on purchases; the warehouse, serials, pick list and barcodes belong to invoices
            ' that move stock, shipping to purchase invoices, and purchase orders too.
            RefName = If(IsPurchase(TransType), "coVendor", "coCustomer")
            ' Only purchases switch the label and the party browse to vendors; every other type
            ' keeps the customer set up in the designer.
            If IsPurchase(TransType) Then
                lblCustomer.SetRes("Vendor", ":")
                qbReference.QBType = ListType.Vendor
            End If
            ' MovesStock is evaluated once, and every stock-only control follows the same flag.
            Dim stock As Boolean = MovesStock(TransType)
            lblWarehouse.Visible = stock
            ddlWarehouse.Visible = stock
            colSerialNo.Visible = stock
            ' The picking list is offered only when stock goes out, so a stock-in type such as a
            ' purchase invoice never shows it.
            btnPickingList.Visible = stock AndAlso Not IsStockIn(TransType)
            btnBarcodePrint.Visible = stock
            btnPurchaseOrders.Visible = TransType = fnTransType.PurchaseInv
            tabShipping.PageVisible = TransType = fnTransType.PurchaseInv
            ' The per-line shipping cost column is shown only with the shipping tab, that is, on
            ' purchase invoices.
            colShippingCost.Visible = tabShipping.PageVisible

            ddlCurrency.FillLookup(LookupTypeEnum.Currency)
            ddlWarehouse.FillLookup(LookupTypeEnum.StockWarehouse, False, "", True, True, -1, -1, "")
            rdoPaymentType.FillLookup(LookupTypeEnum.PaymentType, False, "", True)
            ' Method 1 spreads the cost by value and 2 by quantity; btnShippingCostCalc_Click
            ' tests for 2, and ShowInvoice turns 0 into 1.
            ddlShippingCostMethod.FillLookupManual({New Model.Common.Lookup With {.LookupId = 1, .LookupName = Res.GetRes("ByValue", "")},
                                                    New Model.Common.Lookup With {.LookupId = 2, .LookupName = Res.GetRes("ByQuantity", "")}}, "LookupId", "LookupName")
            Using s As New WCFReference.WCFServiceProvider
                ' The tax cell stores a TaxId and shows its TaxCode from the company's tax list; a
                ' line without a tax shows blank.
                colTax.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit With {.DataSource = s.channel.TaxList(CurrentUser.CurrentCompany.CompanyId, False),
                                                                                                         .ValueMember = "TaxId", .DisplayMember = "TaxCode", .NullText = ""}
            End Using

            dtpInvoiceDate.FormatAsDate()
            dtpRecStartDate.FormatAsDate()
            dtpRecEndDate.FormatAsDate()
            txtSubTotal.FormatAsDecimal()
            txtDiscount.FormatAsDecimal()
            txtTotal.FormatAsDecimal()
            colUnitPrice.FormatAsDecimal()
            colLineTotal.FormatAsDecimal()
            qbReference.SetReqField()

            ' Documents and signatures are kept under "fnInvoice" and the invoice's id, while the
            ' schedule is keyed by the party's reference name set above.
            DocumentsCtrl1.RefName = "fnInvoice"
            SignatureCtrl1.RefName = "fnInvoice"
            ScheduleCtrl1.RefName = RefName
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' -1 is a new invoice of the form's type, dated today in the company's currency.
            If _RecordId <> -1 Then
                Using s As New WCFReference.WCFServiceProvider
                    ' obj is replaced by the stored invoice, lines included; ShowInvoice then
                    ' displays it.
                    obj = s.channel.InvoiceRow(_RecordId)
                End Using
            Else
                ' A new invoice takes the warehouse and payment type the combos already show, so
                ' after Save-and-new the last choice carries over.
                obj = New Invoice With {.InvoiceId = -1, .TransTypeId = TransType, .InvoiceDate = Today, .CurrencyId = CurrentUser.CurrentCompany.LCCurrencyId,
                                        .WarehouseId = CInt(ddlWarehouse.EditValue), .PaymentTypeId = CInt(rdoPaymentType.EditValue)}
            End If
            ShowInvoice()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Shows obj; a posted or cancelled invoice is read-only and can't be saved.</summary>
    Private Sub ShowInvoice()
        txtInvoiceNo.Text = obj.InvoiceNo
        txtAltInvoiceNo.Text = obj.AltInvoiceNo
        dtpInvoiceDate.DateTime = obj.InvoiceDate
        qbReference.EditValue = obj.RefId
        txtRefInfo.Text = obj.RefInfo
        ddlCurrency.EditValue = obj.CurrencyId
        txtLCRate.EditValue = obj.LCRate
        ' A warehouse id of 0 or less, which a non-stock invoice saves as -1, leaves the combo on
        ' its current choice instead of clearing it.
        If obj.WarehouseId > 0 Then ddlWarehouse.EditValue = obj.WarehouseId
        rdoPaymentType.EditValue = obj.PaymentTypeId
        ' This applies the same rule as the payment type's change handler, for an invoice being
        ' shown.
        tabPayments.PageVisible = obj.PaymentTypeId <> 1
        txtPONo.Text = obj.PONo
        txtVhrNo.Text = obj.VhrNo
        txtNote.Text = obj.Note
        txtConditions.Text = obj.Conditions
        txtDiscount.EditValue = obj.Discount
        txtShippingNo.Text = obj.ShippingNo
        txtShippingNote.Text = obj.ShippingNote
        txtShippingCost.EditValue = obj.ShippingCost
        ' A method of 0 is shown as 1, by value.
        ddlShippingCostMethod.EditValue = If(obj.ShippingCostMethodId > 0, obj.ShippingCostMethodId, 1)
        qbShippingRefId.EditValue = obj.ShippingRefId
        chkShippingSameRef.Checked = obj.ShippingSameRef
        chkIsRecurring.Checked = obj.IsRecurring
        ' Empty recurrence dates show the invoice's date; Save stores them only when the invoice
        ' recurs.
        dtpRecStartDate.DateTime = If(obj.RecStartDate, obj.InvoiceDate)
        txtRecEveryXMonths.Value = obj.RecEveryXMonths
        chkRecNeverExpires.Checked = obj.RecNeverExpires
        dtpRecEndDate.DateTime = If(obj.RecEndDate, obj.InvoiceDate)
        ' The deferred months are set before the totals are worked out below, so the schedule
        ' built when CalculateTotals sets the amount uses them.
        InvoiceDeferredCtrl1.StartDate = obj.DeferredStartDate
        InvoiceDeferredCtrl1.Months = obj.DeferredMonths

        grdLines.DataSource = obj.InvoiceItems
        grdLines.RefreshDataSource()
        ' The totals also hand the amount after discount to the deferred control and the payment
        ' schedule.
        CalculateTotals()
        DimensionsCtrl1.DimensionValues = obj.Dimensions
        DimensionsCtrl1.BindData()
        DocumentsCtrl1.RefId = obj.InvoiceId
        ' Documents are loaded only for a stored invoice; a new one or a duplicate starts with
        ' none.
        If obj.InvoiceId > 0 Then DocumentsCtrl1.BindData() Else DocumentsCtrl1.Clear()
        If obj.InvoiceId > 0 Then
            SignatureCtrl1.GetSignature(obj.InvoiceId)
        Else
            SignatureCtrl1.RefId = -1
            SignatureCtrl1.picSignature.Image = Nothing
        End If
        ' The payment schedule follows the party's line of the voucher, so it is kept when the invoice is posted.
        ScheduleCtrl1.RefId = If(obj.VhrItemId > 0, obj.RefId, -1)
        ' Without a voucher line the party is given as -1, so an unposted invoice shows no stored
        ' schedule.
        ScheduleCtrl1.VhrItemId = obj.VhrItemId
        ScheduleCtrl1.LCRateTrans = obj.LCRate
        ScheduleCtrl1.BindData()

        ' Only status 1 can be edited; every other status makes the whole invoice read-only.
        Dim IsDraft As Boolean = obj.StatusId = 1
        grdView.OptionsBehavior.Editable = IsDraft
        grdView.OptionsView.NewItemRowPosition = If(IsDraft, NewItemRowPosition.Bottom, NewItemRowPosition.None)
        ' These header editors share one ReadOnly switch. The browses and the embedded controls
        ' have their own switches, which are set below.
        For Each ed As BaseEdit In {txtAltInvoiceNo, dtpInvoiceDate, txtRefInfo, ddlCurrency, txtLCRate, ddlWarehouse, rdoPaymentType, txtPONo, txtNote, txtConditions, txtDiscount,
                                    txtShippingNo, txtShippingNote, txtShippingCost, chkShippingSameRef, chkIsRecurring, dtpRecStartDate, txtRecEveryXMonths, chkRecNeverExpires, dtpRecEndDate}
            ed.ReadOnly = Not IsDraft
        Next
        qbReference.QBEnabled = IsDraft
        qbShippingRefId.QBEnabled = IsDraft
        InvoiceDeferredCtrl1.IsReadOnly = Not IsDraft
        DimensionsCtrl1.IsReadOnly = Not IsDraft
        DocumentsCtrl1.DocumentsReadOnly = Not IsDraft
        ScheduleCtrl1.IsReadOnly = Not IsDraft

        DetailsBarCtl1.RecordInfo = obj.RecordInfo
        ' An invoice without a post date shows the current time with its status.
        DetailsBarCtl1.SetStatus(obj.StatusId, If(obj.PostDate, Now))
        ' A draft is shown as changed, so saving stays available; any other status is shown as
        ' saved.
        DetailsBarCtl1.SetMode(If(IsDraft, DetailsBarCtl.DocMode.Changed, DetailsBarCtl.DocMode.Saved))
        ' A stored invoice is titled with its type's resource text followed by its number in
        ' brackets.
        Me.Text = If(obj.InvoiceId > 0, $"{Res.GetRes(TransType.ToString(), "")} [{obj.InvoiceNo}]", Res.GetRes("[New]", ""))
    End Sub

    ''' <summary>The lines' total (quantity times price), less the discount; what is deferred and scheduled follows it.</summary>
    Private Sub CalculateTotals()
        ' Each line is rounded to 3 decimals before the sum, as in the line total column: 2.5 ×
        ' 1.2345 = 3.08625 counts as 3.086. Deleted lines stay in the list but are left out.
        Dim SubTotal As Decimal = obj.InvoiceItems.Where(Function(x) Not x.IsDeleted).Sum(Function(x) Math.Round(x.Quantity * x.UnitPrice, 3))
        txtSubTotal.EditValue = SubTotal
        ' For example, a subtotal of 100 and a discount of 5 give a total of 95, which is the
        ' amount deferred and scheduled.
        txtTotal.EditValue = SubTotal - CDec(txtDiscount.EditValue)
        InvoiceDeferredCtrl1.Amount = CDec(txtTotal.EditValue)
        ScheduleCtrl1.TotalAmount = CDec(txtTotal.EditValue)
    End Sub

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' The party is always required; the warehouse only for a type that moves stock, since the
        ' others save -1.
        If qbReference.EditValue <= 0 Then err.SetError(qbReference, Res.GetRes("RequiredField", ""))
        If MovesStock(TransType) AndAlso CInt(ddlWarehouse.EditValue) <= 0 Then err.SetError(ddlWarehouse, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Stores the invoice as a draft and, to post it, sends it again as posted: the server then moves its stock and
    ''' makes its voucher, and the payment schedule drawn up is kept against the voucher's line of the party.
    ''' </summary>
    Private Function Save(WithPost As Boolean) As Boolean
        Try
            If Not IsValidForm() Then Return False
            If WithPost Then
                ' Posting needs a GL account on every remaining line. The first line without one
                ' stops the save with a message naming its product, before anything is sent.
                For Each line In obj.InvoiceItems.Where(Function(x) Not x.IsDeleted)
                    If line.AccountId <= 0 Then
                        XtraMessageBox.Show(String.Format(Res.GetRes("LineHasNoGLAccount", ""), line.ProductName), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
                Next
            End If

            ' The header is copied from the controls into obj; the lines are already in obj
            ' through the grid's binding, deleted ones flagged.
            obj.TransTypeId = TransType
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.AltInvoiceNo = txtAltInvoiceNo.Text
            obj.InvoiceDate = dtpInvoiceDate.DateTime.Date
            obj.RefName = RefName
            obj.RefId = qbReference.EditValue
            obj.RefInfo = txtRefInfo.Text
            obj.CurrencyId = CInt(ddlCurrency.EditValue)
            obj.LCRate = CDec(txtLCRate.EditValue)
            ' A non-stock invoice is saved with warehouse -1, whatever the hidden combo holds.
            obj.WarehouseId = If(MovesStock(TransType), CInt(ddlWarehouse.EditValue), -1)
            obj.PaymentTypeId = CInt(rdoPaymentType.EditValue)
            obj.PONo = txtPONo.Text
            obj.Note = txtNote.Text
            obj.Conditions = txtConditions.Text
            obj.Discount = CDec(txtDiscount.EditValue)
            obj.ShippingNo = txtShippingNo.Text
            obj.ShippingNote = txtShippingNote.Text
            obj.ShippingCost = CDec(txtShippingCost.EditValue)
            obj.ShippingCostMethodId = CInt(ddlShippingCostMethod.EditValue)
            obj.ShippingRefId = qbShippingRefId.EditValue
            obj.ShippingSameRef = chkShippingSameRef.Checked
            obj.IsRecurring = chkIsRecurring.Checked
            ' The start date is kept only for a recurring invoice, and the end date only when that
            ' recurrence expires.
            obj.RecStartDate = If(chkIsRecurring.Checked, CType(dtpRecStartDate.DateTime.Date, Date?), Nothing)
            obj.RecEveryXMonths = CInt(txtRecEveryXMonths.Value)
            obj.RecNeverExpires = chkRecNeverExpires.Checked
            obj.RecEndDate = If(chkIsRecurring.Checked AndAlso Not chkRecNeverExpires.Checked, CType(dtpRecEndDate.DateTime.Date, Date?), Nothing)
            ' The control gives Nothing when there are no deferred months, so no start date is
            ' stored.
            obj.DeferredStartDate = InvoiceDeferredCtrl1.StartDate
            obj.DeferredMonths = InvoiceDeferredCtrl1.Months
            obj.Dimensions = DimensionsCtrl1.GetData()

            Using s As New WCFReference.WCFServiceProvider
                ' The first call always stores a draft and returns its id. To post, the same obj
                ' is sent a second time with IsPosted set, so a post that fails still leaves the
                ' draft and its id stored.
                obj.IsPosted = False
                _RecordId = s.channel.InvoiceSave(obj, CurrentUser.UserId)
                If WithPost Then
                    obj.IsPosted = True
                    s.channel.InvoiceSave(obj, CurrentUser.UserId)
                End If
            End Using
            ' Documents are saved under the id just returned, so those attached to a new invoice
            ' are stored with it.
            DocumentsCtrl1.SaveDocs(_RecordId)
            ' The schedule is saved only when obj carries a voucher line id, against that line and
            ' the party.
            If obj.VhrItemId > 0 Then
                ScheduleCtrl1.RefId = obj.RefId
                ScheduleCtrl1.VhrItemId = obj.VhrItemId
                ScheduleCtrl1.SaveData()
            End If
            ' obj is shown again as it is held here, without reading it back from the server.
            ShowInvoice()
            Return True
        Catch ex As Exception
            ' A post the server refused leaves the invoice a draft.
            obj.IsPosted = False
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>Prints the invoice (a saved one).</summary>
    Private Sub InvoicePrint(dest As FReport.ReportDestination)
        Try
            ' An invoice that hasn't been stored is not printed, and no message is shown.
            If obj.InvoiceId <= 0 Then Exit Sub
            Dim pars As New List(Of ReportParameter)
            pars.Add(New ReportParameter With {.ParameterName = "InvoiceId", .ParameterValue = obj.InvoiceId.ToString})
            FReport.Show(Text, "fnInvoiceRpt", pars, dest, "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Reopens (or cancels) the posted invoice on the server and shows it again.</summary>
    Private Sub UnPost(Cancel As Boolean)
        Try
            If obj.InvoiceId <= 0 Then Exit Sub
            ' Anything but Yes leaves the invoice untouched.
            If XtraMessageBox.Show(Res.GetRes("AreYouSure", ""), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Using s As New WCFReference.WCFServiceProvider
                s.channel.InvoiceUnPost(obj.InvoiceId, CurrentUser.UserId, Cancel)
            End Using
            ' The reload shows the status the server left, which also decides whether the invoice
            ' can be edited again.
            BindDataRow()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Shows the lines as they now are, with their totals, and lets the invoice be saved.</summary>
    Private Sub LinesChanged()
        grdLines.RefreshDataSource()
        CalculateTotals()
        ' Any change to the lines marks the document changed, so it can be saved.
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

    Private Sub RefreshFocusedRow()
        ' TryCast gives Nothing when no line is focused or the new-item row is, and callers test
        ' for that.
        FocusedRow = TryCast(grdView.GetRow(grdView.FocusedRowHandle), InvoiceItem)
    End Sub

    ''' <summary>The focused line, or a new one at the end when none is focused.</summary>
    Private Function LineToFill() As InvoiceItem
        RefreshFocusedRow()
        If FocusedRow Is Nothing Then
            ' A line added here gets a quantity of 1 and goes into obj's list; LinesChanged then
            ' shows it in the grid.
            FocusedRow = New InvoiceItem With {.Quantity = 1}
            obj.InvoiceItems.Add(FocusedRow)
        End If
        Return FocusedRow
    End Function

    ''' <summary>Fills a line from its product: names, price (the sales price on sales), and the product's account.</summary>
    Private Sub SetProduct(line As InvoiceItem, p As Product)
        line.ProductId = p.ProductId
        line.ProductNo = p.ProductNo
        line.ProductName = p.ProductName
        line.Description = p.ShortDescription
        ' Purchases keep the price already on the line; only the other types take the product's
        ' sales price.
        If Not IsPurchase(TransType) Then line.UnitPrice = p.SalesPrice
        ' A product without a service account leaves the line's account as it was, and posting
        ' still requires one.
        If p.ServiceAccountId > 0 Then
            line.AccountId = p.ServiceAccountId
            line.AccountName = QBrowse.GetQBText(ListType.Account, p.ServiceAccountId)
        End If
    End Sub

    ''' <summary>
    ''' F1 on a cell: the products to add (on a return, the lines of the invoice it gives back), the serial of an item in
    ''' stock, or the line's account.
    ''' </summary>
    Private Sub QBrowseLists()
        Select Case grdView.FocusedColumn.Name
            Case colProduct.Name, colProductNo.Name
                ' A return that moves stock takes its lines from the invoice it gives back. Any
                ' other return, or other type, browses products.
                If IsReturn(TransType) AndAlso MovesStock(TransType) Then
                    ' A purchase return picks from purchase invoices, and any other return from
                    ' sales invoices.
                    Dim rif As New ReturnItemsFrm With {.TransType = If(IsPurchase(TransType), fnTransType.PurchaseInvoice, fnTransType.SalesInvoice)}
                    If rif.ShowDialog() <> DialogResult.OK Then Exit Sub
                    ' The party is taken from the invoice given back, so the return goes to the
                    ' same customer or vendor.
                    qbReference.EditValue = rif.objInvoice.RefId
                    For Each i In rif.lstSelectedItems
                        ' ReturnOfInvoiceItemId links each line to the line it gives back;
                        ' ShowingEditor uses it to lock the product number and price.
                        obj.InvoiceItems.Add(New InvoiceItem With {.ProductId = i.ProductId, .ProductNo = i.ProductNo, .ProductName = i.ProductName, .Description = i.Description,
                                             .SerialNo = i.SerialNo, .Quantity = i.ReturnQuantity, .UnitPrice = i.UnitPrice, .TaxId = i.TaxId, .AccountId = i.AccountId,
                                             .AccountName = i.AccountName, .ReturnOfInvoiceItemId = i.InvoiceItemId})
                    Next
                Else
                    ' On purchases the vendor is passed to the browse; other types pass -1.
                    Dim rows = QBrowse.ShowListViewProducts(ProductListTarget, CInt(ddlWarehouse.EditValue), If(IsPurchase(TransType), qbReference.EditValue, -1))
                    If rows Is Nothing Then Exit Sub
                    ' The first product fills the focused line, each further one a new line.
                    Dim line = LineToFill()
                    For Each p In rows
                        If line Is Nothing Then
                            line = New InvoiceItem
                            obj.InvoiceItems.Add(line)
                        End If
                        SetProduct(line, p)
                        ' The quantity is at least 1: a product with 0 or a negative quantity gets
                        ' 1, and one with 3 keeps 3.
                        line.Quantity = Math.Max(p.Quantity, 1)
                        ' Clearing the line makes each later product add its own line. For
                        ' example, three products picked on a focused line fill it and add two
                        ' more.
                        line = Nothing
                    Next
                End If
            Case colSerialNo.Name
                Dim frm As New ItemListFrm With {.WarehouseId = CInt(ddlWarehouse.EditValue)}
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                Dim line = LineToFill()
                line.SerialNo = frm.SelectedItem.SerialNo
                ' The product is fetched only for a line that has none, so picking a serial on a
                ' product line keeps that product.
                If line.ProductId <= 0 Then
                    Using s As New WCFReference.WCFServiceProvider
                        SetProduct(line, s.channel.ProductRow(frm.SelectedItem.ProductId))
                    End Using
                End If
            Case colAccount.Name
                Dim QBR As QBrowseResult = QBrowse.ShowListView(ListType.Account, -1, -1, -1, -1, True)
                If QBR Is Nothing Then Exit Sub
                Dim line = LineToFill()
                line.AccountId = QBR.QValue
                line.AccountName = QBR.QText
            ' Other columns have no list, and the lines stay unchanged.
            Case Else
                Exit Sub
        End Select
        LinesChanged()
    End Sub

#End Region

#Region "Details bar"

    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' The details bar's event decides whether the save also posts.
        e.Succeded = Save(e.WithPost)
        If e.Succeded AndAlso e.SaveAndNew Then
            _RecordId = -1
            BindDataRow()
        End If
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_Print() Handles DetailsBarCtl1.Print
        InvoicePrint(FReport.ReportDestination.PrintToPrinter)
    End Sub

    Private Sub DetailsBarCtl1_PrintPreview() Handles DetailsBarCtl1.PrintPreview
        InvoicePrint(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>A new draft with the invoice's party, terms and lines.</summary>
    Private Sub DetailsBarCtl1_Duplicate() Handles DetailsBarCtl1.Duplicate
        ' Clearing the ids, number, status, post date, voucher and pick list makes the next save
        ' store a new draft instead of changing the original.
        _RecordId = -1
        DetailsBarCtl1.RecordId = -1
        obj.InvoiceId = -1
        obj.InvoiceNo = ""
        obj.StatusId = 1
        obj.PostDate = Nothing
        obj.VhrId = -1
        obj.VhrItemId = -1
        obj.VhrNo = ""
        obj.RecordInfo = Nothing
        obj.ItemPickList.Clear()
        For Each i In obj.InvoiceItems
            ' Each line gets -1 so that it is stored as a new line of the copy, not as a line of
            ' the original.
            i.InvoiceItemId = -1
        Next
        ' ShowInvoice then clears the documents and signature, because the id is -1, and opens the
        ' copy for editing as status 1.
        ShowInvoice()
    End Sub

    Private Sub DetailsBarCtl1_UnPost() Handles DetailsBarCtl1.UnPost
        UnPost(False)
    End Sub

    Private Sub DetailsBarCtl1_CancelTrans() Handles DetailsBarCtl1.CancelTrans
        UnPost(True)
    End Sub

#End Region

#Region "Lines"

    Private Sub grdView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
        ' A row started in the grid begins with a quantity of 1, like the lines added from the
        ' browses.
        If FocusedRow IsNot Nothing Then FocusedRow.Quantity = 1
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    ''' <summary>A product number typed (or scanned) fills the line from its product; every change counts in the totals.</summary>
    Private Sub grdView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdView.CellValueChanged
        Try
            Dim line = TryCast(grdView.GetRow(e.RowHandle), InvoiceItem)
            If line Is Nothing Then Exit Sub
            ' Only a non-empty product number starts a lookup; other edits only recount the
            ' totals.
            If e.Column Is colProductNo AndAlso Not String.IsNullOrEmpty(line.ProductNo) Then
                Dim p As Product
                Using s As New WCFReference.WCFServiceProvider
                    p = s.channel.ProductInfo(CurrentUser.CurrentCompany.CompanyId, -1, -1, CInt(ddlWarehouse.EditValue), line.ProductNo, "", "", CurrentLanguage.LanguageId)
                End Using
                If p Is Nothing Then
                    XtraMessageBox.Show(String.Format("Invalid Product# [{0}]", line.ProductNo), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' An unknown number leaves the line without a product but keeps what it
                    ' already holds.
                    line.ProductId = -1
                Else
                    SetProduct(line, p)
                End If
            End If
            LinesChanged()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdView.CustomUnboundColumnData
        If e.Column Is colLineTotal AndAlso e.IsGetData Then
            Dim line = CType(e.Row, InvoiceItem)
            ' The rounded total is also written back into the line, so the line holds what the
            ' grid shows.
            line.LineTotal = Math.Round(line.Quantity * line.UnitPrice, 3)
            e.Value = line.LineTotal
        End If
    End Sub

    ''' <summary>Deleted lines stay in the invoice, hidden, until it is saved.</summary>
    Private Sub grdView_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' The DataController maps the row's index in the list source to its InvoiceItem.
        Dim line = TryCast(CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow), InvoiceItem)
        If line IsNot Nothing AndAlso line.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            ' A read-only invoice ignores both Delete and F1.
            If Not grdView.OptionsBehavior.Editable Then Exit Sub
            RefreshFocusedRow()
            If e.KeyCode = Keys.Delete AndAlso FocusedRow IsNot Nothing Then
                ' The line is flagged, not removed: it stays in obj's list and goes to the server
                ' with the invoice.
                FocusedRow.IsDeleted = True
                LinesChanged()
            ElseIf e.KeyCode = Keys.F1 Then
                QBrowseLists()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The product and account are picked (F1), never typed; a serial only for a product; a returned line keeps the
    ''' product and price of the line it gives back.
    ''' </summary>
    Private Sub grdView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdView.ShowingEditor
        RefreshFocusedRow()
        Select Case grdView.FocusedColumn.Name
            Case colProduct.Name, colAccount.Name
                e.Cancel = True
            Case colSerialNo.Name
                ' A serial can only be typed on a line that has a product.
                e.Cancel = FocusedRow Is Nothing OrElse FocusedRow.ProductId <= 0
            Case colProductNo.Name, colUnitPrice.Name
                ' Lines with no focused row fall through as editable.
                e.Cancel = FocusedRow IsNot Nothing AndAlso FocusedRow.ReturnOfInvoiceItemId > 0
        End Select
    End Sub

#End Region

#Region "Header"

    Private Sub rdoPaymentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoPaymentType.SelectedIndexChanged
        ' Cash is settled at once; any other payment type is scheduled on the Payments tab.
        tabPayments.PageVisible = CInt(rdoPaymentType.EditValue) <> 1
        ' The type change alone marks the document changed.
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

    Private Sub txtLCRate_EditValueChanged(sender As Object, e As EventArgs) Handles txtLCRate.EditValueChanged
        ' The schedule takes the new rate straight away, as well as at the next ShowInvoice.
        ScheduleCtrl1.LCRateTrans = CDec(txtLCRate.EditValue)
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

    ''' <summary>The discount, within the user's discount policy, on the lines' total.</summary>
    Private Sub txtDiscount_DoubleClick(sender As Object, e As EventArgs) Handles txtDiscount.DoubleClick
        If txtDiscount.ReadOnly Then Exit Sub
        ' The dialog is given the subtotal before discount and the user whose policy limits the
        ' discount.
        Dim frm As New DiscountFrm With {.TotalAmount = CDec(txtSubTotal.EditValue), .CurrentUserId = CurrentUser.UserId}
        If frm.ShowDialog() = DialogResult.OK Then
            ' Only the dialog's amount is taken, and the total is worked out again at once.
            txtDiscount.EditValue = frm.txtDiscountAmount.Value
            CalculateTotals()
            DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
        End If
    End Sub

    Private Sub txtDiscount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiscount.KeyDown
        If e.KeyCode = Keys.F1 Then
            txtDiscount_DoubleClick(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            ' A discount typed in counts in the total when Enter is pressed; until then the total
            ' stays as it was.
            CalculateTotals()
        End If
    End Sub

    ''' <summary>Adds the pending lines of the purchase orders picked, with the order's number.</summary>
    Private Sub btnPurchaseOrders_Click(sender As Object, e As EventArgs) Handles btnPurchaseOrders.Click
        Try
            Dim frm As New PRItemsFrm With {.Target = FormEnum.EXPPo}
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
            For Each i In frm.SelectedItems
                ' Order lines come with no product or account: the requested quantity is used when
                ' positive, otherwise the remaining one, so posting needs an account picked for
                ' each line.
                obj.InvoiceItems.Add(New InvoiceItem With {.ProductName = i.ProductName, .Description = i.Description, .Quantity = If(i.ReqQuantity > 0, i.ReqQuantity, i.RemQuantity),
                                                           .UnitPrice = i.UnitPrice})
            Next
            ' The order number is filled in only when empty, from the first item picked.
            If txtPONo.Text = "" Then txtPONo.Text = frm.SelectedItems(0).TransNo
            LinesChanged()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Spreads the shipping cost over the lines, by their value or by their quantity; the last line takes what rounding leaves.</summary>
    Private Sub btnShippingCostCalc_Click(sender As Object, e As EventArgs) Handles btnShippingCostCalc.Click
        Dim lines = obj.InvoiceItems.Where(Function(x) Not x.IsDeleted).ToList()
        Dim byQuantity As Boolean = CInt(ddlShippingCostMethod.EditValue) = 2
        ' The basis is the quantity, or the unrounded quantity times price; deleted lines take no
        ' share.
        Dim total As Decimal = lines.Sum(Function(x) If(byQuantity, x.Quantity, x.Quantity * x.UnitPrice))
        Dim cost As Decimal = CDec(txtShippingCost.EditValue)
        Dim left As Decimal = cost
        For i As Integer = 0 To lines.Count - 1
            Dim basis As Decimal = If(byQuantity, lines(i).Quantity, lines(i).Quantity * lines(i).UnitPrice)
            ' For example, a cost of 10 over three lines of equal value gives 3.333 and 3.333, and
            ' the last line takes 10 − 6.666 = 3.334. With a total of 0, every line but the last
            ' gets 0 and the last gets the whole cost.
            lines(i).ShippingCost = If(i = lines.Count - 1, left, If(total = 0, 0, Math.Round(cost * basis / total, 3)))
            left -= lines(i).ShippingCost
        Next
        grdLines.RefreshDataSource()
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

    ''' <summary>The invoice's own vendor ships it, or another one picked below.</summary>
    Private Sub chkShippingSameRef_CheckedChanged(sender As Object, e As EventArgs) Handles chkShippingSameRef.CheckedChanged
        ' The other shipper's browse is shown only when the invoice's own party doesn't ship.
        pnlShippingRef.Visible = Not chkShippingSameRef.Checked
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        BarcodeLabelesPrint(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>Opens the voucher that posting the invoice made.</summary>
    Private Sub txtVhrNo_DoubleClick(sender As Object, e As EventArgs) Handles txtVhrNo.DoubleClick
        ' An invoice that has no voucher opens nothing.
        If obj.VhrId > 0 Then
            Dim frm As New VoucherFrm With {.VhrId = obj.VhrId}
            frm.Show()
        End If
    End Sub

#End Region

End Class
