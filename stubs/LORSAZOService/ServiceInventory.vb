' Part of the replacement for the LORSAZO application server (the real one can't be had here): the inventory
' operations that work past one record: attributes and their values, product and warehouse numbers, and the stock
' held in the stored stock items (quantities, values, expiry, locations and their track, movements).
Imports System.Runtime.Serialization
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory

''' <summary>An item moved from one location to another, by whom and when.</summary>
<DataContract>
Public Class ItemMove
    <DataMember> Public Property ItemMoveId As Integer
    <DataMember> Public Property ItemId As Integer
    <DataMember> Public Property FromWarehouseId As Integer
    <DataMember> Public Property ToWarehouseId As Integer
    <DataMember> Public Property ModifiedBy As Integer
    <DataMember> Public Property ModifiedAt As Date
End Class

''' <summary>The value of one attribute for one product, as text.</summary>
<DataContract>
Public Class ProductAttributeValue
    <DataMember> Public Property ProductAttributeValueId As Integer
    <DataMember> Public Property ProductId As Integer
    <DataMember> Public Property AttributeId As Integer
    <DataMember> Public Property Value As String
End Class

Partial Public Class Service

    ''' <summary>Stores the attribute: deleted values of its list go, new ones get the next id within it.</summary>
    Public Function AttributeSave(Obj As Attribute, UserId As Integer) As Integer Implements ISCOBALService.AttributeSave
        If Obj.lstAttributeLookup IsNot Nothing Then
            For Each v In Obj.lstAttributeLookup.Where(Function(x) x.IsDeleted).ToList()
                Obj.lstAttributeLookup.Remove(v)
            Next
            Dim nextId = Obj.lstAttributeLookup.Select(Function(x) x.LookupId).DefaultIfEmpty(0).Max()
            For Each v In Obj.lstAttributeLookup.Where(Function(x) x.LookupId <= 0)
                nextId += 1
                v.LookupId = nextId
                v.HasChanged = False
            Next
        End If
        Obj.lstAttributeLookupValues = Nothing
        Return CInt(XSave("AttributeSave", Obj, UserId))
    End Function

    ''' <summary>The attributes linked to the set (AssociateCtrl on the set's form), each with its value list in sort order.</summary>
    Public Function AttributeSetAttributeList(AttributeSetId As Integer) As List(Of Attribute) Implements ISCOBALService.AttributeSetAttributeList
        Dim ids = Store.List(Of AssociateLink)(Function(x) x.SType = AssociateType.Attribute AndAlso x.RefId = AttributeSetId).Select(Function(x) x.ItemId).ToList()
        Dim res = Store.List(Of Attribute)(Function(a) ids.Contains(a.AttributeId))
        For Each a In res
            a.lstAttributeLookupValues = If(a.lstAttributeLookup, New ComponentModel.BindingList(Of AttributeLookup)).OrderBy(Function(x) x.SortNo).ToList()
        Next
        Return res
    End Function

    ''' <summary>
    ''' The product's attribute values as one row, a column "col" and the attribute's id for each attribute with a
    ''' value, typed as its attribute (number, date, yes/no, value-list id, text); no row when it has none.
    ''' </summary>
    Public Function AttributeValueRow(ProductId As Integer) As DataTable Implements ISCOBALService.AttributeValueRow
        Dim dt As New DataTable("AttributeValue")
        Dim values = Store.List(Of ProductAttributeValue)(Function(x) x.ProductId = ProductId)
        If values.Count = 0 Then Return dt
        Dim row As New List(Of Object)
        For Each v In values
            Dim a = Store.List(Of Attribute)(Function(x) x.AttributeId = v.AttributeId).FirstOrDefault()
            Dim t As Type = GetType(String)
            If a IsNot Nothing Then
                Select Case CType(a.AttributeTypeId, Attribute.attributeType)
                    Case Attribute.attributeType.numeric : t = GetType(Decimal)
                    Case Attribute.attributeType.date, Attribute.attributeType.datetime : t = GetType(Date)
                    Case Attribute.attributeType.boolean : t = GetType(Boolean)
                    Case Attribute.attributeType.predifine : t = GetType(Integer)
                End Select
            End If
            dt.Columns.Add("col" & v.AttributeId, t)
            row.Add(If(String.IsNullOrEmpty(v.Value), DBNull.Value, Convert.ChangeType(v.Value, t, Globalization.CultureInfo.InvariantCulture)))
        Next
        dt.Rows.Add(row.ToArray())
        Return dt
    End Function

    ''' <summary>Replaces the product's attribute values with those given.</summary>
    Public Sub AttributeValueSave(ProductId As Integer, Attributes As List(Of Attribute)) Implements ISCOBALService.AttributeValueSave
        For Each s In Store.Records(GetType(ProductAttributeValue)).Where(Function(x) CType(x.Rec, ProductAttributeValue).ProductId = ProductId)
            Store.Delete(GetType(ProductAttributeValue), s.Key)
        Next
        For Each a In If(Attributes, New List(Of Attribute))
            Dim v = If(a.AttributeValue Is Nothing, "", Convert.ToString(a.AttributeValue, Globalization.CultureInfo.InvariantCulture))
            Store.Save(New ProductAttributeValue With {.ProductId = ProductId, .AttributeId = a.AttributeId, .Value = v})
        Next
    End Sub

#Region "Products and warehouses"

    ''' <summary>
    ''' The variants of a product: one row for each combination of the values of the set's value-list attributes, four
    ''' columns per attribute (its id, name, the value's id, and the value's name under "V" and the attribute id), then
    ''' the variant's name, SKU and UPC (the product's own with the value names added).
    ''' </summary>
    Public Function ProductGenerate(AttributeSetId As Integer, ProductId As Integer, ProductName As String) As DataTable Implements ISCOBALService.ProductGenerate
        Dim atts = AttributeSetAttributeList(AttributeSetId).Where(Function(a) a.AttributeTypeId = Attribute.attributeType.predifine AndAlso a.lstAttributeLookupValues.Count > 0).ToList()
        Dim p = Store.List(Of Product)(Function(x) x.ProductId = ProductId).FirstOrDefault()
        Dim baseName = If(String.IsNullOrEmpty(ProductName), If(p Is Nothing, "", p.ProductName), ProductName)
        Dim dt As New DataTable("ProductGenerate")
        For Each a In atts
            dt.Columns.Add("AttributeId" & a.AttributeId, GetType(Integer))
            dt.Columns.Add("AttributeName" & a.AttributeId, GetType(String))
            dt.Columns.Add("LookupId" & a.AttributeId, GetType(Integer))
            dt.Columns.Add("V" & a.AttributeId, GetType(String))
        Next
        dt.Columns.Add("ProductName", GetType(String))
        dt.Columns.Add("SKU", GetType(String))
        dt.Columns.Add("UPC", GetType(String))
        If atts.Count = 0 Then Return dt
        Dim combos As IEnumerable(Of List(Of AttributeLookup)) = {New List(Of AttributeLookup)}
        For Each a In atts
            Dim values = a.lstAttributeLookupValues
            combos = combos.SelectMany(Function(c) values.Select(Function(v) New List(Of AttributeLookup)(c) From {v})).ToList()
        Next
        For Each c In combos
            Dim row As New List(Of Object)
            For i As Integer = 0 To atts.Count - 1
                row.AddRange({atts(i).AttributeId, atts(i).AttributeName, c(i).LookupId, c(i).LookupName})
            Next
            Dim suffix = String.Join(" ", c.Select(Function(v) v.LookupName))
            row.Add((baseName & " " & suffix).Trim())
            row.Add(If(p Is Nothing, "", p.SKU & "-" & String.Join("-", c.Select(Function(v) v.LookupName))))
            row.Add(If(p Is Nothing, "", p.UPC & "-" & String.Join("-", c.Select(Function(v) v.LookupId))))
            dt.Rows.Add(row.ToArray())
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Stores a variant as a new product like the one it comes from (Product.ProductId), with its own name, SKU and UPC
    ''' and the attribute values Category lists ("col" and the attribute id = the value's id, comma separated).
    ''' </summary>
    Public Sub ProductGenerateSave(Category As String, Product As Product) Implements ISCOBALService.ProductGenerateSave
        Dim src = Store.List(Of Product)(Function(x) x.ProductId = Product.ProductId).FirstOrDefault()
        If src Is Nothing Then Throw New ServiceModel.FaultException("The product no longer exists.")
        Dim v = Copy(Of Product)(src)
        v.ProductId = -1 : v.ProductNo = Nothing
        v.ProductName = Product.ProductName : v.SKU = Product.SKU : v.UPC = Product.UPC
        Dim id = ProductSave(v, CallerUserId())
        For Each pair In If(Category, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim kv = pair.Split("="c)
            Store.Save(New ProductAttributeValue With {.ProductId = id, .AttributeId = CInt(kv(0).Substring(3)), .Value = kv(1)})
        Next
    End Sub

    ''' <summary>Stores the product without the components and variations marked deleted; a new one gets its number.</summary>
    Public Function ProductSave(Item As Product, UserId As Integer) As Integer Implements ISCOBALService.ProductSave
        For Each c In If(Item.ProductChildren, New ComponentModel.BindingList(Of ProductChild)).Where(Function(x) x.IsDeleted).ToList()
            Item.ProductChildren.Remove(c)
        Next
        For Each v In If(Item.ProductVariations, New ComponentModel.BindingList(Of ProductVariation)).Where(Function(x) x.IsDeleted).ToList()
            Item.ProductVariations.Remove(v)
        Next
        Dim id = XSave("ProductSave", Item, UserId)
        If String.IsNullOrEmpty(Item.ProductNo) Then
            Item.ProductNo = id.ToString("000000")
            Store.Save(Item)
        End If
        Return CInt(id)
    End Function

    ''' <summary>Stores the warehouse; a new one gets its number.</summary>
    Public Function WarehouseSave(ByRef Warehouse As Warehouse, UserId As Integer) As Integer Implements ISCOBALService.WarehouseSave
        Dim id = XSave("WarehouseSave", Warehouse, UserId)
        If String.IsNullOrEmpty(Warehouse.WarehouseNo) Then
            Warehouse.WarehouseNo = id.ToString("0000")
            Store.Save(Warehouse)
        End If
        Return CInt(id)
    End Function

#End Region

#Region "Stock"

    ''' <summary>Item status (InventoryItemStatus): 1 in stock and free, 2 reserved, 3 in maintenance.</summary>
    Private Const ItemAvailable As Integer = 1, ItemReserved As Integer = 2, ItemInMaintenance As Integer = 3

    ''' <summary>The stored stock items of the company's products, each with its product's and warehouse's names.</summary>
    Private Shared Function StockItems(CompanyId As Integer) As List(Of Item)
        Dim products = Store.List(Of Product)(Function(p) CompanyId <= 0 OrElse p.CompanyId = CompanyId).ToDictionary(Function(p) p.ProductId)
        Dim warehouses = Store.List(Of Warehouse)().ToDictionary(Function(w) w.WarehouseId)
        Dim res = Store.List(Of Item)(Function(i) products.ContainsKey(i.ProductId))
        For Each i In res
            Dim p = products(i.ProductId)
            i.ProductName = p.ProductName : i.ProductNo = p.ProductNo : i.UPC = p.UPC : i.SKU = p.SKU
            i.ShortDescription = p.ShortDescription : i.LongDescription = p.LongDescription
            i.WarehouseName = If(warehouses.ContainsKey(i.WarehouseId), warehouses(i.WarehouseId).WarehouseName, "")
        Next
        Return res
    End Function

    ''' <summary>One row for a group of items: the first item's names, their count and cost.</summary>
    Private Shared Function StockSum(g As IEnumerable(Of Item), ByWarehouse As Boolean) As Item
        Dim f = g.First()
        Dim r As New Item With {.ProductId = f.ProductId, .ProductName = f.ProductName, .ProductNo = f.ProductNo, .UPC = f.UPC, .SKU = f.SKU,
                                .ShortDescription = f.ShortDescription, .LongDescription = f.LongDescription, .StatusId = f.StatusId}
        If ByWarehouse Then r.WarehouseId = f.WarehouseId : r.WarehouseName = f.WarehouseName
        r.CNTFromTrans = g.Sum(Function(i) i.Quantity)
        r.COSTFromTrans = g.Sum(Function(i) i.Quantity * i.UnitCostFromTrans)
        r.UnitCostFromTrans = If(r.CNTFromTrans = 0, 0, r.COSTFromTrans / r.CNTFromTrans)
        Return r
    End Function

    ''' <summary>The stock of each product by warehouse and status.</summary>
    Public Function StockReport(CompanyId As Integer) As List(Of Item) Implements ISCOBALService.StockReport
        Return StockItems(CompanyId).GroupBy(Function(i) Tuple.Create(i.ProductId, i.WarehouseId, i.StatusId)).
            Select(Function(g) StockSum(g, True)).OrderBy(Function(i) i.ProductName).ToList()
    End Function

    ''' <summary>
    ''' The free stock of each product (by warehouse, or overall): count and cost of the items taken in up to the date,
    ''' beside the count and cost of those free now.
    ''' </summary>
    Public Function AvailableStockValue(CompanyId As Integer, AsOfDate As Date, ByWarehouse As Boolean) As List(Of Item) Implements ISCOBALService.AvailableStockValue
        Dim res As New List(Of Item)
        For Each g In StockItems(CompanyId).Where(Function(i) i.StatusId = ItemAvailable).GroupBy(Function(i) Tuple.Create(i.ProductId, If(ByWarehouse, i.WarehouseId, 0)))
            Dim r = StockSum(g, ByWarehouse)
            r.CNTFromCOG = r.CNTFromTrans
            r.COSTFromCOG = r.COSTFromTrans
            Dim asOf = g.Where(Function(i) i.TransDate.Date <= AsOfDate.Date).ToList()
            r.CNTFromTrans = asOf.Sum(Function(i) i.Quantity)
            r.COSTFromTrans = asOf.Sum(Function(i) i.Quantity * i.UnitCostFromTrans)
            r.UnitCostFromTrans = If(r.CNTFromTrans = 0, 0, r.COSTFromTrans / r.CNTFromTrans)
            res.Add(r)
        Next
        Return res.OrderBy(Function(i) i.ProductName).ToList()
    End Function

    Private Shared Function IsHeld(i As Item) As Boolean
        Return i.StatusId >= ItemAvailable AndAlso i.StatusId <= ItemInMaintenance
    End Function

    ''' <summary>The items held whose expiry falls in the period, in one warehouse or all; HasError marks those already expired.</summary>
    Public Function ItemExpiryReport(CompanyId As Integer, SelectedWarehouseId As Integer, FromDate As Date, ToDate As Date) As List(Of Item) Implements ISCOBALService.ItemExpiryReport
        Dim res = StockItems(CompanyId).Where(Function(i) IsHeld(i) AndAlso i.ExpiryDate.HasValue AndAlso i.ExpiryDate.Value.Date >= FromDate.Date AndAlso
                                                  i.ExpiryDate.Value.Date <= ToDate.Date AndAlso (SelectedWarehouseId <= 0 OrElse i.WarehouseId = SelectedWarehouseId)).
            OrderBy(Function(i) i.ExpiryDate).ToList()
        For Each i In res
            i.HasError = i.ExpiryDate.Value.Date < Today
        Next
        Return res
    End Function

    ''' <summary>The warehouse and, with its children, every warehouse under it.</summary>
    Private Shared Function WarehouseIds(WarehouseId As Integer, IncludeChildren As Boolean) As HashSet(Of Integer)
        Dim ids As New HashSet(Of Integer) From {WarehouseId}
        Dim all = If(IncludeChildren, Store.List(Of Warehouse)(), New List(Of Warehouse))
        Dim added As Boolean = True
        While added
            added = False
            For Each w In all.Where(Function(x) ids.Contains(x.ParentId) AndAlso Not ids.Contains(x.WarehouseId))
                ids.Add(w.WarehouseId) : added = True
            Next
        End While
        Return ids
    End Function

    ''' <summary>The categories a product is linked to (the Categories tab of its form).</summary>
    Private Shared Function Categories(ProductId As Integer) As String
        Dim ids = Store.List(Of AssociateLink)(Function(x) x.SType = AssociateType.Category AndAlso x.RefId = ProductId).Select(Function(x) x.ItemId).ToList()
        Return String.Join(", ", Store.List(Of Category)(Function(c) ids.Contains(c.CategoryId)).Select(Function(c) c.CategoryName))
    End Function

    ''' <summary>
    ''' The products held at the warehouse (all when none is given; with its sub-locations on request), one row per
    ''' product and location with quantity and cost. ProductId narrows to one product; -2 leaves out product kits.
    ''' </summary>
    Public Function StockItemsReport(Warehouse As Integer, IncludeChildren As Boolean, ProductId As Integer) As List(Of Product) Implements ISCOBALService.StockItemsReport
        Dim places = WarehouseIds(Warehouse, IncludeChildren)
        Dim products = Store.List(Of Product)().ToDictionary(Function(p) p.ProductId)
        Dim held = Store.List(Of Item)(Function(i) IsHeld(i) AndAlso products.ContainsKey(i.ProductId) AndAlso (Warehouse <= 0 OrElse places.Contains(i.WarehouseId)) AndAlso
                                           (ProductId <= 0 OrElse i.ProductId = ProductId) AndAlso Not (ProductId = -2 AndAlso products(i.ProductId).ProductTypeId = 3))
        Dim res As New List(Of Product)
        For Each g In held.GroupBy(Function(i) Tuple.Create(i.ProductId, i.WarehouseId))
            Dim p = Copy(Of Product)(products(g.Key.Item1))
            p.ProductTypeName = FALookupName(LookupTypeEnum.ProductType, p.ProductTypeId)
            p.CategoryName = Categories(p.ProductId)
            p.WarehouseId = g.Key.Item2
            p.Quantity = CInt(g.Sum(Function(i) i.Quantity))
            p.TotalCost = g.Sum(Function(i) i.Quantity * i.UnitCostFromTrans)
            p.UnitCost = If(p.Quantity = 0, 0, p.TotalCost / p.Quantity)
            res.Add(p)
        Next
        Return res.OrderBy(Function(p) p.ProductName).ToList()
    End Function

    ''' <summary>
    ''' Fills the product's free, reserved and in-maintenance quantities from its stock items (in one warehouse, or all);
    ''' its free quantity also counts its stock-location quantities less what the POS sold (QtyAvailable).
    ''' </summary>
    Private Shared Sub StockQuantities(p As Product, WarehouseId As Integer)
        Dim items = Store.List(Of Item)(Function(i) i.ProductId = p.ProductId AndAlso (WarehouseId <= 0 OrElse i.WarehouseId = WarehouseId))
        If WarehouseId > 0 Then p.WarehouseId = WarehouseId
        p.QtyAvailable = items.Where(Function(i) i.StatusId = ItemAvailable).Sum(Function(i) i.Quantity) + QtyAvailable(p, WarehouseId)
        p.QtyReserved = items.Where(Function(i) i.StatusId = ItemReserved).Sum(Function(i) i.Quantity)
        p.QtyInMaintenance = items.Where(Function(i) i.StatusId = ItemInMaintenance).Sum(Function(i) i.Quantity)
    End Sub

    Public Function ProductRow(ProductId As Integer) As Product Implements ISCOBALService.ProductRow
        Dim p = XRow(Of Product)("ProductRow", ProductId)
        If p IsNot Nothing Then StockQuantities(p, -1)
        Return p
    End Function

    ''' <summary>
    ''' The product picker's list: the active products (of a category, when one is chosen; of the vendor, for products
    ''' kept to their vendors), each with its free stock in the warehouse and one unit to pick.
    ''' </summary>
    Public Function ProductListQBrowse(TargetId As Integer, WarehouseId As Integer, SelectedCategoryId As Integer, VendorId As Integer) As List(Of Product) Implements ISCOBALService.ProductListQBrowse
        Dim inCategory = Store.List(Of AssociateLink)(Function(x) x.SType = AssociateType.Category AndAlso x.ItemId = SelectedCategoryId).Select(Function(x) x.RefId).ToList()
        Dim ofVendor = Store.List(Of AssociateLink)(Function(x) x.SType = AssociateType.Vendor AndAlso x.ItemId = VendorId).Select(Function(x) x.RefId).ToList()
        Dim res = Store.List(Of Product)(Function(p) p.IsActive AndAlso (SelectedCategoryId <= 0 OrElse inCategory.Contains(p.ProductId)) AndAlso
                                             (VendorId <= 0 OrElse Not p.StrictToVendors OrElse ofVendor.Contains(p.ProductId)))
        For Each p In res
            StockQuantities(p, WarehouseId)
            p.Quantity = 1
            p.BarcodeNo = p.ProductNo
        Next
        Return res.OrderBy(Function(p) p.ProductName).ToList()
    End Function

    ''' <summary>The products of a category (all for -1) with their free stock in the warehouse (all for -1).</summary>
    Public Function ProductListByCategory(WarehouseId As Integer, CategoryId As Integer) As List(Of Product) Implements ISCOBALService.ProductListByCategory
        Dim ids = Store.List(Of AssociateLink)(Function(x) x.SType = AssociateType.Category AndAlso x.ItemId = CategoryId).Select(Function(x) x.RefId).ToList()
        Dim w = Store.List(Of Warehouse)(Function(x) x.WarehouseId = WarehouseId).FirstOrDefault()
        Dim res = Store.List(Of Product)(Function(p) CategoryId <= 0 OrElse ids.Contains(p.ProductId))
        For Each p In res
            StockQuantities(p, WarehouseId)
            p.WarehouseName = If(w Is Nothing, "", w.WarehouseName)
            p.CategoryName = Categories(p.ProductId)
        Next
        Return res.OrderBy(Function(p) p.ProductName).ToList()
    End Function

#End Region

#Region "Stock items"

    ''' <summary>
    ''' The items a stock transaction moved (an invoice's items share its ids, not its number; with no transaction, every
    ''' item held), with their product's names.
    ''' </summary>
    Public Function StockItemsList(TransId As Integer) As List(Of Item) Implements ISCOBALService.StockItemsList
        Dim no = Store.List(Of Trans)(Function(t) t.TransId = TransId AndAlso TransId > 0).Select(Function(t) t.TransNo).FirstOrDefault()
        Return StockItems(0).Where(Function(i) If(TransId > 0, i.TransId = TransId AndAlso (no Is Nothing OrElse i.TransNo = no), IsHeld(i) AndAlso i.Quantity > 0)).ToList()
    End Function

    ''' <summary>Stores the changed items; a change of location is kept in the item's track.</summary>
    Public Sub StockItemsSave(HasChanged As List(Of Item), UserId As Integer) Implements ISCOBALService.StockItemsSave
        For Each i In If(HasChanged, New List(Of Item))
            Dim old = Store.List(Of Item)(Function(x) x.ItemId = i.ItemId AndAlso i.ItemId > 0).FirstOrDefault()
            If old IsNot Nothing AndAlso old.WarehouseId <> i.WarehouseId Then
                Store.Save(New ItemMove With {.ItemId = i.ItemId, .FromWarehouseId = old.WarehouseId, .ToWarehouseId = i.WarehouseId, .ModifiedBy = UserId, .ModifiedAt = Now})
            End If
            i.HasChanged = False
            Store.Save(i)
        Next
    End Sub

    ''' <summary>A location's name with the names of the locations above it ("Main / Shelf A").</summary>
    Private Shared Function WarehousePath(WarehouseId As Integer) As String
        Dim names As New List(Of String)
        Dim w = Store.List(Of Warehouse)(Function(x) x.WarehouseId = WarehouseId).FirstOrDefault()
        While w IsNot Nothing AndAlso names.Count < 20
            names.Insert(0, w.WarehouseName)
            Dim parentId = w.ParentId
            w = Store.List(Of Warehouse)(Function(x) x.WarehouseId = parentId AndAlso parentId > 0).FirstOrDefault()
        End While
        Return String.Join(" / ", names)
    End Function

    Public Function StockItemTrackList(ItemId As Integer) As List(Of ItemTrack) Implements ISCOBALService.StockItemTrackList
        Return Store.List(Of ItemMove)(Function(x) x.ItemId = ItemId).OrderByDescending(Function(x) x.ModifiedAt).
            Select(Function(x) New ItemTrack With {.FromWarehousePath = WarehousePath(x.FromWarehouseId), .ToWarehousePath = WarehousePath(x.ToWarehouseId),
                                                   .ModifiedAt = x.ModifiedAt, .ModifiedByName = UserName(x.ModifiedBy)}).ToList()
    End Function

    ''' <summary>The product's movements: one row per stock transaction of its items, with quantity and value.</summary>
    Public Function ProductMovement(Id As Integer) As List(Of ProductMovement) Implements ISCOBALService.ProductMovement
        Return Store.List(Of Item)(Function(i) i.ProductId = Id AndAlso i.TransId > 0).GroupBy(Function(i) i.TransId).
            Select(Function(g) New ProductMovement With {.TransId = g.Key, .TransTypeId = g.First().TransTypeId, .TransTypeName = g.First().TransTypeName,
                                                         .TransNo = g.First().TransNo, .TransDate = g.First().TransDate, .Quantity = g.Sum(Function(i) i.Quantity),
                                                         .LineTotal = g.Sum(Function(i) i.Quantity * i.UnitCostFromTrans)}).
            OrderByDescending(Function(m) m.TransDate).ToList()
    End Function

    ''' <summary>
    ''' A product of the company by id, else by barcode (its number or UPC), UPC, or the serial number of one of its items;
    ''' with its free stock in the warehouse (all for -1). Nothing when none matches.
    ''' </summary>
    Public Function ProductInfo(CompanyId As Integer, ProductId As Integer, VariationId As Integer, WarehouseId As Integer, BarcodeNo As String, UPC As String, SerialNo As String, LanguageId As Integer) As Product Implements ISCOBALService.ProductInfo
        Dim products = Store.List(Of Product)(Function(p) p.CompanyId = CompanyId OrElse CompanyId <= 0)
        Dim found As Product = Nothing
        If ProductId > 0 Then
            found = products.FirstOrDefault(Function(p) p.ProductId = ProductId)
        ElseIf Not String.IsNullOrEmpty(BarcodeNo) Then
            found = products.FirstOrDefault(Function(p) p.ProductNo = BarcodeNo OrElse p.BarcodeNo = BarcodeNo OrElse p.UPC = BarcodeNo)
        ElseIf Not String.IsNullOrEmpty(UPC) Then
            found = products.FirstOrDefault(Function(p) p.UPC = UPC)
        ElseIf Not String.IsNullOrEmpty(SerialNo) Then
            Dim item = Store.List(Of Item)(Function(i) i.SerialNo = SerialNo).FirstOrDefault()
            If item IsNot Nothing Then found = products.FirstOrDefault(Function(p) p.ProductId = item.ProductId)
        End If
        If found IsNot Nothing Then StockQuantities(found, WarehouseId)
        Return found
    End Function

#End Region

#Region "Stock transactions"

    ''' <summary>A type's transactions of the company in the period.</summary>
    Public Function TransList(CompanyId As Integer, InTransType As inTransType, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TransList
        Return New ObjectList(XList(Of ObjectList)("TransList", CompanyId, InTransType, FromDate, ToDate, WithDeleted).Cast(Of Trans).Where(Function(t) t.TransTypeId = InTransType))
    End Function

    ''' <summary>How a type moves its lines: 1 into its warehouse, -1 out of it, 0 as each line's quantity says (an adjustment).</summary>
    Private Shared Function TransSign(Type As inTransType) As Integer
        Select Case Type
            Case inTransType.Receive, inTransType.Return, inTransType.Production : Return 1
            Case inTransType.Issue, inTransType.Consumption, inTransType.Dispose, inTransType.Reject, inTransType.Hold, inTransType.Transfer : Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Stores a stock transaction: its live lines (a new one gets the next line id), a new one the next number of its type.
    ''' When its lines or warehouses change, the stock it moved is put again: what comes in makes one free item per unit at
    ''' the line's cost (else the average cost), what goes out one item of minus the quantity at the average cost; a
    ''' transfer takes its lines out of its warehouse into the other, a hold into the reserved stock.
    ''' </summary>
    Public Function TransSave(ByRef Obj As Trans, UserId As Integer) As Integer Implements ISCOBALService.TransSave
        Dim id = Obj.TransId
        Dim old = Store.List(Of Trans)(Function(x) x.TransId = id AndAlso id > 0).FirstOrDefault()
        Dim lastItem = Store.List(Of Trans)().SelectMany(Function(x) x.TransItems).Select(Function(x) x.TransItemId).DefaultIfEmpty(0).Max()
        Obj.TransItems = Obj.TransItems.Where(Function(x) Not x.IsDeleted AndAlso x.ProductId > 0).ToList()
        For Each i In Obj.TransItems.Where(Function(x) x.TransItemId <= 0)
            lastItem += 1 : i.TransItemId = lastItem
        Next
        Dim moves = Function(tr As Trans) String.Join(";", tr.WarehouseId, tr.ToWarehouseId, String.Join(",", tr.TransItems.Select(Function(li) String.Join("/", li.ProductId, li.Quantity, li.UnitCost))))
        Dim moved = old IsNot Nothing AndAlso moves(old) = moves(Obj)
        Obj.TransNo = If(old Is Nothing, Nothing, old.TransNo)
        Obj.TransId = CInt(SaveRecord(Obj, UserId))
        If String.IsNullOrEmpty(Obj.TransNo) Then
            Dim typeId = Obj.TransTypeId
            Obj.TransNo = String.Format("{0}-{1:00000}", CType(typeId, inTransType), Store.Records(GetType(Trans)).Where(Function(r) CType(r.Rec, Trans).TransTypeId = typeId).Count())
            SaveRecord(Obj, UserId)
        End If
        If moved Then Return Obj.TransId
        Dim t = Obj
        For Each r In Store.Records(GetType(Item)).Where(Function(x) CType(x.Rec, Item).TransId = t.TransId AndAlso CType(x.Rec, Item).TransNo = t.TransNo).ToList()
            Store.Delete(GetType(Item), r.Key)
        Next
        Dim kind = CType(Obj.TransTypeId, inTransType)
        For Each l In Obj.TransItems
            Dim pid = l.ProductId
            Dim p = Store.List(Of Product)(Function(x) x.ProductId = pid).FirstOrDefault()
            If p Is Nothing OrElse Not IsStocked(p) Then Continue For
            Dim qty = If(TransSign(kind) = 0, l.Quantity, TransSign(kind) * Math.Abs(l.Quantity))
            Dim cost = If(qty > 0 AndAlso l.UnitCost > 0, l.UnitCost, AverageCost(pid))
            StockMove(Obj, pid, Obj.WarehouseId, qty, cost, ItemAvailable)
            If kind = inTransType.Transfer Then StockMove(Obj, pid, Obj.ToWarehouseId, -qty, cost, ItemAvailable)
            If kind = inTransType.Hold Then StockMove(Obj, pid, Obj.WarehouseId, -qty, cost, ItemReserved)
        Next
        Return Obj.TransId
    End Function

    ''' <summary>Stock items of the transaction: one per unit coming in (one for a part quantity), one of minus the quantity going out.</summary>
    Private Shared Sub StockMove(T As Trans, ProductId As Integer, WarehouseId As Integer, Qty As Decimal, Cost As Decimal, StatusId As Integer)
        Dim units = If(Qty > 0 AndAlso Qty = Math.Floor(Qty), CInt(Qty), 1)
        For n As Integer = 1 To units
            Store.Save(New Item With {.ProductId = ProductId, .WarehouseId = WarehouseId, .Quantity = Qty / units, .StatusId = StatusId, .UnitCostFromTrans = Cost,
                       .TransId = T.TransId, .TransTypeId = T.TransTypeId, .TransTypeName = CType(T.TransTypeId, inTransType).ToString(), .TransNo = T.TransNo, .TransDate = T.TransDate})
        Next
    End Sub

    ''' <summary>A serial number a product's item may take: one that no item of another product holds.</summary>
    Public Function ItemIsValidSN(ProductId As Integer, SerialNo As String) As Boolean Implements ISCOBALService.ItemIsValidSN
        Return Not String.IsNullOrWhiteSpace(SerialNo) AndAlso Not Store.List(Of Item)(Function(i) i.SerialNo = SerialNo AndAlso i.ProductId <> ProductId).Any()
    End Function

#End Region

End Class
