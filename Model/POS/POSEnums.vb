Namespace Model.POS

    Public Enum ItemType
        Custom
        Product
    End Enum

    ''' <summary>The values the POS lists ask for: invoices 1 and 3, their payments 2 and 4.</summary>
    Public Enum psTransType
        Invoice = 1
        Sale = 2
        SalesReturn = 3
        Refund = 4
    End Enum

End Namespace
