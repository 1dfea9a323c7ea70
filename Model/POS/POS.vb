Namespace Model.POS

    ''' <summary>
    ''' Pairs a PaymentMethodId with an Amount, the same two values a PaymentItem carries, and adds
    ''' an IsPrimary flag.
    ''' </summary>
    <DataContract>
    Public Class CartPayment
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property IsPrimary As Boolean
        <DataMember> Public Property Notes As String
        <DataMember> Public Property PaymentMethodId As Integer
    End Class

    ''' <summary>
    ''' None of these amounts is derived here. Remaining, Paid and PaidByOtherPayments hold whatever
    ''' the server filled in, and nothing in the class keeps them consistent with InvoiceAmount.
    ''' </summary>
    <DataContract>
    Public Class PaymentAllocation
        <DataMember> Public Property Allocated As Decimal
        <DataMember> Public Property InvoiceAmount As Decimal
        <DataMember> Public Property InvoiceDate As Date
        <DataMember> Public Property InvoiceId As Integer
        <DataMember> Public Property InvoiceNo As String
        <DataMember> Public Property Paid As Decimal
        <DataMember> Public Property PaidByOtherPayments As Decimal
        <DataMember> Public Property PaymentId As Integer
        <DataMember> Public Property Remaining As Decimal
    End Class

    ''' <summary>
    ''' POSSessionInfo returns a list of these for one SessionId, each pairing a MethodId and
    ''' MethodName with an Amount.
    ''' </summary>
    <DataContract>
    Public Class PaymentMethod
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property MethodId As Integer
        <DataMember> Public Property MethodName As String
    End Class

    ''' <summary>
    ''' Round-trips through POSLocationRow and POSLocationSave; its counters are POSCounter objects
    ''' that carry the location's POSId and POSName back.
    ''' </summary>
    <DataContract>
    Public Class POSLocation
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' The initialisers give only a newly constructed location empty Dimensions and
        ''' POSCounters. DataContractSerializer runs no constructors or initialisers, so a
        ''' deserialized instance has Nothing here when the message lacks the member, and code must
        ''' check before adding.
        ''' </summary>
        <DataMember> Public Property Dimensions As New List(Of Finance.ObjectDimension)
        <DataMember> Public Property POSAccountId As Integer
        ''' <summary>
        ''' A BindingList raises ListChanged on add, remove and reset, which a bound grid relies on;
        ''' its elements are the same POSCounter type that POSCounterRowByMachineGUID returns.
        ''' </summary>
        <DataMember> Public Property POSCounters As New ComponentModel.BindingList(Of POS.POSCounter)
        <DataMember> Public Property POSId As Integer
        <DataMember> Public Property POSName As String
        ''' <summary>
        ''' Unlike the two collections above, RecordInfo has no initialiser and stays Nothing until
        ''' set.
        ''' </summary>
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property WarehouseId As Integer
    End Class

    ''' <summary>
    ''' Flows through POSInvoiceRow, POSInvoiceSave and POSInvoicesPending, and is a separate type
    ''' from Model.Finance.Invoice, which the non-POS invoice operations use.
    ''' </summary>
    <DataContract>
    Public Class Invoice
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CustomerId As Integer
        <DataMember> Public Property DeliveryOrderId As Integer
        <DataMember> Public Property DiscountAmount As Decimal
        <DataMember> Public Property DiscountPerc As Decimal
        <DataMember> Public Property InvoiceDate As Date
        <DataMember> Public Property InvoiceId As Integer
        ''' <summary>
        ''' InvoiceItems has no initialiser, unlike Payment.PaymentItems, so a new Invoice holds
        ''' Nothing here until a list is assigned.
        ''' </summary>
        <DataMember> Public Property InvoiceItems As List(Of InvoiceItem)
        <DataMember> Public Property InvoiceNo As String
        <DataMember> Public Property OrderTypeId As Integer
        <DataMember> Public Property PaymentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SessionId As Integer
        ''' <summary>
        ''' An unset TransTypeId is 0, which names no psTransType member because that enum starts at
        ''' 1.
        ''' </summary>
        <DataMember> Public Property TransTypeId As psTransType
        <DataMember> Public Property WarehouseId As Integer
        <DataMember> Public Property CustomerName As String
        ''' <summary>
        ''' PaidAmount, RemainingAmount and TotalAmount are stored values. Nothing here recomputes
        ''' them from InvoiceItems or the discount fields, so they can differ from the sum of
        ''' LineTotal unless the code that fills them keeps them in step.
        ''' </summary>
        <DataMember> Public Property PaidAmount As Decimal
        <DataMember> Public Property RemainingAmount As Decimal
        <DataMember> Public Property TokenNo As String
        <DataMember> Public Property TotalAmount As Decimal
    End Class

    <DataContract>
    Public Class InvoiceItem
        <DataMember> Public Property DiscountApplies As Boolean
        ''' <summary>
        ''' EligibleToReturn is a String, not a Boolean, so code that tests it must compare text.
        ''' </summary>
        <DataMember> Public Property EligibleToReturn As String
        <DataMember> Public Property InvoiceItemId As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property ItemTypeId As Integer
        ''' <summary>Quantity times unit price; the value sent is ignored.</summary>
        <DataMember> Public Property LineTotal As Decimal
            Get
                ' Decimal multiplication keeps the combined scale: Quantity 2.5 times UnitPrice
                ' 4.00 gives 10.000. DiscountApplies, ReturnQuantity and the invoice discounts are
                ' not read. The empty setter exists because a DataMember property needs a set
                ' accessor to be serialized.
                Return Quantity * UnitPrice
            End Get
            Set(value As Decimal)
            End Set
        End Property
        <DataMember> Public Property Notes As String
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property ProductNo As String
        ''' <summary>
        ''' Quantity and ReturnQuantity are Decimal, so fractional amounts pass through unchanged;
        ''' LineTotal reads Quantity only.
        ''' </summary>
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property ResourceId As Integer
        <DataMember> Public Property ResourceName As String
        <DataMember> Public Property ReturnOfInvoiceItemId As Integer
        <DataMember> Public Property ReturnQuantity As Decimal
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property UnitPrice As Decimal
        <DataMember> Public Property UPC As String
        <DataMember> Public Property VariationId As Integer
    End Class

    ''' <summary>
    ''' POSPaymentSave sends a Payment ByVal, so the server works on a copy and the caller's object
    ''' is not updated by the save.
    ''' </summary>
    <DataContract>
    Public Class Payment
        <DataMember> Public Property ChangeAmount As Decimal
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CustomerId As Integer
        <DataMember> Public Property PaymentDate As Date
        <DataMember> Public Property PaymentId As Integer
        ''' <summary>
        ''' Only a newly built Payment gets this empty list; as with POSLocation, a deserialized
        ''' Payment has Nothing here when the message lacks PaymentItems.
        ''' </summary>
        <DataMember> Public Property PaymentItems As New List(Of PaymentItem)
        <DataMember> Public Property PaymentNo As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SessionId As Integer
        <DataMember> Public Property TransTypeId As psTransType
    End Class

    <DataContract>
    Public Class PaymentItem
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property Notes As String
        <DataMember> Public Property PaymentItemId As Integer
        <DataMember> Public Property PaymentMethodId As Integer
    End Class

    <DataContract>
    Public Class POSCounter
        <DataMember> Public Property BankAccountId As Integer
        <DataMember> Public Property BankAccountName As String
        <DataMember> Public Property CounterCode As String
        <DataMember> Public Property CounterId As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property MachineId As Integer
        <DataMember> Public Property POSId As Integer
        <DataMember> Public Property POSName As String
    End Class

    ''' <summary>
    ''' Shares its short name with Model.Utility.Resource, so code that imports both namespaces must
    ''' qualify the name; POSResourceList returns this one.
    ''' </summary>
    <DataContract>
    Public Class Resource
        ''' <summary>
        ''' Photo travels inline inside each Resource, so a long list carries every image in a
        ''' single message.
        ''' </summary>
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property ResourceId As Integer
        <DataMember> Public Property ResourceName As String
    End Class

    ''' <summary>
    ''' One object holds the opening fields (OpenAmount, OpenAt, OpenNote) and the closing fields
    ''' (CloseBy, CloseNote), so the same Session runs from POSSessionOpen to POSSessionClose.
    ''' </summary>
    <DataContract>
    Public Class Session
        <DataMember> Public Property CloseBy As Integer
        <DataMember> Public Property CloseNote As String
        <DataMember> Public Property CounterCode As String
        <DataMember> Public Property CounterId As Integer
        <DataMember> Public Property MachineId As Integer
        <DataMember> Public Property OpenAmount As Decimal
        <DataMember> Public Property OpenAt As Date
        <DataMember> Public Property OpenNote As String
        <DataMember> Public Property POSId As Integer
        <DataMember> Public Property POSName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SessionId As Integer
        <DataMember> Public Property WarehouseId As Integer
    End Class

End Namespace
