Namespace Model.Finance

    ''' <summary>
    ''' What an invoice of each type is: a vendor's (purchases) or a customer's; one that gives back (returns and credit
    ''' notes); one that moves stock (sales and purchase invoices and their returns). Stock comes in, and the party is
    ''' credited, when exactly one of purchase and return holds.
    ''' </summary>
    Public Module InvoiceTypes

        Public Function IsPurchase(TransType As fnTransType) As Boolean
            Return {fnTransType.APInv, fnTransType.APCR, fnTransType.PurchaseInv, fnTransType.ReturnPurchase}.Contains(TransType)
        End Function

        Public Function IsReturn(TransType As fnTransType) As Boolean
            Return {fnTransType.ARCR, fnTransType.APCR, fnTransType.ReturnCriteria, fnTransType.ReturnSales, fnTransType.ReturnPurchase}.Contains(TransType)
        End Function

        Public Function MovesStock(TransType As fnTransType) As Boolean
            Return {fnTransType.SalesInv, fnTransType.PurchaseInv, fnTransType.ReturnSales, fnTransType.ReturnPurchase}.Contains(TransType)
        End Function

        Public Function IsStockIn(TransType As fnTransType) As Boolean
            Return IsPurchase(TransType) Xor IsReturn(TransType)
        End Function

    End Module

End Namespace
