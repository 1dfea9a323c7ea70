Namespace Model.CRM

    ''' <summary>
    ''' With no explicit values, SalesOrder is 0 and SalesReturn is 1.
    ''' </summary>
    Public Enum crTransType
        SalesOrder
        SalesReturn
    End Enum

End Namespace
