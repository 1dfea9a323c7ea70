Namespace Model.Inventory

    ''' <summary>
    ''' Declares the inventory data contracts: products with their child, variation and location
    ''' lines, categories, warehouses, attributes with lookups, price lists, count sheets, stock
    ''' items, picks, movements and transactions with their lines. Each class is a bag of
    ''' auto-properties marked DataMember, so a data contract serializer writes and reads every
    ''' property and the classes hold no logic. Parents carry their lines as collections (PriceList,
    ''' CountSheet, Trans, Category, Product), while other links are integer ids such as ProductId,
    ''' WarehouseId and ParentId. Several line classes carry IsDeleted or HasChanged flags, so an
    ''' edited or removed line can travel in its list marked rather than dropped.
    ''' </summary>
    <DataContract>
    Public Class ProductMovement
        ''' <summary>
        ''' LineTotal is stored beside Quantity rather than computed from it, and the class has no
        ''' unit price, so the total cannot be rederived here.
        ''' </summary>
        <DataMember> Public Property LineTotal As Decimal
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property TransDate As Date
        <DataMember> Public Property TransId As Integer
        <DataMember> Public Property TransNo As String
        ''' <summary>
        ''' TransTypeId and TransTypeName travel as separate values; nothing here keeps the name in
        ''' step with the id.
        ''' </summary>
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property TransTypeName As String
    End Class

    <DataContract>
    Public Class PriceList
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CurrencyId As Integer
        ''' <summary>
        ''' FromDate and ToDate are non-nullable, so a price list built in code without them gets
        ''' Date.MinValue for both; nothing here compares the two.
        ''' </summary>
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property PriceListId As Integer
        ''' <summary>
        ''' The New initializer gives objects built in code an empty list to add to; a data contract
        ''' serializer does not run initializers, so after reading, the list is whatever the data
        ''' held, or Nothing if the member was absent. BindingList raises ListChanged on each add or
        ''' removal, which data-bound controls listen to.
        ''' </summary>
        <DataMember> Public Property PriceListItems As New System.ComponentModel.BindingList(Of PriceListItem)
        <DataMember> Public Property PriceListName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ToDate As Date
    End Class

    <DataContract>
    Public Class AttributeSet
        <DataMember> Public Property AttributeSetId As Integer
        <DataMember> Public Property AttributeSetName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class ItemPick
        ''' <summary>
        ''' IsCollected and IsDeleted are independent flags, both False by default.
        ''' </summary>
        <DataMember> Public Property IsCollected As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property PickId As Integer
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductNo As String
        ''' <summary>
        ''' RefId and RefName are stored as a pair; nothing here says which kind of record RefId
        ''' refers to.
        ''' </summary>
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property WarehouseId As Integer
    End Class

    <DataContract>
    Public Class ItemTrack
        ''' <summary>
        ''' Both ends are stored as strings, not warehouse ids, so a track entry carries no key back
        ''' to a Warehouse.
        ''' </summary>
        <DataMember> Public Property FromWarehousePath As String
        <DataMember> Public Property ModifiedAt As Date
        <DataMember> Public Property ModifiedByName As String
        <DataMember> Public Property ToWarehousePath As String
    End Class

    <DataContract>
    Public Class Warehouse
        <DataMember> Public Property Address As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property IsSecured As Boolean
        ''' <summary>
        ''' ParentId is an integer key, not an object reference, so any warehouse hierarchy is built
        ''' outside this class; unset, it is zero.
        ''' </summary>
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        ''' <summary>
        ''' WarehouseCode, WarehouseNo and WarehouseName are three separate strings; nothing here
        ''' requires any of them to be unique.
        ''' </summary>
        <DataMember> Public Property WarehouseCode As String
        <DataMember> Public Property WarehouseId As Integer
        <DataMember> Public Property WarehouseName As String
        <DataMember> Public Property WarehouseNo As String
    End Class

    <DataContract>
    Public Class ItemLocation
        <DataMember> Public Property ProductId As Integer
        ''' <summary>
        ''' Quantity is Decimal, so fractional amounts per warehouse can be held.
        ''' </summary>
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property WarehouseId As Integer
        <DataMember> Public Property WarehouseNo As String
    End Class

    <DataContract>
    Public Class Attribute
        ''' <summary>
        ''' AttributeDisplayId and AttributeTypeId are plain Integers; the nested enums give their
        ''' numbered meanings, so CType(AttributeTypeId, attributeType) maps 2 to numeric.
        ''' </summary>
        <DataMember> Public Property AttributeDisplayId As Integer
        <DataMember> Public Property AttributeId As Integer
        <DataMember> Public Property AttributeName As String
        <DataMember> Public Property AttributeTypeId As Integer
        ''' <summary>
        ''' Declared As Object, so a data contract serializer writes the runtime type with the
        ''' value; a type it does not already know must be registered as a known type to be read
        ''' back.
        ''' </summary>
        <DataMember> Public Property AttributeValue As Object
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' DecimalPlaces, NumberMin, NumberMax and TextLength are plain Integers with no checks
        ''' here; NumberMin and NumberMax being Integer means they hold only whole bounds even when
        ''' DecimalPlaces is above zero.
        ''' </summary>
        <DataMember> Public Property DecimalPlaces As Integer
        <DataMember> Public Property IsFeature As Boolean
        ''' <summary>
        ''' lstAttributeLookup starts as an empty BindingList for objects built in code, while
        ''' lstAttributeLookupValues has no initializer and stays Nothing until assigned or read
        ''' from data.
        ''' </summary>
        <DataMember> Public Property lstAttributeLookup As New System.ComponentModel.BindingList(Of AttributeLookup)
        <DataMember> Public Property lstAttributeLookupValues As List(Of AttributeLookup)
        <DataMember> Public Property NumberMax As Integer
        <DataMember> Public Property NumberMin As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property TextLength As Integer

        ''' <summary>
        ''' Numbered from 1, so the default zero of AttributeDisplayId matches no member.
        ''' </summary>
        Public Enum attributeDisplayType
            textBox = 1
            textArea = 2
            checkbox = 3
            YesNo = 4
            comboBox = 5
            radioList = 6
            listBox = 7
        End Enum

        ''' <summary>
        ''' Also numbered from 1; an AttributeTypeId of zero is not a defined attributeType, and
        ''' Enum.IsDefined returns False for it.
        ''' </summary>
        Public Enum attributeType
            text = 1
            numeric = 2
            [date] = 3
            datetime = 4
            [boolean] = 5
            predifine = 6
        End Enum
    End Class

    <DataContract>
    Public Class AttributeLookup
        ''' <summary>
        ''' HasChanged and IsDeleted let an edited or removed lookup stay in its list with a mark;
        ''' SortNo has no uniqueness check, so two lookups may share a value.
        ''' </summary>
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property LookupId As Integer
        <DataMember> Public Property LookupName As String
        <DataMember> Public Property SortNo As Integer
    End Class

    <DataContract>
    Public Class Category
        <DataMember> Public Property CategoryId As Integer
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' ParentId is an integer key rather than a reference, so any category tree is built
        ''' outside this class.
        ''' </summary>
        <DataMember> Public Property ParentId As Integer
        ''' <summary>
        ''' A data contract serializer writes a byte array as base64 text in XML, so a large photo
        ''' enlarges each serialized category.
        ''' </summary>
        <DataMember> Public Property Photo As Byte()
        ''' <summary>
        ''' Products is a List, not a BindingList, and its initializer applies only to objects built
        ''' in code, not to ones read from data.
        ''' </summary>
        <DataMember> Public Property Products As New List(Of Product)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property ImageIndex As Integer
    End Class

    <DataContract>
    Public Class CountSheet
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CountBy As Integer
        <DataMember> Public Property CountDate As Date
        <DataMember> Public Property CountSheetId As Integer
        <DataMember> Public Property CountSheetItems As New List(Of CountSheetItem)
        <DataMember> Public Property CountSheetName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        ''' <summary>
        ''' WarehouseId is one value for the whole sheet; its items carry no warehouse of their own.
        ''' </summary>
        <DataMember> Public Property WarehouseId As Integer
    End Class

    <DataContract>
    Public Class CountSheetItem
        <DataMember> Public Property CountSheetId As Integer
        ''' <summary>
        ''' HasChanged is a plain flag, False by default; nothing in this class sets it when Count
        ''' changes.
        ''' </summary>
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property ProductNo As String
        ''' <summary>
        ''' Quantity and Count are separate Decimals; nothing here computes a difference between
        ''' them.
        ''' </summary>
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property ShortDescription As String
        <DataMember> Public Property UPC As String
        <DataMember> Public Property Count As Decimal
    End Class

    <DataContract>
    Public Class Item
        ''' <summary>
        ''' ExpiryDate is nullable, so an item with no expiry holds Nothing, unlike TransDate, a
        ''' plain Date that defaults to Date.MinValue.
        ''' </summary>
        <DataMember> Public Property ExpiryDate As Date?
        ''' <summary>
        ''' HasChanged and HasError are plain flags with no error text beside them, unlike Product,
        ''' which pairs HasError with ErrorText.
        ''' </summary>
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property HasError As Boolean
        <DataMember> Public Property ItemId As Integer
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductNo As String
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property TransId As Integer
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property UPC As String
        <DataMember> Public Property WarehouseId As Integer
        ''' <summary>
        ''' CNTFromCOG, CNTFromTrans, COSTFromCOG, COSTFromTrans and UnitCostFromTrans are
        ''' independent stored Decimals; none is derived from another in this class.
        ''' </summary>
        <DataMember> Public Property CNTFromCOG As Decimal
        <DataMember> Public Property CNTFromTrans As Decimal
        <DataMember> Public Property COSTFromCOG As Decimal
        <DataMember> Public Property COSTFromTrans As Decimal
        <DataMember> Public Property LocationName As String
        <DataMember> Public Property LongDescription As String
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property ShortDescription As String
        <DataMember> Public Property SKU As String
        <DataMember> Public Property TransDate As Date
        <DataMember> Public Property TransNo As String
        <DataMember> Public Property TransTypeName As String
        <DataMember> Public Property UnitCostFromTrans As Decimal
        <DataMember> Public Property WarehouseName As String
    End Class

    <DataContract>
    Public Class PriceListItem
        ''' <summary>
        ''' Cost and Price are independent Decimals; no margin is computed here.
        ''' </summary>
        <DataMember> Public Property Cost As Decimal
        <DataMember> Public Property HasChanged As Boolean
        ''' <summary>
        ''' HasChanged and IsDeleted mark edited or removed lines so they can stay in
        ''' PriceList.PriceListItems rather than being taken out.
        ''' </summary>
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property Price As Decimal
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property UPC As String
    End Class

    <DataContract>
    Public Class Product
        <DataMember> Public Property AttributeSetId As Integer
        <DataMember> Public Property BarcodeOptionId As Integer
        ''' <summary>
        ''' CollectedQuantity, Quantity, ReorderPoint and ReorderQuantity are Integers, while
        ''' QtyAvailable, QtyReserved, QtyInMaintenance, AvailableQuantity and RemainingQuantity are
        ''' Decimals, so only the latter can hold fractional amounts.
        ''' </summary>
        <DataMember> Public Property CollectedQuantity As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CostMethodId As Integer
        <DataMember> Public Property CostMethodName As String
        <DataMember> Public Property DiscountApplies As Boolean
        <DataMember> Public Property ErrorText As String
        <DataMember> Public Property FixedCOG As Decimal
        ''' <summary>
        ''' HasError pairs with ErrorText; both are plain values and nothing here keeps them in
        ''' step.
        ''' </summary>
        <DataMember> Public Property HasError As Boolean
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property LongDescription As String
        <DataMember> Public Property PHeight As Decimal
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property PLength As Decimal
        <DataMember> Public Property PriceMethodId As Integer
        ''' <summary>
        ''' ProductChildren and ProductVariations start as empty BindingLists for objects built in
        ''' code; like the other initialized collections, they are not initialized when read by a
        ''' data contract serializer.
        ''' </summary>
        <DataMember> Public Property ProductChildren As New System.ComponentModel.BindingList(Of ProductChild)
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property ProductNo As String
        <DataMember> Public Property ProductTypeId As Integer
        <DataMember> Public Property ProductTypeName As String
        <DataMember> Public Property ProductVariations As New System.ComponentModel.BindingList(Of ProductVariation)
        <DataMember> Public Property PWeight As Decimal
        <DataMember> Public Property PWidth As Decimal
        <DataMember> Public Property QtyAvailable As Decimal
        <DataMember> Public Property QtyInMaintenance As Decimal
        <DataMember> Public Property QtyReserved As Decimal
        <DataMember> Public Property Quantity As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ReorderPoint As Integer
        <DataMember> Public Property ReorderQuantity As Integer
        ''' <summary>
        ''' SalesPerc is an Integer, so only whole percentages fit, while SalesPrice is Decimal;
        ''' nothing here derives one from the other.
        ''' </summary>
        <DataMember> Public Property SalesPerc As Integer
        <DataMember> Public Property SalesPrice As Decimal
        <DataMember> Public Property SCMId As Integer
        <DataMember> Public Property SCMName As String
        <DataMember> Public Property SelectionSortNo As Integer
        <DataMember> Public Property ServiceAccountId As Integer
        <DataMember> Public Property ShortDescription As String
        <DataMember> Public Property SKU As String
        ''' <summary>
        ''' StockLocation has no initializer, so it is Nothing until assigned or read from data.
        ''' </summary>
        <DataMember> Public Property StockLocation As List(Of ItemLocation)
        <DataMember> Public Property StrictToVendors As Boolean
        <DataMember> Public Property UPC As String
        <DataMember> Public Property VariationId As Integer
        <DataMember> Public Property AvailableQuantity As Decimal
        <DataMember> Public Property BarcodeNo As String
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property RemainingQuantity As Decimal
        ''' <summary>
        ''' TotalCost and UnitCost are stored separately; TotalCost is not recomputed from UnitCost
        ''' and a quantity here.
        ''' </summary>
        <DataMember> Public Property TotalCost As Decimal
        <DataMember> Public Property UnitCost As Decimal
        <DataMember> Public Property WarehouseId As Integer
        <DataMember> Public Property WarehouseName As String
    End Class

    <DataContract>
    Public Class ProductChild
        ''' <summary>
        ''' ChildProductId is an integer key stored beside a separate name string; Quantity is
        ''' Decimal, so a child amount may be fractional.
        ''' </summary>
        <DataMember> Public Property ChildProductId As Integer
        <DataMember> Public Property ChildProductName As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property Quantity As Decimal
    End Class

    <DataContract>
    Public Class ProductVariation
        ''' <summary>
        ''' IsDeleted is the only member, so a serialized variation carries nothing but that flag.
        ''' </summary>
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    <DataContract>
    Public Class Trans
        <DataMember> Public Property RefFullName As String
        ''' <summary>
        ''' TransItems is a List with an initializer; TransItem has IsDeleted but no HasChanged,
        ''' unlike PriceListItem.
        ''' </summary>
        <DataMember> Public Property TransItems As New List(Of TransItem)
        <DataMember> Public Property TransId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property TransNo As String
        <DataMember> Public Property TransDate As Date
        ''' <summary>
        ''' WarehouseId and ToWarehouseId are both Integers, so a Trans built in code without them
        ''' reads zero for each.
        ''' </summary>
        <DataMember> Public Property WarehouseId As Integer
        ''' <summary>Where a transfer takes its lines.</summary>
        <DataMember> Public Property ToWarehouseId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class TransItem
        <DataMember> Public Property TransItemId As Integer
        ''' <summary>
        ''' ReturnQuantity and EligibleToReturn are independent Decimals; this class does not bound
        ''' ReturnQuantity by EligibleToReturn or by Quantity.
        ''' </summary>
        <DataMember> Public Property ReturnQuantity As Decimal
        <DataMember> Public Property EligibleToReturn As Decimal
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property UnitCost As Decimal
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    <DataContract>
    Public Class TransItemMini
        ''' <summary>
        ''' TransItemMini has no TransItemId or UnitCost, so on its own it cannot identify or price
        ''' a stored TransItem line.
        ''' </summary>
        <DataMember> Public Property ProductId As Integer
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property VariationId As Integer
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property ProductNo As String
        ''' <summary>
        ''' QtyAvailable and QtyRequired are separate Decimals; the class computes no shortfall
        ''' between them.
        ''' </summary>
        <DataMember> Public Property QtyAvailable As Decimal
        <DataMember> Public Property QtyRequired As Decimal
        <DataMember> Public Property UPC As String
    End Class

End Namespace
