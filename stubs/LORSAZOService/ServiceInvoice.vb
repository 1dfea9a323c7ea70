' Part of the replacement for the LORSAZO application server (the real one can't be had here): sales and purchase
' invoices - numbering, posting (the voucher they make and the stock they move), reopening and cancelling - their pick
' list and prints, and the signatures of documents.
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Inventory

Partial Public Class Service

#Region "Invoices"

    ''' <summary>The invoices of one type of the company in the period.</summary>
    Public Function InvoiceList(CompanyId As Integer, FnTransType As fnTransType, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.InvoiceList
        Return New ObjectList(XList(Of List(Of Invoice))("InvoiceList", CompanyId, FnTransType, FromDate, ToDate, WithDeleted).Where(Function(x) x.TransTypeId = FnTransType))
    End Function

    ''' <summary>An invoice with, on each line, what may still be returned: its quantity less the posted returns of it.</summary>
    Public Function InvoiceRow(InvoiceId As Integer) As Invoice Implements ISCOBALService.InvoiceRow
        Dim inv = XRow(Of Invoice)("InvoiceRow", InvoiceId)
        If inv Is Nothing Then Return Nothing
        Dim returned = Store.List(Of Invoice)(Function(x) x.IsPosted AndAlso IsReturn(x.TransTypeId)).SelectMany(Function(x) x.InvoiceItems).ToList()
        For Each i In inv.InvoiceItems
            Dim itemId = i.InvoiceItemId
            i.EligibleToReturn = (i.Quantity - returned.Where(Function(r) r.ReturnOfInvoiceItemId = itemId).Sum(Function(r) r.Quantity)).ToString(Globalization.CultureInfo.InvariantCulture)
        Next
        Return inv
    End Function

    Private Shared Function InvoicePrefix(TransType As fnTransType) As String
        Select Case TransType
            Case fnTransType.ARInv : Return "ARI"
            Case fnTransType.ARCR : Return "ARC"
            Case fnTransType.APInv : Return "API"
            Case fnTransType.APCR : Return "APC"
            Case fnTransType.SalesInv : Return "SI"
            Case fnTransType.PurchaseInv : Return "PI"
            Case fnTransType.ReturnSales : Return "RS"
            Case fnTransType.ReturnPurchase : Return "RP"
            Case Else : Return "RC"
        End Select
    End Function

    ''' <summary>The stored customer or vendor of the invoice, or Nothing (also while no vendor record class exists).</summary>
    Private Shared Function InvoiceParty(Inv As Invoice) As Object
        Try
            Dim s = Store.Records(ListClass(If(IsPurchase(Inv.TransTypeId), ListType.Vendor, ListType.Customer), Nothing)).FirstOrDefault(Function(r) r.Key = Inv.RefId)
            Return If(s Is Nothing, Nothing, s.Rec)
        Catch ex As FaultException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the invoice as a draft: its live lines (a new one gets the next line id; each its quantity times its price)
    ''' and picks, its totals (the lines less the discount) and its party's name; a new one gets the next number of its
    ''' type. One sent as posted is then posted. A posted invoice can't change.
    ''' </summary>
    Public Function InvoiceSave(ByRef Inv As Invoice, UserId As Integer) As Integer Implements ISCOBALService.InvoiceSave
        Dim id = Inv.InvoiceId
        Dim old = Store.List(Of Invoice)(Function(x) x.InvoiceId = id AndAlso id > 0).FirstOrDefault()
        If old IsNot Nothing AndAlso old.StatusId = 2 Then Throw New FaultException("The invoice is posted and can't be changed.")
        Dim stored = Store.List(Of Invoice)()
        Dim lastItem = stored.SelectMany(Function(x) x.InvoiceItems).Select(Function(x) x.InvoiceItemId).DefaultIfEmpty(0).Max()
        Dim lastPick = stored.SelectMany(Function(x) x.ItemPickList).Select(Function(x) x.PickId).DefaultIfEmpty(0).Max()
        Inv.InvoiceItems = Inv.InvoiceItems.Where(Function(x) Not x.IsDeleted).ToList()
        For Each i In Inv.InvoiceItems
            If i.InvoiceItemId <= 0 Then lastItem += 1 : i.InvoiceItemId = lastItem
            i.LineTotal = Math.Round(i.Quantity * i.UnitPrice, 3)
        Next
        Inv.ItemPickList = Inv.ItemPickList.Where(Function(x) Not x.IsDeleted).ToList()
        For Each p In Inv.ItemPickList.Where(Function(x) x.PickId <= 0)
            lastPick += 1 : p.PickId = lastPick
        Next
        Inv.SubTotal = Inv.InvoiceItems.Sum(Function(x) x.LineTotal)
        Inv.Total = Inv.SubTotal - Inv.Discount
        Dim party = InvoiceParty(Inv)
        Inv.RefFullName = If(party Is Nothing, "", RecordName(party))
        Inv.InvoiceNo = If(old Is Nothing, Nothing, old.InvoiceNo)
        Dim post = Inv.IsPosted
        Inv.IsPosted = False : Inv.StatusId = 1 : Inv.PostDate = Nothing
        Inv.InvoiceId = CInt(SaveRecord(Inv, UserId))
        If String.IsNullOrEmpty(Inv.InvoiceNo) Then
            Dim t = Inv.TransTypeId
            Inv.InvoiceNo = String.Format("{0}-{1:00000}", InvoicePrefix(t), Store.Records(GetType(Invoice)).Where(Function(s) CType(s.Rec, Invoice).TransTypeId = t).Count())
            SaveRecord(Inv, UserId)
        End If
        If post Then PostInvoice(Inv, UserId)
        Return Inv.InvoiceId
    End Function

    Private Shared Function VhrLine(TypeId As Integer, RefId As Integer, AccountId As Integer, Name As String, Amount As Decimal, LCAmount As Decimal, IsDebit As Boolean, Inv As Invoice) As VoucherItem
        Dim a = Store.List(Of Account)(Function(x) x.AccountId = AccountId).FirstOrDefault()
        Dim l As New VoucherItem With {.AccountTypeId = TypeId, .RefId = RefId, .AccountId = AccountId, .AccountName = Name, .CurrencyId = Inv.CurrencyId,
                                       .LCRate = Inv.LCRate, .LCRateTrns = Inv.LCRate, .Description = Inv.InvoiceNo, .ExchDate = Inv.InvoiceDate}
        If a IsNot Nothing Then l.AccountNo = a.AccountNo : l.GLAccountName = a.AccountName : l.ADConditionId = a.ADConditionId
        If IsDebit Then l.Debit = Amount : l.LCDebit = LCAmount Else l.Credit = Amount : l.LCCredit = LCAmount
        Return l
    End Function

    ''' <summary>The cost of a product's free stock, per unit.</summary>
    Private Shared Function AverageCost(ProductId As Integer) As Decimal
        Dim items = Store.List(Of Item)(Function(i) i.ProductId = ProductId AndAlso i.StatusId = ItemAvailable AndAlso i.Quantity > 0)
        Dim qty = items.Sum(Function(i) i.Quantity)
        Return If(qty = 0, 0, Math.Round(items.Sum(Function(i) i.Quantity * i.UnitCostFromTrans) / qty, 3))
    End Function

    ''' <summary>
    ''' Posts a stored draft. Its voucher: one line per account of its lines (with their shipping cost), the discount taken
    ''' from them in proportion, against its party (and the shipping's vendor, when another); the party is credited when
    ''' stock comes in. Then its stocked products move in or out of its warehouse, coming in at their cost with shipping,
    ''' going out at the average cost.
    ''' </summary>
    Private Sub PostInvoice(Inv As Invoice, UserId As Integer)
        Dim stockIn = IsStockIn(Inv.TransTypeId)
        Dim rate = If(Inv.LCRate = 0, 1D, Inv.LCRate)
        Dim lines As New List(Of VoucherItem)
        Dim groups = Inv.InvoiceItems.GroupBy(Function(x) x.AccountId).ToList()
        Dim discount = Inv.Discount
        For n As Integer = 0 To groups.Count - 1
            Dim amount = groups(n).Sum(Function(x) x.LineTotal)
            Dim share = If(n = groups.Count - 1, discount, If(Inv.SubTotal = 0, 0, Math.Round(Inv.Discount * amount / Inv.SubTotal, 3)))
            discount -= share
            amount += groups(n).Sum(Function(x) x.ShippingCost) - share
            If amount <> 0 Then lines.Add(VhrLine(0, groups(n).Key, groups(n).Key, groups(n).First().AccountName, amount, Math.Round(amount * rate, 3), stockIn, Inv))
        Next
        ' The party's side takes the local amount of the lines' side, so that the voucher balances after rounding.
        Dim lcLines = lines.Sum(Function(x) x.LCDebit + x.LCCredit)
        Dim shipping = Inv.InvoiceItems.Sum(Function(x) x.ShippingCost)
        Dim lcShipping As Decimal = 0
        If Inv.ShippingRefId > 0 AndAlso Not Inv.ShippingSameRef AndAlso shipping <> 0 Then
            lcShipping = Math.Round(shipping * rate, 3)
            lines.Insert(0, VhrLine(5, Inv.ShippingRefId, 0, "", shipping, lcShipping, Not stockIn, Inv))
            shipping = 0
        End If
        Dim party = InvoiceParty(Inv)
        Dim partyAccount = If(party Is Nothing, Nothing, GetMember(party, "AccountId"))
        lines.Insert(0, VhrLine(If(IsPurchase(Inv.TransTypeId), 5, 1), Inv.RefId, If(partyAccount Is Nothing, 0, CInt(partyAccount)), Inv.RefFullName,
                                Inv.Total + shipping, lcLines - lcShipping, Not stockIn, Inv))
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = Inv.CompanyId, .VhrDate = Inv.InvoiceDate, .IsPosted = True, .Note = Inv.Note, .SourceName = "fnInvoice",
                                   .SourceId = Inv.InvoiceId, .SourceNo = Inv.InvoiceNo, .SourceDate = Inv.InvoiceDate, .SourceTransTypeId = CInt(Inv.TransTypeId),
                                   .VhrItems = New ComponentModel.BindingList(Of VoucherItem)(lines)}
        VhrSave(v)
        If MovesStock(Inv.TransTypeId) Then
            For Each l In Inv.InvoiceItems.Where(Function(x) x.ProductId > 0)
                Dim pid = l.ProductId
                Dim p = Store.List(Of Product)(Function(x) x.ProductId = pid).FirstOrDefault()
                If p Is Nothing OrElse Not IsStocked(p) Then Continue For
                Dim cost = If(stockIn, If(l.Quantity = 0, 0, Math.Round((l.LineTotal + l.ShippingCost) * rate / l.Quantity, 3)), AverageCost(pid))
                Store.Save(New Item With {.ProductId = pid, .WarehouseId = Inv.WarehouseId, .Quantity = If(stockIn, l.Quantity, -l.Quantity), .StatusId = ItemAvailable,
                           .SerialNo = l.SerialNo, .UnitCostFromTrans = cost, .TransId = Inv.InvoiceId, .TransTypeId = CInt(Inv.TransTypeId),
                           .TransTypeName = Inv.TransTypeId.ToString(), .TransNo = Inv.InvoiceNo, .TransDate = Inv.InvoiceDate})
            Next
        End If
        Inv.VhrId = v.VhrId : Inv.VhrNo = v.VhrNo : Inv.VhrItemId = v.VhrItems(0).VhrItemId
        Inv.IsPosted = True : Inv.StatusId = 2 : Inv.PostDate = Now
        SaveRecord(Inv, UserId)
    End Sub

    ''' <summary>Reopens a posted invoice as a draft, or cancels it: the stock it moved and its voucher go.</summary>
    Public Sub InvoiceUnPost(InvoiceId As Integer, UserId As Integer, Cancel As Boolean) Implements ISCOBALService.InvoiceUnPost
        Dim inv = Store.List(Of Invoice)(Function(x) x.InvoiceId = InvoiceId).FirstOrDefault()
        If inv Is Nothing OrElse inv.StatusId <> 2 Then Throw New FaultException("The invoice is not posted.")
        For Each s In Store.Records(GetType(Item)).Where(Function(r) CType(r.Rec, Item).TransId = InvoiceId AndAlso CType(r.Rec, Item).TransNo = inv.InvoiceNo).ToList()
            Store.Delete(GetType(Item), s.Key)
        Next
        If inv.VhrId > 0 Then Store.SetDeleted(GetType(Voucher), inv.VhrId, True)
        inv.IsPosted = False : inv.StatusId = If(Cancel, 3, 1) : inv.PostDate = If(Cancel, Now, CType(Nothing, Date?))
        inv.VhrId = -1 : inv.VhrItemId = -1 : inv.VhrNo = ""
        SaveRecord(inv, UserId)
    End Sub

#End Region

#Region "Pick list and prints"

    Private Shared Function InvoiceProducts(InvoiceId As Integer) As List(Of IGrouping(Of Integer, InvoiceItem))
        Dim inv = Store.List(Of Invoice)(Function(x) x.InvoiceId = InvoiceId AndAlso InvoiceId > 0).FirstOrDefault()
        If inv Is Nothing Then Return New List(Of IGrouping(Of Integer, InvoiceItem))
        Return inv.InvoiceItems.Where(Function(x) x.ProductId > 0).GroupBy(Function(x) x.ProductId).ToList()
    End Function

    ''' <summary>
    ''' The products an invoice needs (sales orders and stock transactions have none stored): how many, how many are free
    ''' and how many its pick list still lacks.
    ''' </summary>
    Public Function ProductBreakdown(SalesOrderId As Integer, InvoiceId As Integer, TransId As Integer) As List(Of Product) Implements ISCOBALService.ProductBreakdown
        Return InvoiceBreakdown(InvoiceId)
    End Function

    Private Shared Function InvoiceBreakdown(InvoiceId As Integer) As List(Of Product)
        Dim picks = Store.List(Of Invoice)(Function(x) x.InvoiceId = InvoiceId).SelectMany(Function(x) x.ItemPickList).ToList()
        Dim res As New List(Of Product)
        For Each g In InvoiceProducts(InvoiceId)
            Dim src = Store.List(Of Product)(Function(x) x.ProductId = g.Key).FirstOrDefault()
            If src Is Nothing Then Continue For
            Dim p = Copy(Of Product)(src)
            p.StockLocation = src.StockLocation
            StockQuantities(p, -1)
            p.ProductTypeName = FALookupName(LookupTypeEnum.ProductType, p.ProductTypeId)
            p.Quantity = CInt(g.Sum(Function(x) x.Quantity))
            p.AvailableQuantity = p.QtyAvailable
            p.CollectedQuantity = picks.Where(Function(x) x.ProductId = p.ProductId).Count()
            p.RemainingQuantity = p.Quantity - p.CollectedQuantity
            p.StockLocation = New List(Of ItemLocation)
            res.Add(p)
        Next
        Return res
    End Function

    ''' <summary>Where the products an invoice needs are free: each warehouse that holds some, with how many.</summary>
    Public Function StockItemLocation(SalesOrderId As Integer, InvoiceId As Integer, TransId As Integer) As List(Of ItemLocation) Implements ISCOBALService.StockItemLocation
        Dim res As New List(Of ItemLocation)
        For Each g In InvoiceProducts(InvoiceId)
            Dim src = Store.List(Of Product)(Function(x) x.ProductId = g.Key).FirstOrDefault()
            For Each w In If(src Is Nothing, New List(Of Warehouse), Store.List(Of Warehouse)())
                Dim p = Copy(Of Product)(src)
                p.StockLocation = src.StockLocation
                StockQuantities(p, w.WarehouseId)
                If p.QtyAvailable > 0 Then res.Add(New ItemLocation With {.ProductId = g.Key, .WarehouseId = w.WarehouseId, .WarehouseNo = w.WarehouseNo, .Quantity = p.QtyAvailable})
            Next
        Next
        Return res
    End Function

    ''' <summary>
    ''' Barcode labels: of the products listed (comma-separated ids), else one for each unit of an invoice's lines, of a
    ''' count sheet's products or of a stock transaction's items; each with its number, price and barcode.
    ''' </summary>
    Private Shared Function ProductLabels(ProductIds As String, InvoiceId As Integer, TransId As Integer, CountSheetId As Integer) As DataTable
        Dim ids As IEnumerable(Of Integer) = ProductIds.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) CInt(Val(s)))
        If InvoiceId > 0 Then ids = InvoiceProducts(InvoiceId).SelectMany(Function(g) Enumerable.Repeat(g.Key, CInt(g.Sum(Function(x) x.Quantity))))
        If CountSheetId > 0 Then ids = Store.List(Of CountSheet)(Function(x) x.CountSheetId = CountSheetId).SelectMany(Function(x) x.CountSheetItems).Select(Function(x) x.ProductId)
        If TransId > 0 Then ids = Store.List(Of Item)(Function(x) x.TransId = TransId).Select(Function(x) x.ProductId)
        Dim products = Store.List(Of Product)().ToDictionary(Function(p) p.ProductId)
        Dim dt As New DataTable("Products")
        dt.Columns.Add("ProductName", GetType(String))
        dt.Columns.Add("Code", GetType(String))
        dt.Columns.Add("SalesPrice", GetType(Decimal))
        dt.Columns.Add("Barcode", GetType(Byte()))
        For Each p In ids.Where(Function(i) products.ContainsKey(i)).Select(Function(i) products(i))
            Dim code = If(String.IsNullOrEmpty(p.UPC), p.ProductNo, p.UPC)
            dt.Rows.Add(p.ProductName, code, p.SalesPrice, Code39(If(code, "")))
        Next
        Return dt
    End Function

    ''' <summary>The invoice's print: one row of "Invoice" and its printed lines as "Items".</summary>
    Private Shared Sub InvoicePrint(rpt As FastReport.Report, InvoiceId As Integer)
        Dim inv = Store.List(Of Invoice)(Function(x) x.InvoiceId = InvoiceId)
        rpt.RegisterData(RecordsTable(inv), "Invoice")
        rpt.RegisterData(RecordsTable(inv.SelectMany(Function(x) x.InvoiceItems).Where(Function(x) x.Printout)), "Items")
    End Sub

#End Region

#Region "Signatures"

    Private Shared Function StoredSignature(Obj As Signature) As Signature
        Return Store.List(Of Signature)(Function(x) x.RefName = Obj.RefName AndAlso x.RefId = Obj.RefId).FirstOrDefault()
    End Function

    ''' <summary>The document's signature; a request not signed yet comes with an empty image, as one with no signature.</summary>
    Public Function SignatureRow(RefName As String, RefId As Integer, Optional Arg3 As String = "") As Signature Implements ISCOBALService.SignatureRow
        Dim sig = XRow(Of Signature)("SignatureRow", RefName, RefId, Arg3)
        If sig IsNot Nothing AndAlso sig.SSignature Is Nothing Then sig.SSignature = ""
        Return sig
    End Function

    ''' <summary>Asks for the document to be signed: the signature gets a new GUID, when it was asked for and status 1 (requested).</summary>
    Public Sub SignatureRequest(ByRef Obj As Signature, UserId As Integer) Implements ISCOBALService.SignatureRequest
        Dim old = StoredSignature(Obj)
        Obj.SignatureId = If(old Is Nothing, 0, old.SignatureId)
        Obj.SignatureGUID = Guid.NewGuid().ToString()
        Obj.RequestedOn = Now
        Obj.StatusId = 1
        Store.Save(Obj)
    End Sub

    ''' <summary>Puts the request's link (on the portal) in the outbox for the recipient.</summary>
    Public Sub SignatureSendEmail(Obj As Signature, Recepient As String, Email As String) Implements ISCOBALService.SignatureSendEmail
        Dim portal = Store.List(Of Config)(Function(c) c.ConfigTypeName = "PortalURL").Select(Function(c) c.ConfigValue).FirstOrDefault()
        Store.Save(New OutboxMessage With {.EmailTo = Email, .RecepientName = Recepient, .Subject = "Document signature", .PreparedBy = CallerUserId(), .QueuedAt = Now,
                   .Body = String.Format("Dear {0}, please sign the document at {1}/esign/{2}", Recepient, If(portal, "").TrimEnd("/"c), Obj.SignatureGUID),
                   .RefName = Obj.RefName, .RefId = Obj.RefId})
    End Sub

    ''' <summary>Keeps the signature's status and note, and when they were set.</summary>
    Public Sub SignatureUpdate(Obj As Signature) Implements ISCOBALService.SignatureUpdate
        Dim old = StoredSignature(Obj)
        If old IsNot Nothing Then Obj.SignatureId = old.SignatureId
        Obj.ActionOn = Now
        Store.Save(Obj)
    End Sub

    ''' <summary>Who a document goes to: an invoice's customer or vendor, with the address on its record.</summary>
    Public Function EmailInfo(RefName As String, RefId As Integer) As Email Implements ISCOBALService.EmailInfo
        Dim inv = Store.List(Of Invoice)(Function(x) RefName = "fnInvoice" AndAlso x.InvoiceId = RefId).FirstOrDefault()
        Dim party = If(inv Is Nothing, Nothing, InvoiceParty(inv))
        If party Is Nothing Then Return Nothing
        Return New Email With {.RecepientName = RecordName(party), .EmailTo = CStr(GetMember(party, "Email"))}
    End Function

#End Region

End Class
