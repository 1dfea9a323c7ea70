' Part of the replacement for the LORSAZO application server (the real one can't be had here): the fixed-assets
' operations that work past one record: item save (its number and schedule row ids), custodies by holder, the
' register report, physical count, and periodic depreciation from the items' stored schedules.
Imports System.ComponentModel
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Partial Public Class Service

    Private Shared Function FAItems(CompanyId As Integer) As List(Of FAItem)
        Return Store.List(Of FAItem)(Function(x) CompanyId <= 0 OrElse x.CompanyId = CompanyId)
    End Function

    Private Shared Function FALookupName(Type As LookupTypeEnum, Id As Integer) As String
        Dim v = LookupValues(Type, True).FirstOrDefault(Function(x) x.LookupId = Id)
        Return If(v Is Nothing, "", v.LookupName)
    End Function

    Private Shared Sub FANames(i As FAItem)
        i.CategoryName = FALookupName(LookupTypeEnum.FAItemCategory, i.CategoryId)
        i.LocationName = FALookupName(LookupTypeEnum.FAItemLocation, i.LocationId)
    End Sub

    ''' <summary>A schedule row's month, as a number that orders (year * 12 + month).</summary>
    Private Shared Function FAPeriod(Year As Integer, Month As Integer) As Integer
        Return Year * 12 + Month
    End Function

    ''' <summary>Stores the item: deleted custodies go, new schedule rows get ids, a new item its number.</summary>
    Public Function FAItemSave(Obj As FAItem, UserId As Integer) As Long Implements ISCOBALService.FAItemSave
        If Obj.Custodies IsNot Nothing Then Obj.Custodies.RemoveAll(Function(c) c.IsDeleted)
        Dim nextId = FAItems(0).Where(Function(x) x.ItemDeprc IsNot Nothing).SelectMany(Function(x) x.ItemDeprc).Select(Function(d) d.ItemDeprcId).DefaultIfEmpty(0).Max()
        For Each d In If(Obj.ItemDeprc, New List(Of FAItemDeprc)).Where(Function(x) x.ItemDeprcId <= 0)
            nextId += 1
            d.ItemDeprcId = nextId
        Next
        Dim id = XSave("FAItemSave", Obj, UserId)
        If String.IsNullOrEmpty(Obj.ItemNo) Then
            Obj.ItemNo = "FA-" & id.ToString("00000")
            Store.Save(Obj)
        End If
        Return id
    End Function

    ''' <summary>The custodies, in any item, held by the reference (a custodian, an employee).</summary>
    Public Function FAItemCustodyByRefType(FACustodian As Integer, Id As Integer) As List(Of FAItemCustody) Implements ISCOBALService.FAItemCustodyByRefType
        Dim res As New List(Of FAItemCustody)
        For Each i In FAItems(0).Where(Function(x) x.Custodies IsNot Nothing)
            For Each c In i.Custodies.Where(Function(x) Not x.IsDeleted AndAlso x.RefTypeId = FACustodian AndAlso x.RefId = Id)
                c.ItemName = i.ItemName : c.BarcodeNo = i.BarcodeNo : c.SerialNo = i.SerialNo
                res.Add(c)
            Next
        Next
        Return res
    End Function

    ''' <summary>
    ''' The register over a period: cost before and within it, depreciation taken before and within it, what a sale or
    ''' disposal within it took out (cost and its depreciation), the cost still held and its net book value.
    ''' </summary>
    Public Function FAItemReport(CompanyId As Integer, FromDate As Date, ToDate As Date, WithZeroSoldDisposed As Boolean) As List(Of FAItem) Implements ISCOBALService.FAItemReport
        Dim res As New List(Of FAItem)
        Dim fromP = FAPeriod(FromDate.Year, FromDate.Month), toP = FAPeriod(ToDate.Year, ToDate.Month)
        For Each i In FAItems(CompanyId).Where(Function(x) x.PurchaseDate.Date <= ToDate.Date)
            Dim gone = (i.StatusId = FAItemStatusEnum.Sold OrElse i.StatusId = FAItemStatusEnum.Disposed) AndAlso i.DisposeSaleDate.HasValue
            If gone AndAlso i.DisposeSaleDate.Value.Date < FromDate.Date AndAlso Not WithZeroSoldDisposed Then Continue For
            Dim taken = If(i.ItemDeprc, New List(Of FAItemDeprc)).Where(Function(d) d.IsTaken).ToList()
            If i.PurchaseDate.Date < FromDate.Date Then i.PreviousAssets = i.DeprcStartValue Else i.CurrentAssets = i.DeprcStartValue
            i.PreviousDeprcExpense = taken.Where(Function(d) FAPeriod(d.DeprcYear, d.DeprcMonth) < fromP).Sum(Function(d) d.DeprcExpense)
            i.CurrentDeprcExpense = taken.Where(Function(d) FAPeriod(d.DeprcYear, d.DeprcMonth) >= fromP AndAlso FAPeriod(d.DeprcYear, d.DeprcMonth) <= toP).Sum(Function(d) d.DeprcExpense)
            If gone AndAlso i.DisposeSaleDate.Value.Date <= ToDate.Date Then
                i.SoldDisposedValue = i.DeprcStartValue
                i.AdjustmentAccumulated = i.PreviousDeprcExpense + i.CurrentDeprcExpense
            End If
            i.TrueValue = i.PreviousAssets + i.CurrentAssets - i.SoldDisposedValue
            i.NBV = i.TrueValue - (i.PreviousDeprcExpense + i.CurrentDeprcExpense - i.AdjustmentAccumulated)
            FANames(i)
            res.Add(i)
        Next
        Return res
    End Function

    ''' <summary>Stores the count status of the items the sheet changed.</summary>
    Public Sub FAItemCountStatusSave(Lst As List(Of FAItem), UserId As Integer) Implements ISCOBALService.FAItemCountStatusSave
        For Each row In Lst.Where(Function(x) x.HasChanged)
            Dim i = FAItems(0).FirstOrDefault(Function(x) x.ItemId = row.ItemId)
            If i Is Nothing Then Continue For
            i.CountStatusId = row.CountStatusId
            SaveRecord(i, UserId)
        Next
    End Sub

    ''' <summary>Sets every item of the company back to not counted (count status 1).</summary>
    Public Sub FAItemCountStatusReset(CompanyId As Integer, UserId As Integer) Implements ISCOBALService.FAItemCountStatusReset
        For Each i In FAItems(CompanyId).Where(Function(x) x.CountStatusId <> 1)
            i.CountStatusId = 1
            SaveRecord(i, UserId)
        Next
    End Sub

    ''' <summary>
    ''' The schedule rows due up to the month and not taken yet, of the items in service (not sold or disposed), each with
    ''' its item's name, barcode, category and location; only the rows PeriodicId lists (ids, comma-separated) when given.
    ''' </summary>
    Private Shared Function FADueRows(CompanyId As Integer, PeriodicId As String, Year As Integer, Month As Integer) As List(Of KeyValuePair(Of FAItem, FAItemDeprc))
        Dim ids = If(PeriodicId, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) CInt(x.Trim())).ToList()
        Dim res As New List(Of KeyValuePair(Of FAItem, FAItemDeprc))
        For Each i In FAItems(CompanyId).Where(Function(x) x.ItemDeprc IsNot Nothing AndAlso x.StatusId <> FAItemStatusEnum.Sold AndAlso x.StatusId <> FAItemStatusEnum.Disposed)
            FANames(i)
            For Each d In i.ItemDeprc.Where(Function(x) Not x.IsTaken AndAlso FAPeriod(x.DeprcYear, x.DeprcMonth) <= FAPeriod(Year, Month) AndAlso (ids.Count = 0 OrElse ids.Contains(x.ItemDeprcId)))
                d.ItemName = i.ItemName : d.BarcodeNo = i.BarcodeNo : d.CategoryName = i.CategoryName : d.LocationName = i.LocationName
                res.Add(New KeyValuePair(Of FAItem, FAItemDeprc)(i, d))
            Next
        Next
        Return res
    End Function

    Public Function FAPeriodicDeprc(CompanyId As Integer, Year As Integer, Month As Integer) As List(Of FAItemDeprc) Implements ISCOBALService.FAPeriodicDeprc
        Return FADueRows(CompanyId, "", Year, Month).Select(Function(x) x.Value).ToList()
    End Function

    ''' <summary>
    ''' The company's posting profile (its first one not deleted), which FAItemFrm posts an item's vouchers by; a company
    ''' with none has an empty one, which covers no item.
    ''' </summary>
    Public Function FAPostProfileRowByCompany(CompanyId As Integer) As FAPostProfile Implements ISCOBALService.FAPostProfileRowByCompany
        Return If(Store.List(Of FAPostProfile)(Function(x) x.CompanyId = CompanyId).FirstOrDefault(), New FAPostProfile With {.PostProfileId = -1, .CompanyId = CompanyId})
    End Function

    ''' <summary>
    ''' The voucher lines of the due depreciation: for each posting-profile line (by item, category, location or type, as
    ''' the chosen profile, else the company's, is set), its debit account debited and its credit account credited with the total.
    ''' </summary>
    Public Function FAPeriodicDeprcVhr(CompanyId As Integer, PeriodicId As String, Year As Integer, Month As Integer, PostProfile As Integer) As BindingList(Of VoucherItem) Implements ISCOBALService.FAPeriodicDeprcVhr
        Dim profile = Store.List(Of FAPostProfile)(Function(x) x.CompanyId = CompanyId AndAlso (PostProfile <= 0 OrElse x.PostProfileId = PostProfile)).FirstOrDefault()
        If profile Is Nothing OrElse profile.PostProfileItems Is Nothing Then Throw New FaultException("The company has no FA posting profile.")
        Dim res As New BindingList(Of VoucherItem)
        Dim note = String.Format("FA Deprc. {0:00}/{1}", Month, Year)
        For Each g In FADueRows(CompanyId, PeriodicId, Year, Month).GroupBy(Function(x) profile.PostProfileItems.FirstOrDefault(Function(p) Not p.IsDeleted AndAlso p.ItemId = Choose(profile.PostProfileLevelId, x.Key.ItemId, x.Key.CategoryId, x.Key.LocationId, x.Key.ItemTypeId)))
            If g.Key Is Nothing Then Throw New FaultException("No FA posting profile line covers " & g.First().Key.ItemName)
            Dim amount = g.Sum(Function(x) x.Value.DeprcExpense)
            res.Add(AccountLine(g.Key.DbAccountId, amount, note))
            res.Add(AccountLine(g.Key.CrAccountId, -amount, note))
        Next
        Return res
    End Function

    ''' <summary>The FA transactions: the company's vouchers in the period that the FA windows made (an item's acquisition or disposal, a depreciation).</summary>
    Public Function FATransList(CompanyId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FATransList
        Return New ObjectList(VhrList(CompanyId, 0, FromDate, ToDate, WithDeleted).Cast(Of Voucher).Where(Function(v) v.SourceName = "fnFAItem" OrElse v.SourceName = "fnFATrans"))
    End Function

    ''' <summary>
    ''' Marks the due rows taken; an item whose whole schedule is then taken becomes fully depreciated as of Year2/Month2.
    ''' </summary>
    Public Sub FAPeriodicDeprcTaken(CompanyId As Integer, PeriodicId As String, Year As Integer, Month As Integer, Year2 As Integer, Month2 As Integer, VhrId As Integer) Implements ISCOBALService.FAPeriodicDeprcTaken
        For Each g In FADueRows(CompanyId, PeriodicId, Year, Month).GroupBy(Function(x) x.Key)
            For Each x In g
                x.Value.IsTaken = True
            Next
            If g.Key.ItemDeprc.All(Function(d) d.IsTaken) AndAlso Year2 > 0 Then
                g.Key.StatusId = FAItemStatusEnum.Fullydepreciated
                g.Key.FullyDeprcDate = New Date(Year2, Month2, 1).AddMonths(1).AddDays(-1)
            End If
            Store.Save(g.Key)
        Next
    End Sub

End Class
