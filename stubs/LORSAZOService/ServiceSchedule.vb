' Part of the replacement for the LORSAZO application server (the real one can't be had here): what is still due on
' the instalment schedules, of voucher lines (outstanding invoices) and of sales contracts.
Imports System.ComponentModel
Imports LORSAZO.Model.Finance

Partial Public Class Service

    ''' <summary>
    ''' The instalments of the kind of party (RefName) still not settled, of that party when RefId is given, each with its
    ''' voucher (number, note) and the party's name on the voucher line; oldest due first.
    ''' </summary>
    Public Function SettlementInvoice(RefName As String, RefId As Integer, Arg3 As Boolean) As BindingList(Of SettlementInvoice) Implements ISCOBALService.SettlementInvoice
        Dim lines = Store.List(Of Voucher)().SelectMany(Function(v) If(v.VhrItems, New BindingList(Of VoucherItem)).Select(Function(i) New With {.V = v, .I = i})).ToList()
        Dim res As New BindingList(Of SettlementInvoice)
        For Each sc In Store.List(Of Schedule)(Function(x) Not x.IsDeleted AndAlso x.RefName = RefName AndAlso (RefId <= 0 OrElse x.RefId = RefId) AndAlso x.Amount > x.SettledAmount).OrderBy(Function(x) x.DueDate)
            Dim l = lines.FirstOrDefault(Function(x) x.I.VhrItemId = sc.VhrItemId)
            Dim due = sc.Amount - sc.SettledAmount
            res.Add(New SettlementInvoice With {.Amount = sc.Amount, .SettledAmount = sc.SettledAmount, .DueAmount = due, .DueDate = sc.DueDate,
                    .LCAmount = sc.LCAmount, .LCDueAmount = If(sc.Amount = 0, 0, Math.Round(sc.LCAmount * due / sc.Amount, 3)),
                    .VhrId = If(l Is Nothing, -1, l.V.VhrId), .VhrNo = If(l Is Nothing, "", l.V.VhrNo), .InvoiceNo = If(l Is Nothing, "", If(l.V.SourceNo, l.V.VhrNo)),
                    .Note = If(l Is Nothing, "", l.V.Note), .FullName = If(l Is Nothing, "", l.I.AccountName)})
        Next
        Return res
    End Function

    ''' <summary>The sales-contract instalments still not settled, oldest due first, with what is due of each.</summary>
    Public Function ScheduleDuePayments(CompanyId As Integer) As List(Of CRM.Schedule) Implements ISCOBALService.ScheduleDuePayments
        Dim res = Store.List(Of CRM.Schedule)(Function(x) Not x.IsDeleted AndAlso x.Amount > x.SettledAmount).OrderBy(Function(x) x.DueDate).ToList()
        For Each x In res
            x.DueAmount = x.Amount - x.SettledAmount
        Next
        Return res
    End Function

End Class
