Namespace Model.POS

    Public Enum ItemType
        Custom
        Product
    End Enum

    Public Enum psTransType
        Invoice
        Refund
        Sale
        SalesReturn
    End Enum

End Namespace
