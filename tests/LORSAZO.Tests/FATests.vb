Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' The fixed-assets jobs of the main window's drawer that post: the posting profile whose lines name the items, the
''' acquisition voucher an item makes through it, the periodic depreciation's voucher, and the FA transactions list.
''' </summary>
<Collection("Server")>
Public Class FATests

    ''' <summary>
    ''' xUnit creates a new instance for every test, so each test begins with
    ''' Session.BeginBehindLicence.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>An item bought today, wholly depreciated in a month due last month.</summary>
    Private Shared Function SaveItem(Name As String, Cost As Decimal) As Integer
        ' The start value for depreciation equals the whole cost.
        Dim item As New FAItem With {.ItemId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .ItemName = Name,
                                     .PurchaseDate = Today, .Quantity = 1, .UnitCost = Cost, .DeprcStartValue = Cost}
        ' One depreciation row for the month before today, with the whole cost as its expense.
        ' Year and Month come from the same shifted date, so in January the row falls in December
        ' of the year before.
        item.ItemDeprc.Add(New FAItemDeprc With {.DeprcYear = Today.AddMonths(-1).Year, .DeprcMonth = Today.AddMonths(-1).Month, .DeprcExpense = Cost})
        Using s As New WCFServiceProvider
            Return CInt(s.channel.FAItemSave(item, PublicMdl.CurrentUser.UserId))
        End Using
    End Function

    <Fact>
    Public Sub PostProfile_TwoItemLinesSavedThenAnItemsAcquisitionVoucherDebitsItsAssetsAccountAndCreditsItsVendorAndTheDepreciationIsDated()
        Dim truck As Integer = SaveItem(Unique("Truck"), 12000D), desk As Integer = SaveItem(Unique("Desk"), 2400D)
        Dim profileName As String = Unique("By item")
        Dim assetsAccount As Integer
        ' The item picker opens once per line, so the first line gets the truck and the second the
        ' desk, in this order.
        Dim lines As New Queue(Of Integer)({truck, desk})
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is ListFrm Then
                                                              ' The pickers: the line's FA item, then its accounts.
                                                              Dim lst = CType(f, ListFrm).ListCtl1
                                                              ' The item picker takes the next queued item. Every
                                                              ' account picker takes account 111102, so all three
                                                              ' account columns of both lines get the same
                                                              ' account.
                                                              If CType(f, ListFrm)._ListType = ListType.FAItem Then
                                                                  Ui.FocusRow(lst.grdView, "ItemId", lines.Dequeue())
                                                              Else
                                                                  Ui.FocusRow(lst.grdView, "AccountNo", "111102")
                                                                  ' Overwritten on each account pick, always with the
                                                                  ' id of the same account.
                                                                  assetsAccount = CInt(lst.grdView.GetFocusedRowCellValue("AccountId"))
                                                              End If
                                                              lst.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, FAPostProfileFrm)
                                                          ' Saving the empty form must not close it. The form
                                                          ' is then filled in and saved again at the end.
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Assert.True(frm.Visible)
                                                          frm.txtName.Text = profileName
                                                          ' The Item level makes each profile line name an FA
                                                          ' item.
                                                          frm.ddlPostProfileLevel.EditValue = CInt(PostProfileLevel.Item)
                                                          For n As Integer = 0 To 1
                                                              ' Each pass starts with no row focused. F1 in the
                                                              ' RefName column picks the item for a new line, then
                                                              ' F1 in each of the three account columns picks that
                                                              ' line's account.
                                                              frm.grdView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                                                              frm.grdView.FocusedColumn = frm.colRefName
                                                              PressGridKey(frm.grdView, Keys.F1)
                                                              For Each c In {frm.colAssetsAccountName, frm.colDbAccountName, frm.colCrAccountName}
                                                                  frm.grdView.FocusedColumn = c
                                                                  PressGridKey(frm.grdView, Keys.F1)
                                                              Next
                                                          Next
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Dim profiles = CType(OpenFromDrawer("FAPostProfile"), ListFrm)
            profiles.ListCtl1.btnNew.PerformClick()
            profiles.Close()
        End Using
        Dim profile As FAPostProfile
        Using s As New WCFServiceProvider
            ' The profile is read back by company and is expected to be the one just saved.
            profile = s.channel.FAPostProfileRowByCompany(PublicMdl.CurrentUser.CurrentCompany.CompanyId)
        End Using
        Assert.Equal(profileName, profile.PostProfileName)
        ' The line order must follow the queue: truck, then desk.
        Assert.Equal({truck, desk}, profile.PostProfileItems.Select(Function(x) x.ItemId).ToArray())
        Assert.All(profile.PostProfileItems, Sub(x) Assert.Equal(assetsAccount, x.AssetsAccountId))

        Dim vhrId As Integer, vhrNo As String = ""
        Dim items As ListCtl = CType(OpenFromDrawer("FAItem"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, FAItemFrm)
                                                          ' The credit line checked below expects RefId 2, the
                                                          ' vendor set here.
                                                          frm.qbVendor.EditValue = 2
                                                          frm.btnGenerateAcqVhr.PerformClick()
                                                          ' The voucher the button generates is read from the
                                                          ' picker: its id from EditValue and its number from
                                                          ' QBText.
                                                          vhrId = CInt(frm.qbAcqVhr.EditValue)
                                                          vhrNo = frm.qbAcqVhr.QBText
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(items.grdView, "ItemId", truck)
        End Using
        items.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim v = s.channel.VhrRow(vhrId, PublicMdl.CurrentUser.UserId)
            Assert.Equal(v.VhrNo, vhrNo)
            Dim debit = v.VhrItems.Single(Function(x) x.Debit <> 0)
            Assert.Equal(assetsAccount, debit.AccountId)
            ' The single debit is the truck's cost on the profile's assets account.
            Assert.Equal(12000D, debit.Debit)
            Assert.Equal("111102 - Petty cash", debit.GLAccountNameFull)
            ' The credit is a line of the vendor (Al Noor Equipment) on its payable account.
            Dim credit = v.VhrItems.Single(Function(x) x.Credit <> 0)
            Assert.Equal({5, 2, 16}, {credit.AccountTypeId, credit.RefId, credit.AccountId})
            ' Saving the item stores the generated voucher as its acquisition voucher.
            Assert.Equal(vhrId, s.channel.FAItemRow(truck).AcquisitionVhrId)
        End Using
        ' The periodic depreciation posts through the profile, in a voucher dated at the end of the month.
        Dim deprc = CType(OpenFromDrawer("FAPeriodicDeprcFrm"), FAPeriodicDeprcFrm)
        Dim vhrDate As Date
        Dim deprcLines As List(Of VoucherItem) = Nothing, glAccounts As New List(Of String)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, VoucherFrm)
                                                          ' The voucher the Post button opens is read and then
                                                          ' closed without saving.
                                                          vhrDate = frm.dtpVhrDate.DateTime
                                                          deprcLines = frm.Vhr.VhrItems.ToList()
                                                          For r As Integer = 0 To frm.grdView.RowCount - 1
                                                              glAccounts.Add(CStr(frm.grdView.GetRowCellValue(r, frm.colGLAccountNo)))
                                                          Next
                                                          f.Close()
                                                      End Sub}
            deprc.ddlPostProfile.EditValue = profile.PostProfileId
            deprc.btnPost.PerformClick()
        End Using
        deprc.Close()
        ' The first of the month plus one month minus one day is the last day of the current
        ' month. For a February in a non-leap year, that is the 28th.
        Assert.Equal(New Date(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1), vhrDate)
        ' Its lines carry their G.L accounts' numbers and names, which the G.L Account column shows before Save.
        Assert.All(deprcLines, Sub(x) Assert.Equal({"111102", "Petty cash"}, {x.AccountNo, x.GLAccountName}))
        ' Every grid row shows the account as "number - name".
        Assert.Equal(Enumerable.Repeat("111102 - Petty cash", deprcLines.Count), glAccounts)
        ' The FA transactions list shows the voucher.
        Dim trans As ListCtl = CType(OpenFromDrawer("FATrans"), ListFrm).ListCtl1
        ' A non-negative handle means the voucher is in the FA transactions list.
        Assert.True(Ui.FocusRow(trans.grdView, "VhrId", vhrId) >= 0)
        trans.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub FACategoryJob_AChildOpenedFromTheTreeAndRenamedKeepsItsParent()
        Dim parentId, childId As Integer
        Using s As New WCFServiceProvider
            Dim co = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' ParentId -1 saves a top-level category, and the child is saved under the id returned
            ' for it.
            parentId = s.channel.FACategorySave(New FACategory With {.CategoryId = -1, .CompanyId = co, .CategoryName = Unique("Vehicles"), .ParentId = -1, .IsActive = True}, PublicMdl.CurrentUser.UserId)
            childId = s.channel.FACategorySave(New FACategory With {.CategoryId = -1, .CompanyId = co, .CategoryName = Unique("Trucks"), .ParentId = parentId, .IsActive = True}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim tl As TreeListCtl = OpenFromDrawer("FACategory").Controls.OfType(Of TreeListCtl).First()
        Dim name As String = Unique("Lorries")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, FACategoryFrm)
                                                          frm.txtName.Text = name
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ' The child's node is focused by its key, and Enter opens its edit form for the
            ' watcher's handler.
            tl.trvList.FocusedNode = tl.trvList.FindNodeByKeyID(childId)
            Ui.PressKey(tl.trvList, Keys.Enter)
        End Using
        tl.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim saved = s.channel.FACategoryRow(childId)
            Assert.Equal(name, saved.CategoryName)
            ' Renaming through the form must not change the stored parent.
            Assert.Equal(parentId, saved.ParentId)
        End Using
    End Sub

End Class
