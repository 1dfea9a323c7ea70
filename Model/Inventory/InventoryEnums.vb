Namespace Model.Inventory

    ''' <summary>
    ''' BundleServiceItem is fixed at 1, so a product type of 0 matches no named member.
    ''' </summary>
    Public Enum ProductTypesEnum
        BundleServiceItem = 1
    End Enum

    ''' <summary>
    ''' Members take implicit values from 0 in declaration order (Adjust = 0, Commitment = 1), so
    ''' inserting or reordering one renumbers every member after it.
    ''' </summary>
    Public Enum inTransType
        Adjust
        Commitment
        Consumption
        Dispose
        Hold
        InInitialBalance
        Inissue
        InitialBalance
        inPurchaseStockIn
        inSalesStockOut
        Issue
        OIR
        Outissue
        POAllocation
        Production
        Receive
        Reject
        Request
        [Return]
        ReturnIssue
        ReturnOut
        Rsissue
        Sissue
        StockAvail
        StockTransfer
        Transfer
    End Enum

    ''' <summary>
    ''' None is 0 and ProductChild is 1; ProductListQBrowse receives these as a plain Integer.
    ''' </summary>
    Public Enum ProductListTargetEnum
        None
        ProductChild
    End Enum

End Namespace
