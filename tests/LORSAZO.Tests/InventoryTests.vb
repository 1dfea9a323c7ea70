Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory
Imports LORSAZO.WCFReference

''' <summary>
''' The inventory jobs from the main window's drawer: products and their setup (categories, attributes, attribute
''' sets, warehouses), count sheets, and the stock reports over the stored stock items.
''' </summary>
<Collection("Server")>
Public Class InventoryTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the session call runs before
    ''' every test; the fixture is shared by the "Server" collection, whose tests xUnit does not run
    ''' in parallel with each other.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first: each child is yielded before its own descendants and
    ''' before its next sibling, so editors nested in panels are found; a control with no children
    ''' yields nothing. The tests use it to find attribute editors by the name "att" &amp;
    ''' AttributeId.
    ''' </summary>
    Private Shared Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each x In Descendants(child)
                Yield x
            Next
        Next
    End Function

    ''' <summary>
    ''' Stores an active product for the current company with SKU equal to the name and UPC equal to
    ''' the name plus "-UPC"; the price-list and count-sheet tests depend on that UPC. Type and SCM
    ''' ids are fixed, and the new ProductId is returned.
    ''' </summary>
    Private Shared Function NewProduct(Name As String) As Integer
        Using s As New WCFServiceProvider
            Return s.channel.ProductSave(New Product With {.ProductId = -1, .ProductName = Name, .SKU = Name, .UPC = Name & "-UPC", .ProductTypeId = 1, .SCMId = 2, .IsActive = True,
                                                           .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>
    ''' Stores an active warehouse whose code is its name; ParentId -1 makes a top-level warehouse,
    ''' and passing another warehouse's id makes it a sub-location of that one, as the stock items
    ''' report test does.
    ''' </summary>
    Private Shared Function NewWarehouse(Name As String, Optional ParentId As Integer = -1) As Integer
        Using s As New WCFServiceProvider
            Return s.channel.WarehouseSave(New Warehouse With {.WarehouseId = -1, .WarehouseName = Name, .WarehouseCode = Name, .ParentId = ParentId, .IsActive = True,
                                                               .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
    End Function

    ''' <summary>Stock items as a stock transaction leaves them (free, one unit each unless told).</summary>
    Private Shared Sub Receive(ProductId As Integer, WarehouseId As Integer, Count As Integer, UnitCost As Decimal, TransDate As Date, Optional ExpiryDate As Date? = Nothing)
        ' One item per unit: Count 3 at UnitCost 2 gives three items of quantity 1, each carrying
        ' cost 2, the given transaction date and, when given, the expiry date.
        Dim items As New List(Of Item)
        For i As Integer = 1 To Count
            items.Add(New Item With {.ItemId = -1, .ProductId = ProductId, .WarehouseId = WarehouseId, .Quantity = 1, .UnitCostFromTrans = UnitCost, .StatusId = 1,
                                     .TransId = 900, .TransDate = TransDate, .ExpiryDate = ExpiryDate, .HasChanged = True})
        Next
        Using s As New WCFServiceProvider
            ' All items go to the server in a single save call.
            s.channel.StockItemsSave(items, PublicMdl.CurrentUser.UserId)
        End Using
    End Sub

    ''' <summary>New from the drawer's list, which is then closed.</summary>
    Private Shared Sub NewFromList(FormCode As String)
        ' The details form opens from btnNew, so the caller's watcher must already be in place;
        ' the list is closed once the click has returned.
        Dim lf = CType(OpenFromDrawer(FormCode), ListFrm)
        lf.ListCtl1.btnNew.PerformClick()
        lf.Close()
    End Sub

    <Fact>
    Public Sub ProductJob_NewFromTheDrawerSavedAndReopened()
        ' The list stays open through the whole test and is used again to reopen the product.
        Dim lst As ListCtl = CType(OpenFromDrawer("Product"), ListFrm).ListCtl1
        Dim sku As String = Unique("SKU")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ProductFrm)
                                                          ' The first save, with nothing filled in, must be
                                                          ' refused, so the form is still visible afterwards.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Assert.True(frm.Visible)
                                                          ' Type 1 is shown as "Standard product" when the
                                                          ' product is reopened.
                                                          frm.ddlProductType.EditValue = 1
                                                          frm.txtSKU.Text = sku
                                                          frm.txtUPC.Text = sku & "-UPC"
                                                          frm.txtProductName.Text = sku & " name"
                                                          ' The price method and the sale price are set
                                                          ' together; the price is read back as SalesPrice
                                                          ' 12.5.
                                                          frm.rdoPriceMethod.EditValue = 2
                                                          frm.txtSalePrice.EditValue = 12.5D
                                                          frm.txtReorderPoint.EditValue = 5
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h As Integer = Ui.FocusRow(lst.grdView, "SKU", sku)
        Assert.True(h >= 0)
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "ProductId"))
        Using s As New WCFServiceProvider
            Dim p = s.channel.ProductRow(id)
            Assert.Equal(sku & " name", p.ProductName)
            ' The form set no SCM, yet the stored product is expected to have SCMId 2.
            Assert.Equal(2, p.SCMId)
            Assert.Equal(12.5D, p.SalesPrice)
            ' The save must give the product a ProductNo of its own.
            Assert.False(String.IsNullOrEmpty(p.ProductNo))
            Assert.Equal(PublicMdl.CurrentUser.CurrentCompany.CompanyId, p.CompanyId)
        End Using
        ' Three units are received into a new warehouse, so the reopened form should show 3 as
        ' available.
        Receive(id, NewWarehouse(Unique("Store")), 3, 2D, Today)

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ProductFrm)
                                                          Assert.Equal(sku, frm.txtSKU.Text)
                                                          Assert.Equal(5, CInt(frm.txtReorderPoint.EditValue))
                                                          Assert.Equal("Standard product", frm.ddlProductType.Text)
                                                          ' lblAvailable shows the three received units.
                                                          Assert.Equal("3", frm.lblAvailable.Text)
                                                          ' Renaming and saving again must update the same
                                                          ' product rather than add one.
                                                          frm.txtProductName.Text = sku & " edited"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "ProductId", id)
        End Using
        Using s As New WCFServiceProvider
            Assert.Equal(sku & " edited", s.channel.ProductRow(id).ProductName)
        End Using
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub ProductType_ShopServiceLocksTheControlMethodToFixedAndAKitKeepsComponents()
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ProductFrm)
                                                          ' Type 2 forces the SCM to 4 and locks it, sets the
                                                          ' cost method to 4, and leaves the fixed cost of
                                                          ' goods editable.
                                                          frm.ddlProductType.EditValue = 2
                                                          Assert.Equal(4, CInt(frm.ddlSCM.EditValue))
                                                          Assert.True(frm.ddlSCM.ReadOnly)
                                                          Assert.Equal(4, CInt(frm.ddlCostMethod.EditValue))
                                                          Assert.False(frm.txtFixedCOG.ReadOnly)
                                                          ' Type 4 hides the components tab.
                                                          frm.ddlProductType.EditValue = 4
                                                          Assert.False(frm.tabProductChildren.PageVisible)
                                                          ' Switching to type 3 after 2 and 4 must put the SCM
                                                          ' back to 2 and show the components tab again, so
                                                          ' what type 2 forced is not kept.
                                                          frm.ddlProductType.EditValue = 3
                                                          Assert.Equal(2, CInt(frm.ddlSCM.EditValue))
                                                          Assert.True(frm.tabProductChildren.PageVisible)
                                                          f.Close()
                                                      End Sub}
            ' A SelectedRecordId of -1 opens an empty product form directly, with no list.
            ListHelper.OpenDetailsForm(New ListArgs With {.ListType = ListType.Product, .SelectedRecordId = -1})
        End Using
    End Sub

    <Fact>
    Public Sub ProductKit_AComponentPickedWithF1IsSavedWithTheKit()
        Dim partName As String = Unique("Screw")
        Dim partId As Integer = NewProduct(partName)
        Dim kitName As String = Unique("Kit")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' F1 in the components grid opens a ProductsListFrm;
                                                          ' double-clicking the part's row takes it into the
                                                          ' grid.
                                                          If TypeOf f Is ProductsListFrm Then
                                                              Ui.DoubleClickRow(CType(f, ProductsListFrm).grdView, "ProductId", partId)
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, ProductFrm)
                                                          frm.ddlProductType.EditValue = 3
                                                          frm.txtSKU.Text = kitName
                                                          frm.txtUPC.Text = kitName
                                                          frm.txtProductName.Text = kitName
                                                          ' F1 picks a product only when the product column
                                                          ' has focus.
                                                          frm.grdvChildren.FocusedColumn = frm.colProduct
                                                          PressGridKey(frm.grdvChildren, Keys.F1)
                                                          ' If the first F1 filled no component name, row 0 is
                                                          ' focused and F1 pressed again.
                                                          If frm.grdvChildren.GetRowCellValue(0, "ChildProductName") Is Nothing Then
                                                              frm.grdvChildren.FocusedRowHandle = 0
                                                              PressGridKey(frm.grdvChildren, Keys.F1)
                                                          End If
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ListHelper.OpenDetailsForm(New ListArgs With {.ListType = ListType.Product, .SelectedRecordId = -1})
        End Using
        Using s As New WCFServiceProvider
            ' ProductList comes back untyped, so it is cast to Object items and then to Product;
            ' Single on the unique kit name finds the saved kit.
            Dim kit = CType(s.channel.ProductList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, -1, False), IEnumerable(Of Object)).Cast(Of Product).Single(Function(p) p.ProductName = kitName)
            Dim part = s.channel.ProductRow(kit.ProductId).ProductChildren.Single()
            Assert.Equal(partId, part.ChildProductId)
            ' The component keeps quantity 1, which the test never typed.
            Assert.Equal(1D, part.Quantity)
        End Using
    End Sub

    <Fact>
    Public Sub CategoryJob_NewCategoryGoesUnderTheFocusedOne()
        ' The drawer's Category window holds a TreeListCtl; the first one found is used for New
        ' and for focusing nodes.
        Dim tl As TreeListCtl = OpenFromDrawer("Category").Controls.OfType(Of TreeListCtl).First()
        Dim parentName As String = Unique("Drinks"), childName As String = Unique("Juice")
        ' The parent is saved first and its node focused; the child saved next must go under the
        ' focused node.
        For Each name In {parentName, childName}
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim frm = CType(f, CategoryFrm)
                                                              frm.txtName.Text = name
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          End Sub}
                tl.btnNew.PerformClick()
            End Using
            Dim saved As Category
            Using s As New WCFServiceProvider
                ' Single on the unique name finds the record just saved.
                saved = s.channel.CategoryList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False).Single(Function(c) c.CategoryName = name)
            End Using
            If name = childName Then
                ' The child's ParentId must equal the focused record's id, and must not be -1, the
                ' value the tests give to a record with no parent.
                Assert.Equal(tl.FocusedRecordId(), saved.ParentId)
                Assert.NotEqual(-1, saved.ParentId)
            Else
                ' Focusing the parent's node is what makes the next New create a child under it.
                tl.trvList.FocusedNode = tl.trvList.FindNodeByKeyID(saved.CategoryId)
            End If
        Next
        tl.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub WarehouseJob_CodeIsRequiredAndASavedWarehouseGetsItsNumber()
        Dim tl As TreeListCtl = OpenFromDrawer("Warehouse").Controls.OfType(Of TreeListCtl).First()
        Dim name As String = Unique("Main store")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, WarehouseFrm)
                                                          frm.txtName.Text = name
                                                          ' Saving with a name but no code must be refused, so
                                                          ' the form stays visible.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Assert.True(frm.Visible)
                                                          ' With a code the second save succeeds and the form
                                                          ' closes.
                                                          frm.txtCode.Text = "MS"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            tl.btnNew.PerformClick()
        End Using
        Dim saved As Warehouse
        Using s As New WCFServiceProvider
            ' The warehouse is found in the untyped list by its unique name, and the full record
            ' is then read by id.
            Dim id = CType(s.channel.WarehouseList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False, False, PublicMdl.CurrentUser.UserId, 1, False), IEnumerable(Of Object)).
                Cast(Of Warehouse).Single(Function(x) x.WarehouseName = name).WarehouseId
            saved = s.channel.WarehouseRow(id)
        End Using
        Assert.Equal("MS", saved.WarehouseCode)
        ' The save must give the warehouse its own number.
        Assert.False(String.IsNullOrEmpty(saved.WarehouseNo))
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Assert.Equal(saved.WarehouseNo, CType(f, WarehouseFrm).txtWarehouseNo.Text)
                                                          f.Close()
                                                      End Sub}
            ' The node is focused and the tree control passed along, so the details form opens in
            ' the tree's context.
            tl.trvList.FocusedNode = tl.trvList.FindNodeByKeyID(saved.WarehouseId)
            ListHelper.OpenDetailsForm(New ListArgs With {.ListType = ListType.Warehouse, .SelectedRecordId = saved.WarehouseId, .TreeListControl = tl})
        End Using
        tl.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub AttributeJobs_AValueListAttributeInASetGivesTheProductAnEditorWhoseValueIsKept()
        Dim attName As String = Unique("Colour"), setName As String = Unique("Clothes")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AttributeFrm)
                                                          frm.txtName.Text = attName
                                                          ' Type 6 must show the lookup tab where the values
                                                          ' are entered.
                                                          frm.rdoAttributeType.EditValue = 6
                                                          Assert.True(frm.tabLookup.PageVisible)
                                                          ' Display 5 is shown as "Combo box".
                                                          frm.ddlAttributeDisplay.EditValue = 5
                                                          Assert.Equal("Combo box", frm.ddlAttributeDisplay.Text)
                                                          For Each v In {"Red", "Blue"}
                                                              ' For each value the focus is cleared and Down
                                                              ' pressed, and the value is written into the last
                                                              ' data row: "Red" lands in row 0 and, after the
                                                              ' second Down, "Blue" in row 1.
                                                              frm.grdView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                                                              PressGridKey(frm.grdView, Keys.Down)
                                                              frm.grdView.SetRowCellValue(frm.grdView.DataRowCount - 1, "LookupName", v)
                                                          Next
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            NewFromList("Attribute")
        End Using
        Dim att As Attribute
        Using s As New WCFServiceProvider
            Dim id = CType(s.channel.AttributeList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False), IEnumerable(Of Object)).Cast(Of Attribute).Single(Function(x) x.AttributeName = attName).AttributeId
            att = s.channel.AttributeRow(id)
        End Using
        ' The values come back in the order they were entered.
        Assert.Equal({"Red", "Blue"}, att.lstAttributeLookup.Select(Function(x) x.LookupName).ToArray())
        ' Blue's LookupId is kept; the product's editor takes the lookup id as its value.
        Dim blue As Integer = att.lstAttributeLookup.Single(Function(x) x.LookupName = "Blue").LookupId

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AttributeSetFrm)
                                                          frm.txtName.Text = setName
                                                          Dim lstFrom = frm.AssociateCtrl1.lstFrom
                                                          ' The attribute is picked in the source list by its
                                                          ' exact name and added to the set with btnAdd.
                                                          lstFrom.SelectedIndex = lstFrom.FindStringExact(attName)
                                                          frm.AssociateCtrl1.btnAdd.PerformClick()
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            NewFromList("AttributeSet")
        End Using
        Dim setId As Integer
        Using s As New WCFServiceProvider
            setId = CType(s.channel.AttributeSetList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False), IEnumerable(Of Object)).Cast(Of AttributeSet).Single(Function(x) x.AttributeSetName = setName).AttributeSetId
            ' The set must hold exactly this one attribute.
            Assert.Equal(attName, s.channel.AttributeSetAttributeList(setId).Single().AttributeName)
        End Using

        Dim productId As Integer = NewProduct(Unique("Shirt"))
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ProductFrm)
                                                          ' Choosing the set builds an editor for each of its
                                                          ' attributes inside AttributesCtrl1, named "att" &
                                                          ' AttributeId; this one is a LookUpEdit whose value
                                                          ' is the lookup id.
                                                          frm.ddlAttributeSet.EditValue = setId
                                                          CType(Descendants(frm.AttributesCtrl1).Single(Function(c) c.Name = "att" & att.AttributeId), DevExpress.XtraEditors.LookUpEdit).EditValue = blue
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ListHelper.OpenDetailsForm(New ListArgs With {.ListType = ListType.Product, .SelectedRecordId = productId})
        End Using
        ' Opened again as the stock reports open a product.
        Using w As New DialogWatcher
            ' The form is built with _RecordId and shown directly, with no list; the watcher has
            ' no handler here.
            Dim frm As New ProductFrm With {._RecordId = productId}
            frm.Show()
            Assert.Equal(setId, CInt(frm.ddlAttributeSet.EditValue))
            ' The editor shows "Blue", so the lookup id stored for the product is loaded back.
            Assert.Equal("Blue", Descendants(frm.AttributesCtrl1).Single(Function(c) c.Name = "att" & att.AttributeId).Text)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AttributeJob_SaveAndNewStartsTheNextAttributeWithoutThePreviousValues()
        Dim first As String = Unique("Material"), second As String = Unique("Finish")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AttributeFrm)
                                                          frm.txtName.Text = first
                                                          frm.rdoAttributeType.EditValue = 6
                                                          frm.ddlAttributeDisplay.EditValue = 5
                                                          ' Focus is cleared and Down pressed so that "Wool"
                                                          ' goes into the last data row.
                                                          frm.grdView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                                                          PressGridKey(frm.grdView, Keys.Down)
                                                          frm.grdView.SetRowCellValue(frm.grdView.DataRowCount - 1, "LookupName", "Wool")
                                                          ' Save & new stores the first attribute and clears
                                                          ' the form for the second one, which is saved
                                                          ' without values.
                                                          frm.DetailsBarCtl1.btnSaveNew.PerformClick()
                                                          frm.txtName.Text = second
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            NewFromList("Attribute")
            ' Errors is checked before the watcher is disposed, so anything it collected fails the
            ' test here.
            Assert.Empty(w.Errors)
        End Using
        Using s As New WCFServiceProvider
            Dim atts = CType(s.channel.AttributeList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False), IEnumerable(Of Object)).Cast(Of Attribute).ToList()
            ' Only the first attribute owns "Wool".
            Assert.Equal({"Wool"}, s.channel.AttributeRow(atts.Single(Function(x) x.AttributeName = first).AttributeId).lstAttributeLookup.Select(Function(x) x.LookupName).ToArray())
            ' The second attribute has no values, so none were carried over from the first.
            Assert.Empty(s.channel.AttributeRow(atts.Single(Function(x) x.AttributeName = second).AttributeId).lstAttributeLookup)
        End Using
    End Sub

    <Fact>
    Public Sub ProductAttributes_ARadioListAttributeKeepsThePickedValue()
        ' The attribute is built in code with a radio-list display and two values sorted 1 and 2.
        Dim att As New Attribute With {.AttributeId = -1, .AttributeName = Unique("Fit"), .AttributeTypeId = Attribute.attributeType.predifine,
                                       .AttributeDisplayId = Attribute.attributeDisplayType.radioList, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}
        att.lstAttributeLookup.Add(New AttributeLookup With {.LookupName = "Slim", .SortNo = 1})
        att.lstAttributeLookup.Add(New AttributeLookup With {.LookupName = "Loose", .SortNo = 2})
        Dim productId As Integer
        Using s As New WCFServiceProvider
            ' The returned id is written back into att, so the editor name "att" & AttributeId
            ' matches the saved attribute.
            att.AttributeId = s.channel.AttributeSave(att, PublicMdl.CurrentUser.UserId)
            Dim setId = s.channel.AttributeSetSave(New AttributeSet With {.AttributeSetId = -1, .AttributeSetName = Unique("Trousers"), .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
            ' AssociateSave links the attribute to the set; the attribute id is passed as a
            ' string.
            s.channel.AssociateSave(AssociateType.Attribute, setId, att.AttributeId.ToString(), PublicMdl.CurrentUser.UserId)
            productId = s.channel.ProductSave(New Product With {.ProductId = -1, .ProductName = Unique("Jeans"), .SKU = Unique("J"), .UPC = Unique("J-UPC"), .ProductTypeId = 1, .SCMId = 2, .AttributeSetId = setId,
                                                                .IsActive = True, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ProductFrm)
                                                          Dim editor = CType(Descendants(frm.AttributesCtrl1).Single(Function(c) c.Name = "att" & att.AttributeId), DevExpress.XtraEditors.BaseEdit)
                                                          ' Opening the product builds a radio editor for the
                                                          ' set's attribute; 2 is set as its value and saved.
                                                          editor.EditValue = 2
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ListHelper.OpenDetailsForm(New ListArgs With {.ListType = ListType.Product, .SelectedRecordId = productId})
            Assert.Empty(w.Errors)
        End Using
        Using s As New WCFServiceProvider
            ' AttributeValueRow returns a table whose first row holds the product's values, one
            ' column per attribute named "col" & AttributeId.
            Assert.Equal(2, CInt(s.channel.AttributeValueRow(productId).Rows(0)("col" & att.AttributeId)))
        End Using
    End Sub

    <Fact>
    Public Sub GenerateProducts_EachValueOfTheSetGivesAVariantSavedWithItsValue()
        Dim baseName As String = Unique("Cap")
        ' One combo-box attribute with two values, "S" and "L", sorted in that order.
        Dim att As New Attribute With {.AttributeId = -1, .AttributeName = Unique("Size"), .AttributeTypeId = Attribute.attributeType.predifine,
                                       .AttributeDisplayId = Attribute.attributeDisplayType.comboBox, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}
        att.lstAttributeLookup.Add(New AttributeLookup With {.LookupName = "S", .SortNo = 1})
        att.lstAttributeLookup.Add(New AttributeLookup With {.LookupName = "L", .SortNo = 2})
        Dim productId As Integer, setId As Integer
        Using s As New WCFServiceProvider
            att.AttributeId = s.channel.AttributeSave(att, PublicMdl.CurrentUser.UserId)
            setId = s.channel.AttributeSetSave(New AttributeSet With {.AttributeSetId = -1, .AttributeSetName = Unique("Caps"), .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
            s.channel.AssociateSave(AssociateType.Attribute, setId, att.AttributeId.ToString(), PublicMdl.CurrentUser.UserId)
            productId = s.channel.ProductSave(New Product With {.ProductId = -1, .ProductName = baseName, .SKU = baseName, .UPC = "U1", .ProductTypeId = 1, .SCMId = 2, .AttributeSetId = setId,
                                                                .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
        ' The product form is shown directly; generating variants starts from its attributes
        ' control.
        Dim frm As New ProductFrm With {._RecordId = productId}
        frm.Show()
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes, .Handler = Sub(f)
                                                                                     Dim gen = CType(f, GenerateProductsFrm)
                                                                                     ' One attribute with two values gives 1 × 2 = 2
                                                                                     ' combinations; both are selected before saving.
                                                                                     gen.btnGenerateProducts.PerformClick()
                                                                                     Assert.Equal(2, gen.grdvCombinations.DataRowCount)
                                                                                     gen.grdvCombinations.SelectRow(0)
                                                                                     gen.grdvCombinations.SelectRow(1)
                                                                                     gen.btnSave.PerformClick()
                                                                                 End Sub}
            frm.AttributesCtrl1.btnGenerateProducts.PerformClick()
        End Using
        frm.Close()
        Using s As New WCFServiceProvider
            ' A variant is named after the base product, a space and its value, so the "L" variant
            ' is baseName & " L".
            Dim large = CType(s.channel.ProductList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, -1, False), IEnumerable(Of Object)).Cast(Of Product).Single(Function(p) p.ProductName = baseName & " L")
            Assert.Equal(setId, large.AttributeSetId)
            ' The variant keeps the set and stores 2 for the attribute.
            Assert.Equal(2, CInt(s.channel.AttributeValueRow(large.ProductId).Rows(0)("col" & att.AttributeId)))
        End Using
    End Sub

    <Fact>
    Public Sub ProductsList_ShowsTheProductsAndItsEditShowsTheAttributeSetAndGeneratesVariants()
        Dim setName As String = Unique("Hats"), setId As Integer, productId As Integer
        Using s As New WCFServiceProvider
            setId = s.channel.AttributeSetSave(New AttributeSet With {.AttributeSetId = -1, .AttributeSetName = setName, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
            productId = s.channel.ProductSave(New Product With {.ProductId = -1, .ProductName = Unique("Hat"), .SKU = "H", .UPC = "H1", .ProductTypeId = 1, .SCMId = 2, .AttributeSetId = setId, .IsActive = True,
                                                                .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim otherId As Integer = NewProduct(Unique("Scarf"))
        ' This drawer entry opens a ProductsListFrm rather than a ListFrm.
        Dim lf = CType(OpenFromDrawer("ProductsListFrm"), ProductsListFrm)
        Assert.True(Ui.FocusRow(lf.grdView, "ProductId", otherId) >= 0)
        ' Focusing the Hat product last is what makes btnEdit open that product rather than the
        ' Scarf.
        Assert.True(Ui.FocusRow(lf.grdView, "ProductId", productId) >= 0)
        Dim generate As GenerateProductsFrm = Nothing
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The generate form is kept for the check below and
                                                          ' closed at once.
                                                          If TypeOf f Is GenerateProductsFrm Then generate = CType(f, GenerateProductsFrm) : f.Close() : Return
                                                          Dim frm = CType(f, ProductFrm)
                                                          Assert.Equal(setName, frm.ddlAttributeSet.Text)
                                                          ' Generating from the edited product opens
                                                          ' GenerateProductsFrm, handled by the first line of
                                                          ' this handler.
                                                          frm.AttributesCtrl1.btnGenerateProducts.PerformClick()
                                                          f.Close()
                                                      End Sub}
            lf.btnEdit.PerformClick()
        End Using
        ' The generate form must have taken the product's attribute set id.
        Assert.Equal(setId, generate.AttributeSetId)
        lf.Close()
    End Sub

    <Fact>
    Public Sub StockReceipt_FromTheDrawerRaisesTheProductsStockAndItsItemsRefuseASerialOfAnotherProduct()
        Dim productId As Integer = NewProduct(Unique("Bolt"))
        Dim warehouseId As Integer = NewWarehouse(Unique("Yard"))
        Dim taken As String = Unique("SN")
        ' Another product ("Nut") already holds the serial in this warehouse, so giving it to the
        ' Bolt receipt's item must be refused.
        Using s As New WCFServiceProvider
            s.channel.StockItemsSave(New List(Of Item) From {New Item With {.ItemId = -1, .ProductId = NewProduct(Unique("Nut")), .WarehouseId = warehouseId, .Quantity = 1, .StatusId = 1,
                                                                             .SerialNo = taken, .HasChanged = True}}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim errors As Boolean() = Nothing
        Dim lst As ListCtl = CType(OpenFromDrawer("ReceiveTrans"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' F1 in the receipt's lines opens a ListFrm picker;
                                                          ' the product is focused and selected.
                                                          If TypeOf f Is ListFrm Then
                                                              Dim pick = CType(f, ListFrm).ListCtl1
                                                              Ui.FocusRow(pick.grdView, "ProductId", productId)
                                                              pick.btnSelect.PerformClick()
                                                              Return
                                                          ElseIf TypeOf f Is StockItemsFrm Then
                                                              ' The receipt's items, one a unit; a serial another product holds is refused, one with no expiry date is not.
                                                              Dim items = CType(f, StockItemsFrm)
                                                              ' Quantity 5 gives five items, one per unit.
                                                              Assert.Equal("5", items.lblCount.Text)
                                                              For Each r In {0, 1, 2}
                                                                  items.grdvData.SetRowCellValue(r, "SerialNo", If(r = 0, taken, Unique("SN")))
                                                                  If r < 2 Then items.grdvData.SetRowCellValue(r, "ExpiryDate", Today.AddYears(1))
                                                              Next
                                                              items.btnSave.PerformClick()
                                                              ' HasError is read from the first three rows after
                                                              ' the save: {True, False, False} means only the
                                                              ' taken serial was refused and a missing expiry date
                                                              ' was not.
                                                              errors = {0, 1, 2}.Select(Function(r) CType(items.grdvData.GetRow(r), Item).HasError).ToArray()
                                                              f.Close()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, TransFrm)
                                                          frm.ddlWarehouse.EditValue = warehouseId
                                                          frm.grdvLines.FocusedColumn = frm.colProduct
                                                          PressGridKey(frm.grdvLines, Keys.F1)
                                                          frm.grdvLines.SetRowCellValue(0, "Quantity", 5D)
                                                          frm.grdvLines.SetRowCellValue(0, "UnitCost", 2D)
                                                          ' Save rather than save & close keeps the receipt
                                                          ' open, so btnSerials can open its items.
                                                          frm.DetailsBarCtl1.btnSave.PerformClick()
                                                          frm.btnSerials.PerformClick()
                                                          f.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Assert.Equal({True, False, False}, errors)
        ' The receipt must be listed under its warehouse.
        Assert.True(Ui.FocusRow(lst.grdView, "WarehouseId", warehouseId) >= 0)
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            ' The product's free stock in the warehouse is raised by the five units received.
            Assert.Equal(5D, s.channel.ProductInfo(PublicMdl.CurrentUser.CurrentCompany.CompanyId, productId, -1, warehouseId, "", "", "", 1).QtyAvailable)
        End Using
    End Sub

    <Fact>
    Public Sub StockTransfer_MovesTheLinesBetweenItsWarehousesAndAChangeReplacesWhatItMoved()
        Dim productId As Integer = NewProduct(Unique("Rope"))
        Dim fromId As Integer = NewWarehouse(Unique("North")), toId As Integer = NewWarehouse(Unique("South"))
        ' Four units are in the source warehouse before the transfer.
        Receive(productId, fromId, 4, 3D, Today)
        Dim t As New Trans With {.TransId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .TransTypeId = inTransType.Transfer, .TransDate = Today,
                                 .WarehouseId = fromId, .ToWarehouseId = toId}
        ' The first save moves 3 units.
        t.TransItems.Add(New TransItem With {.ProductId = productId, .Quantity = 3})
        Using s As New WCFServiceProvider
            s.channel.TransSave(t, PublicMdl.CurrentUser.UserId)
            ' The same transfer saved again with quantity 1 must replace the earlier move rather
            ' than add to it.
            t.TransItems(0).Quantity = 1
            s.channel.TransSave(t, PublicMdl.CurrentUser.UserId)
            Dim qty = Function(w As Integer) s.channel.ProductInfo(PublicMdl.CurrentUser.CurrentCompany.CompanyId, productId, -1, w, "", "", "", 1).QtyAvailable
            ' From 4 - 1 = 3 left and 1 arrived, not the 1 and 3 the first save left.
            Assert.Equal({3D, 1D}, {qty(fromId), qty(toId)})
        End Using
    End Sub

    <Fact>
    Public Sub PriceListJob_AProductPickedWithF1GetsItsPrice()
        Dim productName As String = Unique("Kettle")
        Dim productId As Integer = NewProduct(productName)
        Dim listName As String = Unique("Retail")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is ListFrm Then
                                                              Dim lst = CType(f, ListFrm).ListCtl1
                                                              ' The picker opened by F1 is set to the product and
                                                              ' Select takes it into row 0.
                                                              Ui.FocusRow(lst.grdView, "ProductId", productId)
                                                              lst.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, PriceListFrm)
                                                          frm.txtPriceListName.Text = listName
                                                          frm.ddlCurrency.EditValue = 1
                                                          frm.grdView.FocusedColumn = frm.colProduct
                                                          PressGridKey(frm.grdView, Keys.F1)
                                                          frm.grdView.SetRowCellValue(0, "Price", 9.5D)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            NewFromList("PriceList")
        End Using
        Using s As New WCFServiceProvider
            Dim id = CType(s.channel.PriceListList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False), IEnumerable(Of Object)).Cast(Of PriceList).Single(Function(x) x.PriceListName = listName).PriceListId
            Dim line = s.channel.PriceListRow(id).PriceListItems.Single()
            Assert.Equal(productId, line.ProductId)
            ' The price-list line takes the product's UPC, which NewProduct made as name plus
            ' "-UPC".
            Assert.Equal(productName & "-UPC", line.UPC)
            Assert.Equal(9.5D, line.Price)
        End Using
    End Sub

    <Fact>
    Public Sub CountSheetJob_ProductsOfTheWarehouseAreCountedByScanningTheirBarcode()
        Dim productName As String = Unique("Pen")
        Dim productId As Integer = NewProduct(productName)
        Dim warehouseId As Integer = NewWarehouse(Unique("Shop"))
        ' Four units are in the warehouse before counting.
        Receive(productId, warehouseId, 4, 1D, Today)
        Dim sheetName As String = Unique("Count")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' Every other form is closed at once so only the
                                                          ' count sheet is driven.
                                                          If TypeOf f IsNot CountSheetFrm Then f.Close() : Return
                                                          Dim frm = CType(f, CountSheetFrm)
                                                          frm.txtName.Text = sheetName
                                                          frm.ddlWarehouse.EditValue = warehouseId
                                                          ' Loads the warehouse's products with their
                                                          ' quantities into the sheet.
                                                          frm.btnGetProducts.PerformClick()
                                                          For i As Integer = 1 To 2
                                                              ' The UPC is scanned twice; each Enter is expected
                                                              ' to add one to the count, giving 2 against the
                                                              ' quantity of 4.
                                                              frm.txtBarcode.Text = productName & "-UPC"
                                                              Ui.PressKey(frm.txtBarcode, Keys.Enter)
                                                          Next
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            NewFromList("CountSheet")
        End Using
        Using s As New WCFServiceProvider
            Dim id = CType(s.channel.CountSheetList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False), IEnumerable(Of Object)).
                Cast(Of CountSheet).Single(Function(x) x.CountSheetName = sheetName).CountSheetId
            Dim line = s.channel.CountSheetRow(id).CountSheetItems.Single()
            Assert.Equal(productId, line.ProductId)
            Assert.Equal(4D, line.Quantity)
            Assert.Equal(2D, line.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AvailableStockValue_CountsOnlyItemsTakenInByTheDateBesideTheCurrentStock()
        Dim productName As String = Unique("Lamp")
        Dim productId As Integer = NewProduct(productName)
        Dim warehouseId As Integer = NewWarehouse(Unique("Depot"))
        ' Two receipts: 2 items at 10 ten days ago and 3 at 20 two days ago.
        Receive(productId, warehouseId, 2, 10D, Today.AddDays(-10))
        Receive(productId, warehouseId, 3, 20D, Today.AddDays(-2))
        Dim frm = CType(OpenFromDrawer("AvailableStockValueFrm"), AvailableStockValueFrm)
        Dim h As Integer = Ui.FocusRow(frm.grdvOverall, "ProductId", productId)
        ' Today both count: 2 + 3 = 5 items costing 2 × 10 + 3 × 20 = 80.
        Assert.Equal(5D, CDec(frm.grdvOverall.GetRowCellValue(h, "CNTFromTrans")))
        Assert.Equal(80D, CDec(frm.grdvOverall.GetRowCellValue(h, "COSTFromTrans")))
        ' As of five days ago only the first receipt counts, so 2 items worth 2 × 10 = 20.
        frm.dtpAsOf.EditValue = Today.AddDays(-5)
        frm.btnRefresh.PerformClick()
        h = Ui.FocusRow(frm.grdvOverall, "ProductId", productId)
        Assert.Equal(2D, CDec(frm.grdvOverall.GetRowCellValue(h, "CNTFromTrans")))
        Assert.Equal(20D, CDec(frm.grdvOverall.GetRowCellValue(h, "COSTFromTrans")))
        ' CNTFromCOG keeps the current 5 whatever the as-of date.
        Assert.Equal(5D, CDec(frm.grdvOverall.GetRowCellValue(h, "CNTFromCOG")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub StockItemsReport_CountsTheSubLocationsOfTheWarehouseOnlyWhenAsked()
        Dim productId As Integer = NewProduct(Unique("Chair"))
        Dim building = Unique("Building"), shelf = Unique("Shelf")
        Dim storeId As Integer = NewWarehouse(building)
        ' The shelf is made a sub-location of the building.
        Dim shelfId As Integer = NewWarehouse(shelf, storeId)
        Receive(productId, storeId, 1, 5D, Today)
        ' One unit in the building and two on the shelf, all at cost 5.
        Receive(productId, shelfId, 2, 5D, Today)
        Dim frm = CType(OpenFromDrawer("StockItemsReportFrm"), StockItemsReportFrm)
        ' The tree picker names a location by its path.
        frm.ddlWarehouse.EditValue = shelfId
        ' Choosing the shelf names it by the building, " / " and the shelf.
        Assert.Equal(building & " / " & shelf, frm.ddlWarehouse.Text)
        frm.ddlWarehouse.EditValue = storeId
        ' With children left out, the building shows only its own single unit and no shelf row.
        frm.chkIncludeChildren.Checked = False
        frm.btnRefresh.PerformClick()
        Assert.Equal(-1, Ui.FocusRow(frm.grdvData, "WarehouseId", shelfId))
        Assert.Equal(1, CInt(frm.grdvData.GetRowCellValue(Ui.FocusRow(frm.grdvData, "ProductId", productId), "Quantity")))
        frm.chkIncludeChildren.Checked = True
        frm.btnRefresh.PerformClick()
        ' With children included the shelf's row appears under the building.
        Dim h As Integer = Ui.FocusRow(frm.grdvData, "WarehouseId", shelfId)
        Assert.Equal(productId, CInt(frm.grdvData.GetRowCellValue(h, "ProductId")))
        ' TotalCost on the shelf is 2 × 5 = 10.
        Assert.Equal(10D, CDec(frm.grdvData.GetRowCellValue(h, "TotalCost")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DetailedStockReport_ACategoryShowsItsProductsWithTheirFreeStock()
        Dim productId As Integer = NewProduct(Unique("Tea"))
        ' A second product outside the category, so a count of 1 shows the list keeps only the
        ' category's products.
        NewProduct(Unique("Soap"))
        Dim categoryId As Integer
        Using s As New WCFServiceProvider
            categoryId = s.channel.CategorySave(New Category With {.CategoryId = -1, .CategoryName = Unique("Food"), .ParentId = -1, .IsActive = True,
                                                                   .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId}, PublicMdl.CurrentUser.UserId)
            ' AssociateSave links the product to the category; the category id is passed as a
            ' string.
            s.channel.AssociateSave(AssociateType.Category, productId, categoryId.ToString(), PublicMdl.CurrentUser.UserId)
        End Using
        Receive(productId, NewWarehouse(Unique("Pantry")), 6, 1D, Today)
        Dim frm = CType(OpenFromDrawer("DetailedStockReportFrm"), DetailedStockReportFrm)
        ' Focusing the category's node fills the products grid with that category's products.
        frm.trvCategory.FocusedNode = frm.trvCategory.FindNodeByKeyID(categoryId)
        Assert.Equal(1, frm.grdvProducts.DataRowCount)
        ' Free stock of the six units received.
        Assert.Equal(6D, CDec(frm.grdvProducts.GetRowCellValue(Ui.FocusRow(frm.grdvProducts, "ProductId", productId), "QtyAvailable")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExpiryReport_ListsTheItemsExpiringInThePeriodAndMarksTheExpired()
        Dim productId As Integer = NewProduct(Unique("Milk"))
        Dim warehouseId As Integer = NewWarehouse(Unique("Fridge"))
        ' Three single items received 30 days ago, expiring one day ago, in 20 days and in two
        ' years.
        Receive(productId, warehouseId, 1, 1D, Today.AddDays(-30), Today.AddDays(-1))
        Receive(productId, warehouseId, 1, 1D, Today.AddDays(-30), Today.AddDays(20))
        Receive(productId, warehouseId, 1, 1D, Today.AddDays(-30), Today.AddYears(2))
        Dim rows As List(Of Item)
        Using s As New WCFServiceProvider
            ' The period runs from 7 days ago to 3 months ahead, so only the first two expiries
            ' fall in it.
            rows = s.channel.ItemExpiryReport(PublicMdl.CurrentUser.CurrentCompany.CompanyId, warehouseId, Today.AddDays(-7), Today.AddMonths(3))
        End Using
        ' Two rows come back; the expired item has HasError set and the one not yet expired does
        ' not.
        Assert.Equal({True, False}, rows.Select(Function(x) x.HasError).ToArray())
    End Sub

End Class
