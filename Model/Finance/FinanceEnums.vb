Namespace Model.Finance

    ''' <summary>
    ''' No member has the value 0, so a default-initialised variable of this type holds an unnamed
    ''' value; the same holds for the other enums here that start at 1.
    ''' </summary>
    Public Enum ADCondition
        DimensionMandatory = 1
        DimensionsNotAllowed = 2
    End Enum

    Public Enum FiscalPeriodStatusEnum
        Open = 1
        Hold = 2
        Closed = 3
    End Enum

    Public Enum FAItemDeprcMethod
        Linear = 1
        AdditionalDepreciation = 2
        SumOfTheYearDigit = 3
    End Enum

    Public Enum FAItemStatusEnum
        Sold = 1
        Disposed = 2
        Fullydepreciated = 3
    End Enum

    Public Enum FormEnum
        SMSo = 1
        SMSq = 2
        EXPInv = 3
        EXPPo = 4
        EXPReq = 5
        PJPInv = 6
    End Enum

    Public Enum GLLevelEnum
        DimensionValue = 1
    End Enum

    Public Enum PostProfileLevel
        [Item] = 1
        [Group] = 2
        Location = 3
        [Type] = 4
    End Enum

    ''' <summary>
    ''' Members take implicit values from 0 in declaration order (Cost = 0 through TotalSales = 13),
    ''' so inserting a member renumbers every one after it.
    ''' </summary>
    Public Enum BusinessPlanItemRowType
        Cost
        GrandProfit
        GrandProfitPercentage
        GrandRevenue
        GrandTotalCost
        GrandTotalSales
        Header
        Parent
        Profit
        ProfitPercentage
        Revenue
        Sales
        TotalCost
        TotalSales
    End Enum

    Public Enum fnPRTransType
        AP
        APPayment
    End Enum

    ''' <summary>
    ''' Values run 0 to 8 from APCR to FaInvoice, then 10 to 21, leaving 9, 15 and 18 unused;
    ''' aliased names share a value, so ToString may return either name.
    ''' </summary>
    Public Enum fnTransType
        APCR
        APInv
        APPmt
        ARCR
        ARInv
        ARPmt
        Bank_Pmt
        CFaInvoice
        FaInvoice
        ' The voucher's source names (in, return in, sales, return sales invoice) of the invoice lists' types.
        InInvoice = PurchaseInv
        ''' <summary>
        ''' Setting 10 here makes PurchaseInv 11, the value InInvoice takes.
        ''' </summary>
        POSSalesInvoice = 10
        PurchaseInv
        PurchaseInvoice
        PurchasePmt
        ReturnCriteria
        ReturnIn = ReturnPurchase
        ReturnPurchase = 16
        ReturnSales
        Rsins = ReturnSales
        SalesInv = 19
        SalesInvoice
        SalesPmt
        Sins = SalesInv
    End Enum

    Public Enum SPAccountTypeEnum
        None = 0
    End Enum

End Namespace
