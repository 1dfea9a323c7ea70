Namespace Model.Finance

    ''' <summary>
    ''' Amount, DueAmount, SettledAmount and LCAmount are separate Decimals filled by whoever builds
    ''' the row. None of them is derived from another in this class. Decimal keeps money sums free
    ''' of binary rounding.
    ''' </summary>
    <DataContract>
    Public Class Schedule
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property DueAmount As Decimal
        <DataMember> Public Property DueDate As Date
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property LCAmount As Decimal
        <DataMember> Public Property PaymentTypeId As Integer
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property ScheduleId As Integer
        <DataMember> Public Property SettledAmount As Decimal
        <DataMember> Public Property VhrItemId As Integer
    End Class

    ''' <summary>
    ''' ConsolidationAccountId starts at -1, but ParentId starts at 0. In Account, ParentId starts
    ''' at -1. Code that copies between AccountMini and Account must therefore set ParentId itself
    ''' rather than rely on either default.
    ''' </summary>
    <DataContract>
    Public Class AccountMini
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountLevel As Integer
        ''' <summary>
        ''' The -1 applies only to objects made with New. DataContractSerializer runs no
        ''' constructors or initializers, so a payload that lacks this member deserializes it as 0.
        ''' The same holds for every initialized member in this file.
        ''' </summary>
        <DataMember> Public Property ConsolidationAccountId As Integer = -1
        <DataMember> Public Property ConsolidationAccountName As String
    End Class

    ''' <summary>
    ''' One row of FAItem.ItemDeprc. The period is kept as two Integers, DeprcYear and DeprcMonth,
    ''' rather than a Date. CumulDeprc, DeprcExpense and NetBookValue are stored as given, and
    ''' BarcodeNo, CategoryName, ItemName and LocationName repeat asset fields so a row can be
    ''' listed alone.
    ''' </summary>
    <DataContract>
    Public Class FAItemDeprc
        <DataMember> Public Property CumulDeprc As Decimal
        <DataMember> Public Property DeprcExpense As Decimal
        <DataMember> Public Property DeprcMonth As Integer
        <DataMember> Public Property DeprcStartValue As Decimal
        <DataMember> Public Property DeprcYear As Integer
        <DataMember> Public Property IsTaken As Boolean
        <DataMember> Public Property ItemDeprcId As Integer
        <DataMember> Public Property NetBookValue As Decimal
        <DataMember> Public Property BarcodeNo As String
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property ItemName As String
        <DataMember> Public Property LocationName As String
    End Class

    <DataContract>
    Public Class FAPostProfile
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property PostProfileId As Integer
        ''' <summary>
        ''' A BindingList raises ListChanged when lines are added or removed, so a grid bound to it
        ''' refreshes without extra code. It exists on New profiles, but after deserialization it is
        ''' whatever the payload carried.
        ''' </summary>
        <DataMember> Public Property PostProfileItems As New ComponentModel.BindingList(Of FAPostProfileItem)
        <DataMember> Public Property PostProfileLevelId As Integer
        <DataMember> Public Property PostProfileName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' Each line holds three id-and-name account pairs (Assets, Cr and Db). The names travel next
    ''' to the ids, so a bound grid can show them without a lookup.
    ''' </summary>
    <DataContract>
    Public Class FAPostProfileItem
        <DataMember> Public Property AssetsAccountId As Integer
        <DataMember> Public Property AssetsAccountName As String
        <DataMember> Public Property CrAccountId As Integer
        <DataMember> Public Property CrAccountName As String
        <DataMember> Public Property DbAccountId As Integer
        <DataMember> Public Property DbAccountName As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        ''' <summary>The record of the profile's level that the line covers, as FAItemFrm and the depreciation read RefId.</summary>
        Public Property ItemId As Integer
            Get
                ' ItemId has no DataMember, so it is never serialized. It reads and writes RefId
                ' directly, so RefId alone carries the value and the two names always agree.
                Return RefId
            End Get
            Set(value As Integer)
                ' Setting ItemId to 12 sets RefId to 12; there is no second field behind it.
                RefId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' PaymentDate is a plain Date, while DocDate is nullable, so a payment can have no document
    ''' date. IsPosted and IsDeposited are independent flags that nothing here ties together.
    ''' </summary>
    <DataContract>
    Public Class Payment
        <DataMember> Public Property PaymentId As Integer
        <DataMember> Public Property PaymentNo As String
        <DataMember> Public Property PaymentDate As Date
        <DataMember> Public Property PartyName As String
        <DataMember> Public Property BankAccountName As String
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property LCAmount As Decimal
        <DataMember> Public Property DocNo As String
        <DataMember> Public Property DocDate As Date?
        <DataMember> Public Property DocBankName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property IsPosted As Boolean
        <DataMember> Public Property IsDeposited As Boolean
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' TransTypeId is typed fnTransType here but is a plain Integer in PaymentPostSetup and
        ''' PRStatus. Matching it against those needs a CInt or CType conversion.
        ''' </summary>
        <DataMember> Public Property TransTypeId As fnTransType
        <DataMember> Public Property AccountTypeId As Integer
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property BankAccountId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property PaymentMethodId As Integer
        <DataMember> Public Property VhrId As Integer
        ''' <summary>
        ''' Starts as an empty list on New payments, so Add works at once. A deserialized Payment
        ''' whose payload has no Invoices member has Nothing here instead.
        ''' </summary>
        <DataMember> Public Property Invoices As New List(Of SettlementInvoice)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' Holds one account choice (AccountTypeId, RefId and AccountName) next to company, transaction
    ''' type, payment method, currency and machine ids. Nothing in the class checks that a given
    ''' combination appears only once.
    ''' </summary>
    <DataContract>
    Public Class PaymentPostSetup
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountTypeId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property MachineId As Integer
        <DataMember> Public Property PaymentMethodId As Integer
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property PaymentPostSetupId As Integer
    End Class

    ''' <summary>
    ''' ReqQuantity, Quantity and RemQuantity sit side by side, and RemQuantity is not computed from
    ''' the other two here; LineTotal is likewise stored rather than derived from UnitPrice and
    ''' UnitDiscount. The row has no id of its own, only TransNo and AltTransNo.
    ''' </summary>
    <DataContract>
    Public Class PRTransItem
        <DataMember> Public Property RemQuantity As Decimal
        <DataMember> Public Property AltTransNo As String
        <DataMember> Public Property CurrencyCode As String
        <DataMember> Public Property Description As String
        <DataMember> Public Property ItemTypeName As String
        <DataMember> Public Property LCUnitPrice As Decimal
        <DataMember> Public Property LineTotal As Decimal
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property RefName As String
        <DataMember> Public Property ReqQuantity As Decimal
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property TransDate As Date
        <DataMember> Public Property TransNo As String
        <DataMember> Public Property UnitDiscount As Decimal
        <DataMember> Public Property UnitPrice As Decimal
    End Class

    ''' <summary>
    ''' Amount and DueAmount have LCAmount and LCDueAmount beside them, and SettledAmount records
    ''' what is applied. All five are stored values, and none is recomputed in this class. VhrId and
    ''' VhrNo give the voucher's id and number, separate from InvoiceNo.
    ''' </summary>
    <DataContract>
    Public Class SettlementInvoice
        <DataMember> Public Property DueAmount As Decimal
        <DataMember> Public Property InvoiceNo As String
        <DataMember> Public Property LCAmount As Decimal
        <DataMember> Public Property VhrId As Integer
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property CurrencyCode As String
        <DataMember> Public Property DueDate As Date
        <DataMember> Public Property FullName As String
        <DataMember> Public Property LCDueAmount As Decimal
        <DataMember> Public Property Note As String
        <DataMember> Public Property SettledAmount As Decimal
        <DataMember> Public Property VhrNo As String
    End Class

    ''' <summary>
    ''' SortNo gives an explicit order, so lists need not sort by name or code. Voucher.VhrTypeId
    ''' and Voucher.IsSecured carry the same kind of id and flag on each voucher.
    ''' </summary>
    <DataContract>
    Public Class VhrType
        <DataMember> Public Property IsSecured As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property VhrTypeCategoryId As Integer
        <DataMember> Public Property VhrTypeCode As String
        <DataMember> Public Property VhrTypeId As Integer
        <DataMember> Public Property VhrTypeName As String
    End Class

    ''' <summary>
    ''' AccountCategoryId is a plain Integer; compare it with AccountCategoryEnum through CInt.
    ''' AccountLevel is stored, not worked out from the ParentId chain.
    ''' </summary>
    <DataContract>
    Public Class Account
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountNo As String
        <DataMember> Public Property ADConditionId As Integer
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' Starts at -1 rather than 0, so an account made with New and never given a parent differs
        ''' from one whose parent has id 0.
        ''' </summary>
        <DataMember> Public Property ParentId As Integer = -1
        <DataMember> Public Property AccountLevel As Integer
        <DataMember> Public Property AccountCategoryId As Integer
        <DataMember> Public Property ConsolidationAccountId As Integer = -1
    End Class

    ''' <summary>
    ''' Ratio is a String, so any arithmetic on it needs parsing first, while LCBalance is a
    ''' Decimal. IsRoot and ParentId are separate fields, and nothing here keeps them consistent.
    ''' </summary>
    <DataContract>
    Public Class AccountBalance
        <DataMember> Public Property AccountCategoryId As Integer
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountNo As String
        <DataMember> Public Property DimensionValue As String
        <DataMember> Public Property DimensionValueId As Integer
        <DataMember> Public Property DimensionValueTypeId As Integer
        <DataMember> Public Property IsRoot As Boolean
        <DataMember> Public Property LCBalance As Decimal
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property Ratio As String
    End Class

    ''' <summary>
    ''' FromMonth and ToMonth are full Date values, so their day and time parts are whatever the
    ''' caller sets. Items starts as an empty list on New plans.
    ''' </summary>
    <DataContract>
    Public Class BusinessPlan
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property FromMonth As Date
        <DataMember> Public Property Items As New List(Of BusinessPlanItem)
        <DataMember> Public Property PlanId As Integer
        <DataMember> Public Property PlanName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ToMonth As Date
    End Class

    ''' <summary>
    ''' RowType (BusinessPlanItemRowType) and RowTypeId (Integer) are both serialized, and nothing
    ''' here keeps them in step. RowTotal is stored, not summed from SubItems, and each SubItems row
    ''' carries its own ItemMonth.
    ''' </summary>
    <DataContract>
    Public Class BusinessPlanItem
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property DimensionId As Integer
        <DataMember> Public Property DimensionValueId As Integer
        <DataMember> Public Property ItemName As String
        <DataMember> Public Property OriginalPlanItemId As Integer
        <DataMember> Public Property PlanId As Integer
        <DataMember> Public Property PlanItemId As Integer
        <DataMember> Public Property RowTotal As Decimal
        <DataMember> Public Property RowType As BusinessPlanItemRowType
        <DataMember> Public Property RowTypeId As Integer
        <DataMember> Public Property SubItems As New List(Of BusinessPlanItemMonth)
        <DataMember> Public Property TypeId As Integer
        <DataMember> Public Property ValueTypeName As String
    End Class

    ''' <summary>
    ''' The Diff and Perc members are stored next to their Planned and Actual figures, and this
    ''' class computes none of them. ParentId starts at -1 for rows made with New.
    ''' </summary>
    <DataContract>
    Public Class BusinessPlanItemCompare
        <DataMember> Public Property DimensionValueId As Integer
        <DataMember> Public Property ParentId As Integer = -1
        <DataMember> Public Property DimensionValueName As String
        <DataMember> Public Property RowTypeId As Integer
        <DataMember> Public Property PlannedSales As Decimal
        <DataMember> Public Property ActualSales As Decimal
        <DataMember> Public Property SalesDiff As Decimal
        <DataMember> Public Property SalesPerc As Decimal
        <DataMember> Public Property PlannedCost As Decimal
        <DataMember> Public Property ActualCost As Decimal
        <DataMember> Public Property CostDiff As Decimal
        <DataMember> Public Property CostPerc As Decimal
        <DataMember> Public Property PlannedProfit As Decimal
        <DataMember> Public Property ActualProfit As Decimal
        <DataMember> Public Property ProfitDiff As Decimal
        <DataMember> Public Property ProfitPerc As Decimal
    End Class

    ''' <summary>
    ''' One month's Sales and Cost for a BusinessPlanItem. There is no profit member, so any profit
    ''' is worked out outside this row.
    ''' </summary>
    <DataContract>
    Public Class BusinessPlanItemMonth
        <DataMember> Public Property Cost As Decimal
        <DataMember> Public Property ItemMonth As Date
        <DataMember> Public Property Sales As Decimal
    End Class

    ''' <summary>
    ''' Flattens payment fields with CustomerName for deposit lists. DocDate is a plain Date here
    ''' but nullable in Payment, so copying across needs a choice for Nothing, because reading Value
    ''' of an empty Date? throws InvalidOperationException.
    ''' </summary>
    <DataContract>
    Public Class ChequeDeposit
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountTypeId As Integer
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property DocBankName As String
        <DataMember> Public Property DocNo As String
        <DataMember> Public Property IsDeposited As Boolean
        <DataMember> Public Property LCAmount As Decimal
        <DataMember> Public Property PaymentId As Integer
        <DataMember> Public Property PaymentNote As String
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property CustomerName As String
        <DataMember> Public Property DocDate As Date
        <DataMember> Public Property IsPosted As Boolean
        <DataMember> Public Property PaymentDate As Date
        <DataMember> Public Property PaymentNo As String
    End Class

    ''' <summary>
    ''' ParentId defaults to 0, not -1, so a category's parent is 0 unless it is set.
    ''' </summary>
    <DataContract>
    Public Class FACategory
        <DataMember> Public Property CategoryId As Integer
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>Where fixed assets are kept (an FA item's location).</summary>
    <DataContract>
    Public Class FALocation
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property LocationId As Integer
        <DataMember> Public Property LocationName As String
    End Class

    ''' <summary>
    ''' Most dates are nullable, but DOB is a plain Date and reads as Date.MinValue when unknown.
    ''' GenderId, NationalityId, IdTypeId and PassportTypeId are Integer ids with no enum type here.
    ''' </summary>
    <DataContract>
    Public Class FACustodian
        <DataMember> Public Property Address As String
        <DataMember> Public Property AltCustodianName As String
        <DataMember> Public Property AltMobileNo As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ContractEndDate As Date?
        <DataMember> Public Property ContractStartDate As Date?
        <DataMember> Public Property CustodianId As Integer
        <DataMember> Public Property CustodianName As String
        <DataMember> Public Property DOB As Date
        <DataMember> Public Property Email As String
        <DataMember> Public Property GenderId As Integer
        <DataMember> Public Property IdExpiryDate As Date?
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IdTypeId As Integer
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property NationalityId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property PassportExpiryDate As Date?
        <DataMember> Public Property PassportIssueDate As Date?
        <DataMember> Public Property PassportNo As String
        <DataMember> Public Property PassportTypeId As Integer
        <DataMember> Public Property POB As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property Tag As String
        <DataMember> Public Property VendorId As Integer
    End Class

    ''' <summary>
    ''' The class has no methods, so NBV, CurrentAssets, TrueValue and the other totals near the end
    ''' hold whatever the loader put there. Nothing recomputes them from UnitCost, Quantity or
    ''' ItemDeprc.
    ''' </summary>
    <DataContract>
    Public Class FAItem
        <DataMember> Public Property AcquisitionVhrId As Integer
        <DataMember> Public Property AssetConditionId As Integer
        <DataMember> Public Property BarcodeNo As String
        <DataMember> Public Property CategoryId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CountStatusId As Integer
        ''' <summary>
        ''' Custodies and ItemDeprc are created empty on New items, so rows can be added without a
        ''' Nothing check.
        ''' </summary>
        <DataMember> Public Property Custodies As New List(Of FAItemCustody)
        <DataMember> Public Property DeprcMethodId As Integer
        <DataMember> Public Property DeprcStartDate As Date
        <DataMember> Public Property DeprcStartValue As Decimal
        <DataMember> Public Property DeprcTermId As Integer
        ''' <summary>
        ''' DisposeSaleDate and FullyDeprcDate are nullable, while DisposeSalePrice and
        ''' DisposeSaleVhrId are plain values that read 0 when unset.
        ''' </summary>
        <DataMember> Public Property DisposeSaleDate As Date?
        <DataMember> Public Property DisposeSalePrice As Decimal
        <DataMember> Public Property DisposeSaleVhrId As Integer
        <DataMember> Public Property FullyDeprcDate As Date?
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property InsAgentName As String
        <DataMember> Public Property InsPolicyExpiryDate As Date?
        <DataMember> Public Property InsPolicyNo As String
        <DataMember> Public Property InsVendorId As Integer
        <DataMember> Public Property ItemDeprc As New List(Of FAItemDeprc)
        <DataMember> Public Property ItemDescription As String
        <DataMember> Public Property ItemId As Integer
        <DataMember> Public Property ItemName As String
        <DataMember> Public Property ItemNo As String
        <DataMember> Public Property ItemTypeId As Integer
        <DataMember> Public Property LastMaintenanceDate As Date?
        ''' <summary>
        ''' Lifespan is a Decimal, so fractional values can be held.
        ''' </summary>
        <DataMember> Public Property Lifespan As Decimal
        <DataMember> Public Property LocationId As Integer
        <DataMember> Public Property NextMaintenanceDate As Date?
        <DataMember> Public Property PurchaseDate As Date
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SalvageValue As Decimal
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property UnitCost As Decimal
        <DataMember> Public Property UOMId As Integer
        <DataMember> Public Property VendorId As Integer
        <DataMember> Public Property VendorName As String
        <DataMember> Public Property VendorRefNo As String
        <DataMember> Public Property AdjustmentAccumulated As Decimal
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property CurrentAssets As Decimal
        <DataMember> Public Property CurrentDeprcExpense As Decimal
        <DataMember> Public Property LocationName As String
        <DataMember> Public Property NBV As Decimal
        <DataMember> Public Property PreviousAssets As Decimal
        <DataMember> Public Property PreviousDeprcExpense As Decimal
        <DataMember> Public Property SoldDisposedValue As Decimal
        <DataMember> Public Property TrueValue As Decimal
    End Class

    ''' <summary>
    ''' FromDate is required, but ToDate is nullable, so a row can have a start without an end.
    ''' RefTypeId, RefId and RefName are three separate values, and nothing here checks them against
    ''' each other.
    ''' </summary>
    <DataContract>
    Public Class FAItemCustody
        <DataMember> Public Property ToDate As Date?
        <DataMember> Public Property BarcodeNo As String
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property ItemName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property RefTypeId As Integer
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
    End Class

    ''' <summary>
    ''' DimensionValues starts empty on New dimensions. SortNo orders dimensions independently of
    ''' their ids.
    ''' </summary>
    <DataContract>
    Public Class FDimension
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DimensionId As Integer
        <DataMember> Public Property DimensionName As String
        <DataMember> Public Property DimensionValues As New List(Of FDimensionValue)
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
    End Class

    ''' <summary>
    ''' Value holds the text. ParentId allows nesting, and SortNo and GSortNo are two separate order
    ''' keys. Sales, Expenses and Profit are stored rather than derived, and Ratio is a String.
    ''' </summary>
    <DataContract>
    Public Class FDimensionValue
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountTypeId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DimensionValueId As Integer
        <DataMember> Public Property Expenses As Decimal
        <DataMember> Public Property GSortNo As Integer
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property Profit As Decimal
        <DataMember> Public Property Ratio As String
        <DataMember> Public Property Sales As Decimal
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property Value As String
        <DataMember> Public Property TypeId As Integer
    End Class

    ''' <summary>
    ''' FromDate and ToDate are plain Dates, and nothing here checks that FromDate comes first.
    ''' StatusId is typed FiscalPeriodStatusEnum, not Integer.
    ''' </summary>
    <DataContract>
    Public Class FiscalPeriod
        <DataMember> Public Property FiscalPeriodId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property FiscalYearName As String
        <DataMember> Public Property FiscalPeriodName As String
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property ToDate As Date
        <DataMember> Public Property StatusId As FiscalPeriodStatusEnum
    End Class

    <DataContract>
    Public Class fnLabel
        ''' <summary>
        ''' CompanyId scopes the label, and LabelId is the same kind of id that VoucherItem.LabelId
        ''' carries.
        ''' </summary>
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property LabelId As Integer
        <DataMember> Public Property LabelName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class Invoice
        <DataMember> Public Property InvoiceId As Integer
        ''' <summary>
        ''' InvoiceItems, ItemPickList (Inventory.ItemPick rows) and Dimensions are created with
        ''' each New Invoice, so adding lines needs no Nothing check.
        ''' </summary>
        <DataMember> Public Property InvoiceItems As New List(Of InvoiceItem)
        <DataMember> Public Property IsPosted As Boolean
        <DataMember> Public Property ItemPickList As New List(Of Inventory.ItemPick)
        <DataMember> Public Property RefFullName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property TransTypeId As fnTransType
        <DataMember> Public Property InvoiceNo As String
        <DataMember> Public Property AltInvoiceNo As String
        <DataMember> Public Property InvoiceDate As Date
        ''' <summary>The party: coCustomer or coVendor, and its id.</summary>
        <DataMember> Public Property RefName As String
        ''' <summary>
        ''' Starts at -1, so a New invoice has no party until one is set.
        ''' </summary>
        <DataMember> Public Property RefId As Integer = -1
        <DataMember> Public Property RefInfo As String
        <DataMember> Public Property CurrencyId As Integer
        ''' <summary>
        ''' LCRate starts at 1 rather than the Decimal default of 0.
        ''' </summary>
        <DataMember> Public Property LCRate As Decimal = 1
        ''' <summary>
        ''' Starts at -1, so a New invoice has no warehouse until one is set.
        ''' </summary>
        <DataMember> Public Property WarehouseId As Integer = -1
        <DataMember> Public Property PaymentTypeId As Integer
        <DataMember> Public Property PONo As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property Conditions As String
        ''' <summary>
        ''' SubTotal, Discount and Total are stored as sent, and no member here recomputes them from
        ''' InvoiceItems.
        ''' </summary>
        <DataMember> Public Property SubTotal As Decimal
        <DataMember> Public Property Discount As Decimal
        <DataMember> Public Property Total As Decimal
        ''' <summary>1 draft, 2 posted, 3 cancelled (DetailsBarCtl.SetStatus).</summary>
        <DataMember> Public Property StatusId As Integer = 1
        <DataMember> Public Property PostDate As Date?
        ''' <summary>The voucher the posting made, and its line of the party (which the payment schedule follows).</summary>
        <DataMember> Public Property VhrId As Integer = -1
        <DataMember> Public Property VhrItemId As Integer = -1
        <DataMember> Public Property VhrNo As String
        <DataMember> Public Property ShippingNo As String
        <DataMember> Public Property ShippingNote As String
        <DataMember> Public Property ShippingCost As Decimal
        <DataMember> Public Property ShippingCostMethodId As Integer
        ''' <summary>
        ''' Starts at -1, like RefId. ShippingSameRef is a separate flag that nothing here ties to
        ''' ShippingRefId.
        ''' </summary>
        <DataMember> Public Property ShippingRefId As Integer = -1
        <DataMember> Public Property ShippingSameRef As Boolean
        ''' <summary>
        ''' RecStartDate and RecEndDate are nullable, while RecEveryXMonths defaults to 0. Nothing
        ''' here checks these against IsRecurring or RecNeverExpires.
        ''' </summary>
        <DataMember> Public Property IsRecurring As Boolean
        <DataMember> Public Property RecStartDate As Date?
        <DataMember> Public Property RecEndDate As Date?
        <DataMember> Public Property RecNeverExpires As Boolean
        <DataMember> Public Property RecEveryXMonths As Integer
        ''' <summary>
        ''' DeferredStartDate is nullable and DeferredMonths defaults to 0, with no check between
        ''' the two in this class.
        ''' </summary>
        <DataMember> Public Property DeferredStartDate As Date?
        <DataMember> Public Property DeferredMonths As Integer
        <DataMember> Public Property Dimensions As New List(Of ObjectDimension)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class InvoiceItem
        ''' <summary>
        ''' EligibleToReturn is a String, not a Boolean, so it is compared as text.
        ''' </summary>
        <DataMember> Public Property EligibleToReturn As String
        <DataMember> Public Property ReturnQuantity As Decimal
        ''' <summary>
        ''' InvoiceItemId and ProductId start at -1 on lines made with New.
        ''' </summary>
        <DataMember> Public Property InvoiceItemId As Integer = -1
        <DataMember> Public Property ProductId As Integer = -1
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property ProductNo As String
        <DataMember> Public Property Description As String
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property UnitPrice As Decimal
        ''' <summary>
        ''' LineTotal is stored, not computed from Quantity and UnitPrice here.
        ''' </summary>
        <DataMember> Public Property LineTotal As Decimal
        <DataMember> Public Property TaxId As Integer
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property ShippingCost As Decimal
        ''' <summary>
        ''' Printout starts True, so a New line is flagged for printing unless it is cleared.
        ''' </summary>
        <DataMember> Public Property Printout As Boolean = True
        ''' <summary>The line of the invoice that a return line gives back.</summary>
        <DataMember> Public Property ReturnOfInvoiceItemId As Integer = -1
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    ''' <summary>
    ''' The same type is used by Invoice.Dimensions, Tax.Dimensions and VoucherItem.Dimensions.
    ''' ValueId starts at -1, and PercValue is a Decimal.
    ''' </summary>
    <DataContract>
    Public Class ObjectDimension
        <DataMember> Public Property DimensionId As Integer
        <DataMember> Public Property DimensionName As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property PercValue As Decimal
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property ValueId As Integer = -1
        <DataMember> Public Property ValueText As String
    End Class

    ''' <summary>
    ''' TransTypeId is a plain Integer here, unlike the fnTransType fields in Payment and Invoice.
    ''' SortNo gives the display order.
    ''' </summary>
    <DataContract>
    Public Class PRStatus
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IsExposed As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property StatusCode As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property StatusName As String
        <DataMember> Public Property TransTypeId As Integer
    End Class

    ''' <summary>
    ''' The account type is held only as text (SPAccountTypeCode and SPAccountTypeName), with no
    ''' numeric id.
    ''' </summary>
    <DataContract>
    Public Class SPAccount
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property SPAccountTypeCode As String
        <DataMember> Public Property SPAccountTypeName As String
    End Class

    ''' <summary>
    ''' AccountId links the row to an account. SubAccountNo and AltSubAccountNo are two independent
    ''' strings.
    ''' </summary>
    <DataContract>
    Public Class SubAccount
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AltSubAccountNo As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SubAccountId As Integer
        <DataMember> Public Property SubAccountName As String
        <DataMember> Public Property SubAccountNo As String
    End Class

    ''' <summary>
    ''' Value is a Decimal and TaxTypeId an Integer. Dimensions is declared as
    ''' Finance.ObjectDimension, which is the same type Invoice uses, and starts empty on New taxes.
    ''' </summary>
    <DataContract>
    Public Class Tax
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property Dimensions As New List(Of Finance.ObjectDimension)
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property TaxCode As String
        <DataMember> Public Property TaxId As Integer
        <DataMember> Public Property TaxName As String
        <DataMember> Public Property TaxTypeId As Integer
        <DataMember> Public Property Value As Decimal
    End Class

    <DataContract>
    Public Class Voucher
        ' First: the store keys a record by its first id member when no id member ends its class name.
        <DataMember> Public Property VhrId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property FiscalPeriodName As String
        <DataMember> Public Property IsPosted As Boolean
        <DataMember> Public Property IsSecured As Boolean
        <DataMember> Public Property Note As String
        <DataMember> Public Property PostDate As Date?
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        ''' <summary>
        ''' ReverseOfVhrId is a plain Integer that reads 0 when unset. IsPosted and PostDate are
        ''' separate members, with nothing tying one to the other.
        ''' </summary>
        <DataMember> Public Property ReverseOfVhrId As Integer
        <DataMember> Public Property SourceDate As Date
        <DataMember> Public Property SourceId As Integer
        <DataMember> Public Property SourceName As String
        <DataMember> Public Property SourceNo As String
        <DataMember> Public Property SourceTransTypeId As Integer
        ''' <summary>
        ''' Starts True on New vouchers, but a payload without this member deserializes it as False,
        ''' because initializers do not run there.
        ''' </summary>
        <DataMember> Public Property UserHasAccess As Boolean = True
        <DataMember> Public Property VhrDate As Date
        ''' <summary>
        ''' A BindingList raises ListChanged on add and remove, so a bound grid follows the lines.
        ''' It is created on New and otherwise comes from the payload.
        ''' </summary>
        <DataMember> Public Property VhrItems As New ComponentModel.BindingList(Of VoucherItem)
        <DataMember> Public Property VhrNo As String
        <DataMember> Public Property VhrTypeId As Integer
    End Class

    <DataContract>
    Public Class VoucherItem
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property AccountName As String
        <DataMember> Public Property AccountNo As String
        <DataMember> Public Property AccountTypeId As Integer
        <DataMember> Public Property ADConditionId As Integer
        ''' <summary>
        ''' Debit and Credit sit next to LCDebit and LCCredit as four stored Decimals, and this
        ''' class converts none of them into another.
        ''' </summary>
        <DataMember> Public Property Credit As Decimal
        ''' <summary>
        ''' CurrencyId, RefId and VhrItemId start at -1, while LCRate and LCRateTrns start at 1.
        ''' </summary>
        <DataMember> Public Property CurrencyId As Integer = -1
        <DataMember> Public Property Debit As Decimal
        <DataMember> Public Property Description As String
        <DataMember> Public Property Dimensions As New List(Of Finance.ObjectDimension)
        <DataMember> Public Property DocNo As String
        <DataMember> Public Property ExchangeId As Integer
        ''' <summary>
        ''' ExchDate is a plain Date, so it reads Date.MinValue when no date was given.
        ''' </summary>
        <DataMember> Public Property ExchDate As Date
        <DataMember> Public Property GLAccountName As String
        <DataMember> Public Property GLAccountNameFull As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property LabelId As Integer
        <DataMember> Public Property LCCredit As Decimal
        <DataMember> Public Property LCDebit As Decimal
        <DataMember> Public Property LCRate As Decimal = 1
        <DataMember> Public Property LCRateTrns As Decimal = 1
        <DataMember> Public Property RefId As Integer = -1
        <DataMember> Public Property VhrId As Integer
        <DataMember> Public Property VhrItemId As Integer = -1
        <DataMember> Public Property IsBankReconciled As Boolean
    End Class

End Namespace
