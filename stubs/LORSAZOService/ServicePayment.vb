' Part of the replacement for the LORSAZO application server (the real one can't be had here): payments (receipts
' from customers, payments to vendors, transfers between bank accounts), their posting to a journal voucher and the
' instalments they settle; cheque books, the printing of their cheques and the deposit of the cheques received.
Imports System.ComponentModel
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Partial Public Class Service

#Region "Payments"

    ''' <summary>Money that comes in: a customer's payment; the others go out of the bank account.</summary>
    Private Shared Function IsReceipt(p As Payment) As Boolean
        Return p.TransTypeId = fnTransType.ARPmt OrElse p.TransTypeId = fnTransType.SalesPmt
    End Function

    ''' <summary>The company's payments of the kind dated in the period (any date when none is given).</summary>
    Public Function PaymentList(CompanyId As Integer, FnTransType As fnTransType, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PaymentList
        Return New ObjectList(Store.Records(GetType(Payment)).Where(Function(r) WithDeleted OrElse Not r.Deleted).Select(Function(r) CType(r.Rec, Payment)).
            Where(Function(p) p.CompanyId = CompanyId AndAlso p.TransTypeId = FnTransType AndAlso (FromDate = Date.MinValue OrElse p.PaymentDate.Date >= FromDate.Date) AndAlso (ToDate = Date.MinValue OrElse p.PaymentDate.Date <= ToDate.Date)))
    End Function

    Public Function PaymentRow(Id As Integer) As Payment Implements ISCOBALService.PaymentRow
        Return XRow(Of Payment)("PaymentRow", Id)
    End Function

    ''' <summary>
    ''' Stores the payment: a new one gets its number (its kind and the next number of that kind), each its amount in the
    ''' company's currency at the latest rate. A posted payment can't change. Posting (a payment sent posted) needs an open
    ''' fiscal period on its date: it writes the posted voucher (the bank account against the party, the side by the
    ''' direction of the money) and settles the party's instalments of the invoices it names, oldest due first.
    ''' </summary>
    Public Function PaymentSave(Obj As Payment, UserId As Integer) As Integer Implements ISCOBALService.PaymentSave
        Dim old = If(Obj.PaymentId > 0, PaymentRow(Obj.PaymentId), Nothing)
        If old IsNot Nothing AndAlso old.IsPosted Then Throw New FaultException("The payment is posted and can't be changed.")
        If Obj.IsPosted AndAlso FiscalPeriodStatus(Obj.CompanyId, Obj.PaymentDate) <> FiscalPeriodStatusEnum.Open Then Throw New FaultException("No open fiscal period holds " & Obj.PaymentDate.ToShortDateString())
        Dim company = Store.List(Of Company)(Function(c) c.CompanyId = Obj.CompanyId).FirstOrDefault()
        Dim rate = Exchange(Obj.CompanyId, Obj.CurrencyId, If(company Is Nothing, Obj.CurrencyId, company.LCCurrencyId), Obj.PaymentDate)
        Obj.LCAmount = Math.Round(Obj.Amount * If(rate Is Nothing, 1D, rate.ExchRate), 3)
        Obj.PaymentNo = If(old IsNot Nothing, old.PaymentNo, String.Format("{0}-{1:00000}", Obj.TransTypeId, Store.Records(GetType(Payment)).Where(Function(r) CType(r.Rec, Payment).TransTypeId = Obj.TransTypeId).Count() + 1))
        Obj.IsDeposited = old IsNot Nothing AndAlso old.IsDeposited
        Obj.Invoices = If(Obj.Invoices, New List(Of SettlementInvoice))
        Obj.PaymentId = CInt(SaveRecord(Obj, UserId))
        If Obj.IsPosted Then
            Dim bank As New VoucherItem With {.AccountTypeId = DataSource.Banks, .RefId = Obj.BankAccountId, .AccountName = Obj.BankAccountName}
            Dim party As New VoucherItem With {.AccountTypeId = Obj.AccountTypeId, .RefId = Obj.RefId, .AccountName = Obj.PartyName}
            Dim dr = If(IsReceipt(Obj), bank, party), cr = If(IsReceipt(Obj), party, bank)
            dr.Debit = Obj.Amount : dr.LCDebit = Obj.LCAmount
            cr.Credit = Obj.Amount : cr.LCCredit = Obj.LCAmount
            For Each i In {dr, cr}
                i.AccountId = -1 : i.CurrencyId = Obj.CurrencyId : i.Description = Obj.Note : i.DocNo = Obj.DocNo
            Next
            Dim v As New Voucher With {.VhrId = -1, .CompanyId = Obj.CompanyId, .VhrDate = Obj.PaymentDate, .VhrTypeId = VoucherType.BankCash, .IsPosted = True, .Note = Obj.Note,
                .SourceName = "fnPayment", .SourceId = Obj.PaymentId, .SourceNo = Obj.PaymentNo, .SourceDate = Obj.PaymentDate, .SourceTransTypeId = Obj.TransTypeId,
                .VhrItems = New BindingList(Of VoucherItem)({dr, cr})}
            Obj.VhrId = VhrSave(v)
            Settle(Obj)
            SaveRecord(Obj, UserId)
        End If
        Return Obj.PaymentId
    End Function

    ''' <summary>Adds what the payment pays of each invoice it names to the party's unsettled instalments of that invoice.</summary>
    Private Shared Sub Settle(p As Payment)
        Dim refName = If(p.AccountTypeId = 1, "coCustomer", "coVendor")
        Dim lines = Store.List(Of Voucher)().SelectMany(Function(v) If(v.VhrItems, New BindingList(Of VoucherItem)).Select(Function(i) New With {.No = If(v.SourceNo, v.VhrNo), i.VhrItemId})).ToList()
        For Each inv In p.Invoices
            Dim left = inv.LCAmount
            For Each sc In Store.List(Of Schedule)(Function(x) Not x.IsDeleted AndAlso x.RefName = refName AndAlso x.RefId = p.RefId AndAlso x.Amount > x.SettledAmount AndAlso
                                                        lines.Any(Function(l) l.VhrItemId = x.VhrItemId AndAlso l.No = inv.InvoiceNo)).OrderBy(Function(x) x.DueDate)
                If left <= 0 Then Exit For
                Dim part = Math.Min(left, sc.Amount - sc.SettledAmount)
                sc.SettledAmount += part
                left -= part
                Store.Save(sc)
            Next
        Next
    End Sub

#End Region

#Region "Cheques"

    ''' <summary>The cheques received (customers' payments with a cheque number) in the currency, due in the period; those deposited only when asked.</summary>
    Public Function ChequeDepositList(Currency As Integer, FromDate As Date, ToDate As Date, ShowDeposited As Boolean) As List(Of ChequeDeposit) Implements ISCOBALService.ChequeDepositList
        Return Store.List(Of Payment)(Function(p) IsReceipt(p) AndAlso Not String.IsNullOrEmpty(p.DocNo) AndAlso p.CurrencyId = Currency AndAlso (ShowDeposited OrElse Not p.IsDeposited) AndAlso
                                          If(p.DocDate, p.PaymentDate).Date >= FromDate.Date AndAlso If(p.DocDate, p.PaymentDate).Date <= ToDate.Date).
            Select(Function(p) New ChequeDeposit With {.PaymentId = p.PaymentId, .PaymentNo = p.PaymentNo, .PaymentDate = p.PaymentDate, .PaymentNote = p.Note, .CustomerName = p.PartyName,
                .DocNo = p.DocNo, .DocDate = If(p.DocDate, p.PaymentDate), .DocBankName = p.DocBankName, .Amount = p.Amount, .LCAmount = p.LCAmount, .IsPosted = p.IsPosted,
                .IsDeposited = p.IsDeposited, .AccountTypeId = DataSource.Banks, .RefId = p.BankAccountId, .AccountName = p.BankAccountName}).ToList()
    End Function

    ''' <summary>Marks the cheques of the payments (ids, comma separated) deposited, or, for a reversal, not.</summary>
    Public Sub ChequeDepositStatusChange(Ids As String, IsAccountCredit As Boolean) Implements ISCOBALService.ChequeDepositStatusChange
        Dim list = If(Ids, "").Split(","c).Where(Function(x) x.Trim() <> "").Select(Function(x) CInt(x)).ToList()
        For Each p In Store.List(Of Payment)(Function(x) list.Contains(x.PaymentId))
            p.IsDeposited = IsAccountCredit
            Store.Save(p)
        Next
    End Sub

    ''' <summary>Stores the cheque book; each new cheque gets the next cheque id.</summary>
    Public Function ChequeBookSave(Obj As ChequeBook, UserId As Integer) As Integer Implements ISCOBALService.ChequeBookSave
        Dim lastId = Store.List(Of ChequeBook)().SelectMany(Function(b) If(b.BookItems, New List(Of ChequeBookItem))).Select(Function(i) i.ItemId).DefaultIfEmpty(0).Max()
        Obj.BookItems = If(Obj.BookItems, New List(Of ChequeBookItem))
        For Each i In Obj.BookItems.Where(Function(x) x.ItemId <= 0)
            lastId += 1
            i.ItemId = lastId
        Next
        Return CInt(SaveRecord(Obj, UserId))
    End Function

    ''' <summary>
    ''' The company's cheques still in stock that no cheque print holds, in book order, each with its book's bank account
    ''' (name, currency) and design.
    ''' </summary>
    Public Function ChequeBookItemListAvailable(CompanyId As Integer, Arg2 As Integer) As List(Of ChequeBookItem) Implements ISCOBALService.ChequeBookItemListAvailable
        Dim held = Store.List(Of ChequePrint)().Select(Function(x) x.ItemId).ToList()
        Dim res As New List(Of ChequeBookItem)
        For Each b In Store.List(Of ChequeBook)(Function(x) x.CompanyId = CompanyId)
            Dim account = Store.List(Of BankAccount)(Function(x) x.BankAccountId = b.BankAccountId).FirstOrDefault()
            Dim design = Store.List(Of ChequeDesign)(Function(x) x.DesignId = b.DesignId).FirstOrDefault()
            For Each i In If(b.BookItems, New List(Of ChequeBookItem)).Where(Function(x) x.StatusId = ChequeStatus.OnStock AndAlso Not held.Contains(x.ItemId))
                i.BankAccountName = If(account Is Nothing, "", account.BankAccountName)
                i.CurrencyId = If(account Is Nothing, -1, account.CurrencyId)
                i.DesignId = b.DesignId
                i.DesignName = If(design Is Nothing, "", design.DesignName)
                res.Add(i)
            Next
        Next
        Return res
    End Function

    ''' <summary>Gives the cheques of the cheque prints (ids, comma separated) the status, so that they leave the stock.</summary>
    Public Sub ChequePrintSaveStatus(Ids As String, PrintChequeStatus As PrintChequeStatus, UserId As Integer) Implements ISCOBALService.ChequePrintSaveStatus
        Dim list = If(Ids, "").Split(","c).Where(Function(x) x.Trim() <> "").Select(Function(x) CInt(x)).ToList()
        Dim items = Store.List(Of ChequePrint)(Function(x) list.Contains(x.PrintId)).Select(Function(x) x.ItemId).ToList()
        For Each b In Store.List(Of ChequeBook)(Function(x) x.BookItems IsNot Nothing AndAlso x.BookItems.Any(Function(i) items.Contains(i.ItemId)))
            For Each i In b.BookItems.Where(Function(x) items.Contains(x.ItemId))
                i.StatusId = PrintChequeStatus
            Next
            SaveRecord(b, UserId)
        Next
    End Sub

#End Region

End Class
