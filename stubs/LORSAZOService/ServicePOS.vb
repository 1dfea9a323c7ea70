' Part of the replacement for the LORSAZO application server (the real one can't be had here): point of sale -
' counters, sessions, invoices, payments and their allocation, stock at the POS warehouse, the discount policy
' and the cashier's PIN.
Imports System.Globalization
Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>The part of a POS payment that settles an invoice.</summary>
<DataContract>
Public Class POSAllocation
    <DataMember> Public Property POSAllocationId As Integer
    <DataMember> Public Property PaymentId As Integer
    <DataMember> Public Property InvoiceId As Integer
    <DataMember> Public Property Allocated As Decimal
End Class

''' <summary>The most a sales agent may discount in a company, in % of the discountable lines.</summary>
<DataContract>
Public Class DiscountPolicy
    <DataMember> Public Property DiscountPolicyId As Integer
    <DataMember> Public Property CompanyId As Integer
    <DataMember> Public Property UserId As Integer
    <DataMember> Public Property MaxDiscountPerc As Decimal
End Class

Partial Public Class Service

#Region "Locations and sessions"

    ''' <summary>Stores a location; each new counter gets the next counter id (over every location).</summary>
    Public Function POSLocationSave(Obj As POS.POSLocation, UserId As Integer) As Integer Implements ISCOBALService.POSLocationSave
        Dim counters = Store.Records(GetType(POS.POSLocation)).SelectMany(Function(s) CType(s.Rec, POS.POSLocation).POSCounters).ToList()
        Dim lastId = If(counters.Count = 0, 0, counters.Max(Function(c) c.CounterId))
        For Each c In Obj.POSCounters
            If c.CounterId <= 0 Then lastId += 1 : c.CounterId = lastId
        Next
        Return CInt(XSave("POSLocationSave", Obj, UserId))
    End Function

    Private Shared Function OpenSession(CounterId As Integer) As POS.Session
        Return Store.List(Of POS.Session)(Function(x) x.CounterId = CounterId AndAlso x.CloseBy <= 0).FirstOrDefault()
    End Function

    ''' <summary>The session open on the counter, or Nothing.</summary>
    Public Function POSSessionByUser(CounterId As Integer) As POS.Session Implements ISCOBALService.POSSessionByUser
        Return OpenSession(CounterId)
    End Function

    ''' <summary>Opens a session on a counter of a location (one open session per counter), at the location's warehouse.</summary>
    Public Function POSSessionOpen(POSId As Integer, CounterId As Integer, OpenAmount As Decimal, OpenNote As String) As POS.Session Implements ISCOBALService.POSSessionOpen
        If OpenSession(CounterId) IsNot Nothing Then Throw New FaultException("A session is already open on this counter.")
        Dim loc = Store.List(Of POS.POSLocation)(Function(x) x.POSId = POSId).FirstOrDefault()
        Dim counter = If(loc Is Nothing, Nothing, loc.POSCounters.FirstOrDefault(Function(x) x.CounterId = CounterId AndAlso Not x.IsDeleted))
        If counter Is Nothing Then Throw New FaultException("The POS counter no longer exists.")
        Dim s As New POS.Session With {.SessionId = -1, .POSId = POSId, .POSName = loc.POSName, .CounterId = CounterId, .CounterCode = counter.CounterCode,
                                       .MachineId = counter.MachineId, .WarehouseId = loc.WarehouseId, .OpenAmount = OpenAmount, .OpenNote = OpenNote, .OpenAt = Now}
        SaveRecord(s, CallerUserId())
        Return s
    End Function

    Public Sub POSSessionClose(PosSession As POS.Session) Implements ISCOBALService.POSSessionClose
        Dim s = Store.List(Of POS.Session)(Function(x) x.SessionId = PosSession.SessionId).FirstOrDefault()
        If s Is Nothing Then Throw New FaultException("The session no longer exists.")
        If s.CloseBy > 0 Then Throw New FaultException("The session is already closed.")
        s.CloseBy = If(PosSession.CloseBy > 0, PosSession.CloseBy, CallerUserId())
        s.CloseNote = PosSession.CloseNote
        SaveRecord(s, CallerUserId())
    End Sub

    ''' <summary>
    ''' The session's takings: a row per payment method with what sales payments brought in, then -1 the opening amount,
    ''' -2 the settled sales, -3 the refunds of returns, -4 the change given back and -5 (negative) what pending invoices
    ''' still owe.
    ''' </summary>
    Public Function POSSessionInfo(SessionId As Integer) As List(Of POS.PaymentMethod) Implements ISCOBALService.POSSessionInfo
        Dim s = Store.List(Of POS.Session)(Function(x) x.SessionId = SessionId).FirstOrDefault()
        If s Is Nothing Then Throw New FaultException("The session no longer exists.")
        Dim pays = Store.List(Of POS.Payment)(Function(x) x.SessionId = SessionId)
        Dim sales = pays.Where(Function(x) x.TransTypeId <> POS.psTransType.Refund).ToList()
        Dim invoices = Store.List(Of POS.Invoice)(Function(x) x.SessionId = SessionId)
        Dim methods = LookupValues(CInt(Common.LookupTypeEnum.PaymentMethod), True)
        Dim res = sales.SelectMany(Function(p) p.PaymentItems).GroupBy(Function(i) i.PaymentMethodId).
            Select(Function(g) New POS.PaymentMethod With {.MethodId = g.Key, .Amount = g.Sum(Function(i) i.Amount),
                   .MethodName = If(methods.FirstOrDefault(Function(m) m.LookupId = g.Key)?.LookupName, g.Key.ToString())}).OrderBy(Function(m) m.MethodId).ToList()
        res.Add(New POS.PaymentMethod With {.MethodId = -1, .MethodName = "Opening Amount", .Amount = s.OpenAmount})
        res.Add(New POS.PaymentMethod With {.MethodId = -2, .MethodName = "Sales", .Amount = invoices.Where(Function(x) x.TransTypeId = POS.psTransType.Invoice AndAlso x.PaymentId > 0).Sum(Function(x) x.TotalAmount)})
        res.Add(New POS.PaymentMethod With {.MethodId = -3, .MethodName = "Sales Returns", .Amount = pays.Where(Function(x) x.TransTypeId = POS.psTransType.Refund).SelectMany(Function(p) p.PaymentItems).Sum(Function(i) i.Amount)})
        res.Add(New POS.PaymentMethod With {.MethodId = -4, .MethodName = "Change", .Amount = sales.Sum(Function(x) x.ChangeAmount)})
        res.Add(New POS.PaymentMethod With {.MethodId = -5, .MethodName = "Pending Invoices", .Amount = -invoices.Where(Function(x) x.RemainingAmount > 0).Sum(Function(x) x.RemainingAmount)})
        Return res
    End Function

#End Region

#Region "Invoices and payments"

    Private Function CustomerName(CustomerId As Integer) As String
        If CustomerId <= 0 Then Return ""
        Return GetQBText(Common.ListType.Customers, CustomerId)
    End Function

    ''' <summary>
    ''' Stores a sale or return: its live lines (each new one gets the next line id), its total (lines less discount),
    ''' still all owed; a new one gets its number and the next token of its session. A paid invoice can't change.
    ''' </summary>
    Public Function POSInvoiceSave(Inv As POS.Invoice, UserId As Integer) As Integer Implements ISCOBALService.POSInvoiceSave
        Dim old = If(Inv.InvoiceId > 0, Store.List(Of POS.Invoice)(Function(x) x.InvoiceId = Inv.InvoiceId).FirstOrDefault(), Nothing)
        If old IsNot Nothing AndAlso old.PaidAmount <> 0 Then Throw New FaultException("The invoice is already paid and can't be changed.")
        Dim items = If(Inv.InvoiceItems, New List(Of POS.InvoiceItem)).Where(Function(x) Not x.IsDeleted).ToList()
        If items.Count = 0 Then Throw New FaultException("The invoice has no items.")
        Dim stored = Store.Records(GetType(POS.Invoice)).SelectMany(Function(s) If(CType(s.Rec, POS.Invoice).InvoiceItems, New List(Of POS.InvoiceItem))).ToList()
        Dim lastId = If(stored.Count = 0, 0, stored.Max(Function(x) x.InvoiceItemId))
        For Each i In items
            If i.InvoiceItemId <= 0 Then lastId += 1 : i.InvoiceItemId = lastId
        Next
        Inv.InvoiceItems = items
        If old Is Nothing Then
            Inv.InvoiceId = -1
            Inv.PaymentId = -1
            Inv.TokenNo = (Store.List(Of POS.Invoice)(Function(x) x.SessionId = Inv.SessionId).Count + 1).ToString()
        Else
            Inv.InvoiceNo = old.InvoiceNo
            Inv.TokenNo = old.TokenNo
            Inv.PaymentId = old.PaymentId
        End If
        Inv.CustomerName = CustomerName(Inv.CustomerId)
        Inv.TotalAmount = items.Sum(Function(x) x.LineTotal) - Inv.DiscountAmount
        Inv.PaidAmount = 0
        Inv.RemainingAmount = Inv.TotalAmount
        Dim id = SaveRecord(Inv, UserId)
        If old Is Nothing Then
            Inv.InvoiceNo = String.Format("{0}-{1:000000}", If(Inv.TransTypeId = POS.psTransType.SalesReturn, "PR", "PS"), id)
            SaveRecord(Inv, UserId)
        End If
        Return CInt(id)
    End Function

    ''' <summary>An invoice with, on each line, what may still be returned (its quantity less the lines that return it).</summary>
    Public Function POSInvoiceRow(Arg1 As Integer, InvoiceId As Integer) As POS.Invoice Implements ISCOBALService.POSInvoiceRow
        Dim inv = XRow(Of POS.Invoice)("POSInvoiceRow", Arg1, InvoiceId)
        If inv Is Nothing Then Return Nothing
        Dim returned = Store.List(Of POS.Invoice)(Function(x) x.TransTypeId = POS.psTransType.SalesReturn).SelectMany(Function(x) x.InvoiceItems).ToList()
        For Each i In If(inv.InvoiceItems, New List(Of POS.InvoiceItem))
            Dim itemId = i.InvoiceItemId
            i.EligibleToReturn = (i.Quantity - returned.Where(Function(r) r.ReturnOfInvoiceItemId = itemId).Sum(Function(r) r.Quantity)).ToString(CultureInfo.InvariantCulture)
        Next
        Return inv
    End Function

    ''' <summary>Deletes an invoice that nothing has paid yet; False when a payment settles any of it.</summary>
    Public Function POSInvoiceDelete(InvoiceId As Integer, UserId As Integer) As Boolean Implements ISCOBALService.POSInvoiceDelete
        If Store.List(Of POSAllocation)(Function(a) a.InvoiceId = InvoiceId AndAlso a.Allocated <> 0).Any() Then Return False
        Return Store.SetDeleted(GetType(POS.Invoice), InvoiceId, True) > 0
    End Function

    ''' <summary>The invoices of the session that are not fully paid (held carts and part payments).</summary>
    Public Function POSInvoicesPending(POSId As Integer, CounterId As Integer, SessionId As Integer) As List(Of POS.Invoice) Implements ISCOBALService.POSInvoicesPending
        Return Store.List(Of POS.Invoice)(Function(x) x.SessionId = SessionId AndAlso x.RemainingAmount > 0)
    End Function

    ''' <summary>The invoices (1 sales, 3 returns) of the company in the period.</summary>
    Public Function POSInvoiceList(CompanyId As Integer, Arg2 As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSInvoiceList
        Return New ObjectList(Find(GetType(POS.Invoice), Args("POSInvoiceList", {CompanyId, Arg2, FromDate, ToDate, WithDeleted}), False).
                              Select(Function(s) s.Rec).Where(Function(x) CInt(CType(x, POS.Invoice).TransTypeId) = Arg2))
    End Function

    ''' <summary>The payments (2 of sales, 4 refunds of returns) of the company in the period.</summary>
    Public Function POSPaymentList(CompanyId As Integer, Arg2 As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSPaymentList
        Return New ObjectList(Find(GetType(POS.Payment), Args("POSPaymentList", {CompanyId, Arg2, FromDate, ToDate, WithDeleted}), False).
                              Select(Function(s) s.Rec).Where(Function(x) CInt(CType(x, POS.Payment).TransTypeId) = Arg2))
    End Function

    ''' <summary>Stores a payment with its items (each new one gets the next item id); a new one gets its number.</summary>
    Public Function POSPaymentSave(Pym As POS.Payment, UserId As Integer) As Integer Implements ISCOBALService.POSPaymentSave
        Dim stored = Store.Records(GetType(POS.Payment)).SelectMany(Function(s) If(CType(s.Rec, POS.Payment).PaymentItems, New List(Of POS.PaymentItem))).ToList()
        Dim lastId = If(stored.Count = 0, 0, stored.Max(Function(x) x.PaymentItemId))
        For Each i In If(Pym.PaymentItems, New List(Of POS.PaymentItem))
            If i.PaymentItemId <= 0 Then lastId += 1 : i.PaymentItemId = lastId
        Next
        Dim isNew = Pym.PaymentId <= 0
        Dim id = SaveRecord(Pym, UserId)
        If isNew Then
            Pym.PaymentNo = String.Format("{0}-{1:000000}", If(Pym.TransTypeId = POS.psTransType.Refund, "RF", "PY"), id)
            SaveRecord(Pym, UserId)
        End If
        Return CInt(id)
    End Function

    ''' <summary>
    ''' Settles part of an invoice by a payment: the invoice's paid and remaining amounts follow, and its payment is the
    ''' first that settles it. Nothing allocated stores nothing.
    ''' </summary>
    Public Sub POSPaymentAllocationSave(PaymentId As Integer, InvoiceId As Integer, Allocated As Decimal) Implements ISCOBALService.POSPaymentAllocationSave
        If Allocated = 0 Then Return
        Dim inv = Store.List(Of POS.Invoice)(Function(x) x.InvoiceId = InvoiceId).FirstOrDefault()
        If inv Is Nothing Then Throw New FaultException("The invoice no longer exists.")
        If Not Store.List(Of POS.Payment)(Function(x) x.PaymentId = PaymentId).Any() Then Throw New FaultException("The payment no longer exists.")
        Store.Save(New POSAllocation With {.PaymentId = PaymentId, .InvoiceId = InvoiceId, .Allocated = Allocated})
        inv.PaidAmount = Store.List(Of POSAllocation)(Function(a) a.InvoiceId = InvoiceId).Sum(Function(a) a.Allocated)
        inv.RemainingAmount = inv.TotalAmount - inv.PaidAmount
        If inv.PaymentId <= 0 Then inv.PaymentId = PaymentId
        SaveRecord(inv, CallerUserId())
    End Sub

    ''' <summary>
    ''' What a customer still owes on earlier sales (other than the invoice being paid); a walk-in customer has no
    ''' account, so none.
    ''' </summary>
    Public Function POSPaymentAllocationList(Arg1 As Integer, InvoiceId As Integer, CustomerId As Integer) As List(Of POS.PaymentAllocation) Implements ISCOBALService.POSPaymentAllocationList
        If CustomerId <= 0 Then Return New List(Of POS.PaymentAllocation)
        Return Store.List(Of POS.Invoice)(Function(x) x.CustomerId = CustomerId AndAlso x.InvoiceId <> InvoiceId AndAlso x.TransTypeId = POS.psTransType.Invoice AndAlso x.RemainingAmount > 0).
            Select(Function(x) New POS.PaymentAllocation With {.InvoiceId = x.InvoiceId, .InvoiceNo = x.InvoiceNo, .InvoiceDate = x.InvoiceDate, .InvoiceAmount = x.TotalAmount,
                                                           .Paid = x.PaidAmount, .PaidByOtherPayments = x.PaidAmount, .Remaining = x.RemainingAmount}).ToList()
    End Function

#End Region

#Region "Products and stock at the POS"

    ''' <summary>Stock-controlled products (control methods 1 and 2) are the ones whose stock is counted.</summary>
    Private Shared Function IsStocked(p As Inventory.Product) As Boolean
        Return p.SCMId = 1 OrElse p.SCMId = 2
    End Function

    ''' <summary>
    ''' A product's quantity at a warehouse (all for -1): its stock there (the product's stock locations) less what paid
    ''' POS sales took from that warehouse, plus what paid POS returns brought back.
    ''' </summary>
    Private Shared Function QtyAvailable(p As Inventory.Product, WarehouseId As Integer) As Decimal
        Dim qty = If(p.StockLocation, New List(Of Inventory.ItemLocation)).Where(Function(l) WarehouseId <= 0 OrElse l.WarehouseId = WarehouseId).Sum(Function(l) l.Quantity)
        For Each inv In Store.List(Of POS.Invoice)(Function(x) (WarehouseId <= 0 OrElse x.WarehouseId = WarehouseId) AndAlso x.PaymentId > 0)
            Dim moved = inv.InvoiceItems.Where(Function(i) i.ProductId = p.ProductId AndAlso i.VariationId = p.VariationId).Sum(Function(i) i.Quantity)
            qty += If(inv.TransTypeId = POS.psTransType.SalesReturn, moved, -moved)
        Next
        Return qty
    End Function

    ''' <summary>The stock-controlled items of a cart that the warehouse can't supply, with what it has and what they need.</summary>
    Public Function TransItemIsAvailable(WrItems As List(Of Inventory.TransItemMini), WarehouseId As Integer) As List(Of Inventory.TransItemMini) Implements ISCOBALService.TransItemIsAvailable
        Dim res As New List(Of Inventory.TransItemMini)
        For Each g In WrItems.GroupBy(Function(x) New With {Key x.ProductId, Key x.VariationId})
            Dim key = g.Key
            Dim p = Store.List(Of Inventory.Product)(Function(x) x.ProductId = key.ProductId).FirstOrDefault()
            If p Is Nothing OrElse Not IsStocked(p) Then Continue For
            p.VariationId = key.VariationId
            Dim have = QtyAvailable(p, WarehouseId), need = g.Sum(Function(x) x.Quantity)
            If need > have Then res.Add(New Inventory.TransItemMini With {.ProductId = p.ProductId, .VariationId = key.VariationId, .ProductName = p.ProductName, .ProductNo = p.ProductNo,
                                                                       .UPC = p.UPC, .Quantity = need, .QtyRequired = need, .QtyAvailable = have})
        Next
        Return res
    End Function

#End Region

#Region "Discount policy and PIN"

    ''' <summary>Each user of the company with the most he may discount (0 until set).</summary>
    Public Function UserDiscountPolicyList(CompanyId As Integer) As List(Of Common.UserDiscountPolicy) Implements ISCOBALService.UserDiscountPolicyList
        Dim userIds = Store.List(Of UserCompany)(Function(x) x.CompanyId = CompanyId).Select(Function(x) x.UserId).ToList()
        Dim policies = Store.List(Of DiscountPolicy)(Function(x) x.CompanyId = CompanyId)
        Return Store.List(Of Common.User)(Function(u) userIds.Contains(u.UserId)).
            Select(Function(u) New Common.UserDiscountPolicy With {.CompanyId = CompanyId, .UserId = u.UserId, .DisplayName = u.DisplayName,
                   .MaxDiscountPerc = If(policies.FirstOrDefault(Function(p) p.UserId = u.UserId)?.MaxDiscountPerc, 0D)}).ToList()
    End Function

    Public Sub UserDiscountPolicySave(PolicyDiscount As List(Of Common.UserDiscountPolicy), UserId As Integer) Implements ISCOBALService.UserDiscountPolicySave
        For Each row In PolicyDiscount.Where(Function(x) x.UserId > 0)
            Dim r = row
            Dim p = If(Store.List(Of DiscountPolicy)(Function(x) x.CompanyId = r.CompanyId AndAlso x.UserId = r.UserId).FirstOrDefault(),
                       New DiscountPolicy With {.CompanyId = r.CompanyId, .UserId = r.UserId})
            p.MaxDiscountPerc = r.MaxDiscountPerc
            Store.Save(p)
        Next
    End Sub

    ''' <summary>
    ''' The active user of the company whose password is the PIN (it travels in plain digits; the password is kept as
    ''' its SHA-256), else Nothing.
    ''' </summary>
    Public Function AuthenticatePinCode(PinCode As String, CompanyId As Integer) As Common.UserMini Implements ISCOBALService.AuthenticatePinCode
        Dim pinHash = Hash(PinCode)
        Dim userIds = Store.List(Of UserCompany)(Function(x) x.CompanyId = CompanyId).Select(Function(x) x.UserId).ToList()
        Dim ids = Store.List(Of Credential)(Function(c) c.PasswordHash = pinHash AndAlso userIds.Contains(c.UserId)).Select(Function(c) c.UserId).ToList()
        Dim u = Store.List(Of Common.User)(Function(x) x.IsActive AndAlso ids.Contains(x.UserId)).FirstOrDefault()
        Return If(u Is Nothing, Nothing, New Common.UserMini With {.UserId = u.UserId, .Username = u.Username, .DisplayName = u.DisplayName, .IsActive = u.IsActive})
    End Function

#End Region

End Class
