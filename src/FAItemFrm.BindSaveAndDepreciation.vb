' Loads a fixed-asset item from the WCF service into the form's editors, lets the user edit its
' custody history and depreciation plan in two grids, and validates and saves the item back. Form
' load runs InitializeControls and then BindDataRow; the details bar's events rebind on navigation
' and call Save, which runs IsValidForm, copies every editor into obj and sends it to FAItemSave.
' obj and _RecordId (-1 for a new item) are shared by all the methods, along with the cached
' objPostProfile and the tracked custody row. The Calculate button fills the plan through
' DeprecCalculation, and grid edits recompute its running totals. The voucher buttons build lines
' for GenerateVhr, which takes accounts from the posting profile and stores the saved voucher's id
' in the picker that Save later writes to obj.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Lookups
Imports LORSAZO.WCFReference
Partial Public Class FAItemFrm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Methods"

#Region "Initialize"
    ''' <summary>
    ''' Runs before BindDataRow so the lookups hold their items before BindDataRow assigns EditValue
    ''' from the loaded record.
    ''' </summary>
    Private Sub InitializeControls()

        Try

            ' Hands the details bar its list and the current id so its navigation and save events
            ' refer to this record.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.ListName = "fnFAItem"
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlStatus.FillLookup(LookupTypeEnum.FAItemStatus)
            ddlDeprcMethod.FillLookup(LookupTypeEnum.FAItemDeprcMethod)
            ' rdoDeprcTerm's value is later passed to DeprecCalculation as the number of months
            ' between plan rows.
            rdoDeprcTerm.FillLookup(LookupTypeEnum.Months, False, , True)
            ddlAssetCondition.FillLookup(LookupTypeEnum.FAItemCondition)
            ddlItemType.FillLookup(LookupTypeEnum.FAItemType)
            ddlUOM.FillLookup(LookupTypeEnum.Uom)
            ddlRefType.FillLookup(LookupTypeEnum.GeneralRefType, , , , "LookupName")

            ddlCategory.FillLookup(LookupTypeEnum.FAItemCategory)
            ddlLocation.FillLookup(LookupTypeEnum.FAItemLocation)

            txtName.SetReqField()

            'Set dates to Today
            dtpDeprcStartDate.EditValue = Today
            dtpPurchaseDate.EditValue = Today
            dtpPurchaseDate.SetReqField

            ' Only the grid columns and date editors listed here get decimal or date formatting.
            colCumulDeprc.FormatAsDecimal
            colDeprcExpense.FormatAsDecimal
            colNetBookValue.FormatAsDecimal


            colFromDate.FormatAsDate
            colToDate.FormatAsDate

            dtpDeprcStartDate.FormatAsDate
            dtpInsPolicyExpiry.FormatAsDate
            dtpLastMaintenance.FormatAsDate
            dtpNextMaintenance.FormatAsDate
            dtpPurchaseDate.FormatAsDate
            dtpFullyDeprcDate.FormatAsDate
            dtpDisposalSaleDate.FormatAsDate

            ' Required and optional colours mark fields for the user; the actual enforcement
            ' happens in IsValidForm.
            txtName.SetColor(ThemeColorType.Required)
            txtSerialNo.SetColor(ThemeColorType.Optional)
            txtBarcodeNo.SetColor(ThemeColorType.Optional)
            colDeprcExpense.SetColor(ThemeColorType.Optional)
            colIsTaken.SetColor(ThemeColorType.Optional)
            txtItemNo.SetColor(ThemeColorType.Required)


        Catch ex As Exception
            ex.Show
        End Try

    End Sub

#End Region

#Region "Data Binding"

    ''' <summary>
    ''' Handles both a new record and navigation to another record;
    ''' DetailsCtl1_SelectedRecordChanged updates _RecordId before calling this.
    ''' </summary>
    Private Sub BindDataRow()
        Try

            ' -1 marks a record not yet saved, so only the caption changes and the editors keep
            ' their current values.
            If _RecordId = -1 Then
                Text = Res.GetRes("[New]")
            Else

                ' The fetched row replaces obj, so later edits, validation and Save all work on
                ' this instance.
                Using client = New WCFServiceProvider
                    obj = client.Channel.FAItemRow(_RecordId)
                End Using

                ' If the service returns no row, the editors and caption are left as they were.
                If Not obj Is Nothing Then

                    txtName.Text = obj.ItemName
                    txtItemNo.Text = obj.ItemNo
                    txtDescription.Text = obj.ItemDescription
                    ddlItemType.EditValue = obj.ItemTypeId
                    txtBarcodeNo.Text = obj.BarcodeNo
                    txtSerialNo.Text = obj.SerialNo

                    ddlCategory.EditValue = obj.CategoryId
                    ddlLocation.EditValue = obj.LocationId
                    ddlStatus.EditValue = obj.StatusId

                    ddlDeprcMethod.EditValue = obj.DeprcMethodId
                    dtpDeprcStartDate.EditValue = obj.DeprcStartDate
                    txtLifespan.EditValue = obj.Lifespan
                    txtDeprcStartValue.EditValue = obj.DeprcStartValue
                    txtSalvageValue.EditValue = obj.SalvageValue
                    rdoDeprcTerm.EditValue = obj.DeprcTermId

                    dtpPurchaseDate.DateTime = obj.PurchaseDate
                    qbAcqVhr.EditValue = obj.AcquisitionVhrId
                    qbVendor.EditValue = obj.VendorId
                    txtVendorName.Text = obj.VendorName
                    txtVendorRefNo.Text = obj.VendorRefNo


                    dtpFullyDeprcDate.EditValue = obj.FullyDeprcDate
                    dtpDisposalSaleDate.EditValue = obj.DisposeSaleDate
                    qbSalesDisposalVhr.EditValue = obj.DisposeSaleVhrId

                    txtInsAgentName.Text = obj.InsAgentName
                    dtpInsPolicyExpiry.EditValue = obj.InsPolicyExpiryDate
                    txtInsPolicyNo.Text = obj.InsPolicyNo
                    qbInsVendor.EditValue = obj.InsVendorId

                    txtQuantity.EditValue = obj.Quantity
                    txtUnitCost.EditValue = obj.UnitCost
                    ddlUOM.EditValue = obj.UOMId
                    ddlAssetCondition.EditValue = obj.AssetConditionId
                    dtpLastMaintenance.EditValue = obj.LastMaintenanceDate
                    dtpNextMaintenance.EditValue = obj.NextMaintenanceDate


                    txtDisposeSalePrice.EditValue = obj.DisposeSalePrice

                    ' The documents control is bound only after a row loads, using the same list
                    ' name the details bar uses.
                    DocumentsCtrl1.RefName = "fnFAItem"
                    DocumentsCtrl1.RefId = _RecordId
                    DocumentsCtrl1.BindData()

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.ItemName
                End If
            End If

            ' This runs in both branches, so a new record's grids show whatever lists obj already
            ' holds (Reset empties them).
            grdCustody.DataSource = obj.Custodies
            grdItemDeprc.DataSource = obj.ItemDeprc

        Catch ex As Exception
            ex.Show
        End Try
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Returns False and leaves obj and _RecordId unchanged when validation fails. It returns True
    ''' only after the item and its documents are saved; errors are shown and also return False.
    ''' </summary>
    Private Function Save() As Boolean

        Try

            ' Validation reads obj's custody and depreciation lists, which the grids edit in
            ' place, so it runs before the editors are copied into obj.
            If Not IsValidForm() Then Return False

            ' _RecordId is -1 for a new item, and the service returns the id it assigns.
            obj.ItemId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.ItemName = txtName.Text
            obj.ItemDescription = txtDescription.Text
            obj.ItemTypeId = ddlItemType.EditValueInt
            obj.SerialNo = txtSerialNo.Text

            obj.BarcodeNo = txtBarcodeNo.Text
            obj.CategoryId = ddlCategory.EditValueInt
            obj.LocationId = ddlLocation.EditValueInt
            obj.StatusId = ddlStatus.EditValueInt
            obj.DeprcMethodId = ddlDeprcMethod.EditValueInt

            obj.DeprcStartDate = dtpDeprcStartDate.EditValue
            obj.Lifespan = txtLifespan.EditValue
            obj.DeprcStartValue = txtDeprcStartValue.EditValue
            obj.SalvageValue = txtSalvageValue.EditValue
            obj.DeprcTermId = rdoDeprcTerm.EditValueInt

            ' The grids are bound to obj's own lists, so this writes back the same rows the user
            ' edited.
            obj.ItemDeprc = grdItemDeprc.DataSource

            obj.Custodies = grdCustody.DataSource

            obj.PurchaseDate = dtpPurchaseDate.DateTime
            obj.AcquisitionVhrId = qbAcqVhr.EditValue
            obj.VendorId = qbVendor.EditValue
            obj.VendorName = txtVendorName.Text
            obj.VendorRefNo = txtVendorRefNo.Text

            obj.FullyDeprcDate = dtpFullyDeprcDate.EditValue
            obj.DisposeSaleDate = dtpDisposalSaleDate.EditValue
            obj.DisposeSaleVhrId = qbSalesDisposalVhr.EditValue

            obj.InsAgentName = txtInsAgentName.Text
            obj.InsPolicyExpiryDate = dtpInsPolicyExpiry.EditValue
            obj.InsPolicyNo = txtInsPolicyNo.Text
            obj.InsVendorId = qbInsVendor.EditValue

            obj.Quantity = txtQuantity.EditValue
            obj.UnitCost = txtUnitCost.EditValue
            obj.UOMId = ddlUOM.EditValue
            obj.AssetConditionId = ddlAssetCondition.EditValue
            obj.LastMaintenanceDate = dtpLastMaintenance.EditValue
            obj.NextMaintenanceDate = dtpNextMaintenance.EditValue

            obj.DisposeSalePrice = txtDisposeSalePrice.EditValue


            ' The save call returns only the id, so the row is read again to get the item number
            ' the server assigned.
            Using client = New WCFServiceProvider
                _RecordId = client.Channel.FAItemSave(obj, CurrentUser.UserId)
                obj.ItemNo = client.Channel.FAItemRow(_RecordId).ItemNo
            End Using

            'Document
            txtItemNo.Text = obj.ItemNo
            ' Documents are saved after _RecordId receives the new id, so a new item's documents
            ' attach to the saved record.
            DocumentsCtrl1.SaveDocs(_RecordId)

            Return True

        Catch ex As Exception
            ex.Show
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Collects field errors on the err provider and shows message boxes for errors that span the
    ''' whole record. It returns False if either kind was found. obj must already be loaded because
    ''' its lists are read.
    ''' </summary>
    Private Function IsValidForm() As Boolean

        Dim inValid As Boolean = False
        ' Clearing first keeps errors from an earlier attempt from blocking a corrected save.
        err.ClearErrors()

        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField"))
        If ddlCategory.EditValueInt = -1 Then err.SetError(ddlCategory, Res.GetRes("RequiredField"))
        If ddlLocation.EditValueInt = -1 Then err.SetError(ddlLocation, Res.GetRes("RequiredField"))


        ' An open custody has no To date. Rows flagged deleted are skipped because they stay in
        ' the list until the server drops them.
        If obj.Custodies.Where(Function(x) IsNothing(x.ToDate) And Not x.IsDeleted).Count > 1 Then
            XtraMessageBox.Show(Res.GetRes("ItemAssociatedWithMultipleCustodians"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            inValid = True
        End If

        ' A sold or disposed item may not keep an open custody; if one exists, the user must close
        ' or delete it first.
        If obj.Custodies.Where(Function(x) IsNothing(x.ToDate) And Not x.IsDeleted).Count > 0 Then
            If ddlStatus.EditValueInt = FAItemStatusEnum.Sold OrElse ddlStatus.EditValueInt = FAItemStatusEnum.Disposed Then
                XtraMessageBox.Show("Item is already associated with custodian.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inValid = True
            End If
        End If

        ' ddlStatus_SelectedIndexChanged enables the same date controls that these status checks
        ' require.
        Select Case CInt(ddlStatus.EditValue)
            Case FAItemStatusEnum.Fullydepreciated
                If IsNothing(dtpFullyDeprcDate.EditValue) Then
                    err.SetError(dtpFullyDeprcDate, Res.GetRes("RequiredField"))
                End If
            Case FAItemStatusEnum.Sold, FAItemStatusEnum.Disposed
                If IsNothing(dtpFullyDeprcDate.EditValue) Then
                    err.SetError(dtpFullyDeprcDate, Res.GetRes("RequiredField"))
                End If

                If IsNothing(dtpDisposalSaleDate.EditValue) Then
                    err.SetError(dtpDisposalSaleDate, Res.GetRes("RequiredField"))
                End If

                ' The order check runs only when both dates are set; a missing date has already
                ' been flagged above.
                If Not dtpDisposalSaleDate.EditValue Is Nothing AndAlso Not dtpFullyDeprcDate.EditValue Is Nothing Then
                    If dtpFullyDeprcDate.DateTime.Date > dtpDisposalSaleDate.DateTime.Date Then
                        err.SetError(dtpFullyDeprcDate, "Fully depreciation date should be less than or equal disposal/sold date")
                    End If
                End If

        End Select

        ' The plan must spread exactly start value minus salvage. For example, 1000 and 100 need
        ' rows summing to 900. An empty plan skips the check.
        If obj.ItemDeprc.Count > 0 Then
            If obj.ItemDeprc.Sum(Function(x) x.DeprcExpense) <> (txtDeprcStartValue.Value - txtSalvageValue.Value) Then
                XtraMessageBox.Show(Res.GetRes("IncorrectDeprcExpensePlan"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inValid = True
            End If
        End If

        ' Both kinds of failure count, so every problem is reported in a single pass.
        Return Not (err.HasErrors Or inValid)

    End Function

#End Region

#End Region

#Region "Event Handlers"

#Region "Details Control Events"

    ''' <summary>
    ''' InitializeControls comes first so BindDataRow can set values into filled lookups.
    ''' </summary>
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    ''' <summary>
    ''' e is ByRef so the details bar sees the result. Reset runs only after a successful
    ''' save-and-new.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    ''' <summary>
    ''' Sets _RecordId to -1 so the next Save creates a new item. Lookup and date editors are not
    ''' touched here and keep the previous item's values.
    ''' </summary>
    Private Sub Reset()

        _RecordId = -1

        qbSalesDisposalVhr.EditValue = -1

        txtBarcodeNo.Text = ""
        txtDeprcStartValue.EditValue = 0
        txtName.Text = ""
        txtDescription.Text = ""
        txtVendorName.Text = ""
        qbAcqVhr.EditValue = -1
        txtInsAgentName.Text = ""
        txtInsPolicyNo.Text = ""
        txtLifespan.EditValue = 0
        txtQuantity.EditValue = 1
        txtSalvageValue.EditValue = 0
        txtSerialNo.EditValue = ""
        txtTotal.EditValue = 0
        txtUnitCost.EditValue = 0
        txtVendorRefNo.EditValue = ""
        obj.ItemNo = Nothing
        txtItemNo.Text = ""
        ' The lists are emptied in place and then rebound, so obj and both grids keep sharing the
        ' same list objects.
        obj.Custodies.Clear()
        grdCustody.DataSource = obj.Custodies
        grdCustody.RefreshDataSource()
        obj.ItemDeprc.Clear()
        grdItemDeprc.DataSource = obj.ItemDeprc
        grdItemDeprc.RefreshDataSource()
        Text = Res.GetRes("[New]")
    End Sub

#End Region

#Region "Others"

    ''' <summary>
    ''' The current list is emptied before it is replaced. If the calculation fails and returns
    ''' Nothing, an empty list is bound instead, so the grid and later validation never see Nothing.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click

        obj.ItemDeprc.Clear()
        obj.ItemDeprc = If(DeprecCalculation(ddlDeprcMethod.EditValue, txtDeprcStartValue.EditValue, txtSalvageValue.EditValue, txtLifespan.EditValue, dtpDeprcStartDate.EditValue, rdoDeprcTerm.EditValue), New List(Of FAItemDeprc)())

        grdItemDeprc.DataSource = obj.ItemDeprc
        grdItemDeprc.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Builds one row for every DeprcTerm months of Lifespan, starting at DeprcStartDate; the
    ''' number of rows is Lifespan divided by DeprcTerm, rounded up. Any error, including DeprcTerm
    ''' of zero or less or a Lifespan of zero in the linear branch, is shown as a warning and
    ''' returns Nothing.
    ''' </summary>
    Private Function DeprecCalculation(ByVal DeprcMethodId As Integer, ByVal DeprcStartValue As Decimal, ByVal SalvageValue As Decimal, ByVal Lifespan As Integer, ByVal DeprcStartDate As Date, ByVal DeprcTerm As Integer) As List(Of FAItemDeprc)


        Try

            Dim list As New List(Of FAItemDeprc)()

            If DeprcTerm <= 0 Then Throw New ArgumentOutOfRangeException("DeprcTerm")

            Dim deprcExpense As Decimal = 0, cumulDeprc As Decimal = 0

            Select Case DeprcMethodId
                Case FAItemDeprcMethod.Linear, FAItemDeprcMethod.AdditionalDepreciation
                    ' The per-period expense is the depreciable amount divided by months times
                    ' months per period. For example, 1000 start, 100 salvage, 12 months and a
                    ' term of 3 give 900/12*3 = 225.
                    deprcExpense = ((DeprcStartValue - SalvageValue) / Lifespan) * DeprcTerm
                    ' Rounds to the nearest 0.05. For example, 1000 over 12 monthly rows gives
                    ' 83.333…; doubled it is 166.666…, rounded to 166.7 and halved to 83.35.
                    deprcExpense = (Math.Round(deprcExpense * 2, 1)) / 2
                    ' With Lifespan 12 and term 3, i takes the values 0, 3, 6 and 9, so four rows
                    ' are made.
                    For i As Integer = 0 To Lifespan - 1 Step DeprcTerm
                        cumulDeprc += deprcExpense
                        list.Add(New FAItemDeprc() With {
                               .DeprcYear = DeprcStartDate.Year _
                               , .DeprcMonth = DeprcStartDate.Month _
                               , .DeprcStartValue = DeprcStartValue _
                               , .DeprcExpense = deprcExpense _
                               , .CumulDeprc = cumulDeprc _
                               , .NetBookValue = DeprcStartValue - cumulDeprc _
                               , .IsTaken = False
                               })
                        DeprcStartDate = DateAdd(DateInterval.Month, DeprcTerm, DeprcStartDate)
                    Next

                ' Each period's expense is the remaining-periods count divided by the sum of 1
                ' through the period count, times start value minus salvage. For example, 900 over
                ' four periods gives 360, 270, 180 and 90.
                Case FAItemDeprcMethod.SumOfTheYearDigit
                    Dim AssetValue As Decimal = DeprcStartValue - SalvageValue

                    ' In the example, 12 months with a term of 3 gives 4 periods, and the loop
                    ' below adds 1+2+3+4 = 10.
                    Dim ActualLifespan As Integer = Lifespan / DeprcTerm
                    Dim DigitSum As Integer = 0
                    For i As Integer = 1 To ActualLifespan
                        DigitSum += i
                    Next

                    For i As Integer = 0 To Lifespan - 1 Step DeprcTerm
                        ' ActualLifespan counts down once per row, so the rate goes 4/10, 3/10,
                        ' 2/10, 1/10 in the example.
                        Dim DeprcRate As Decimal = ActualLifespan / DigitSum
                        deprcExpense = AssetValue * DeprcRate

                        ' Each yearly expense is rounded to a whole amount; the last-row
                        ' adjustment below absorbs the difference.
                        deprcExpense = Convert.ToInt32(deprcExpense)
                        cumulDeprc += deprcExpense
                        list.Add(New FAItemDeprc() With {
                               .DeprcYear = DeprcStartDate.Year _
                               , .DeprcMonth = DeprcStartDate.Month _
                               , .DeprcStartValue = DeprcStartValue _
                               , .DeprcExpense = deprcExpense _
                               , .CumulDeprc = cumulDeprc _
                               , .NetBookValue = DeprcStartValue - cumulDeprc _
                               , .IsTaken = False
                               })
                        DeprcStartDate = DateAdd(DateInterval.Month, DeprcTerm, DeprcStartDate)
                        ' The next row's rate uses one fewer remaining period.
                        ActualLifespan -= 1
                    Next


            End Select

            ' The last row takes whatever is left above salvage, so the rows sum exactly to the
            ' amount IsValidForm checks. With 83.35 over 12 monthly rows on 1000, the first 11
            ' rows total 916.85 and the last becomes 83.15. A single row is left unadjusted.
            If list.Count > 1 Then
                With list(list.Count - 1) 'Last Item
                    Dim secondLastItem = list(list.Count - 2) 'Second Last Item
                    .DeprcExpense = secondLastItem.NetBookValue - SalvageValue
                    .CumulDeprc = secondLastItem.CumulDeprc + .DeprcExpense
                    .NetBookValue = DeprcStartValue - .CumulDeprc

                End With
            End If


            Return list

        Catch ex As Exception

            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' After the user edits an expense cell, cumulative and net book values are rebuilt from the
    ''' top. NetBookValue here holds the running sum; expenses of 225 and 225 on a start of 1000
    ''' give 225/775, then 450/550.
    ''' </summary>
    Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged


        Dim NetBookValue As Decimal

        ' The rows are changed in place in obj's list, so the grid only needs a refresh.
        For Each i As FAItemDeprc In obj.ItemDeprc
            NetBookValue += i.DeprcExpense
            i.CumulDeprc = NetBookValue
            i.NetBookValue = txtDeprcStartValue.Value - NetBookValue
        Next
        grdItemDeprc.RefreshDataSource()

    End Sub

    ''' <summary>
    ''' Finds the posting-profile entry for this item. The profile's level decides whether the item,
    ''' its category, its location or its type is the key. Returns Nothing when no entry matches
    ''' that key.
    ''' </summary>
    Private Function GetPostProfileItem() As FAPostProfileItem
        ' The company's profile is fetched once and reused for later vouchers.
        If IsNothing(objPostProfile) Then

            Using client = New WCFServiceProvider
                objPostProfile = client.Channel.FAPostProfileRowByCompany(CurrentUser.CurrentCompany.CompanyId)
            End Using

        End If

        Dim ItemId As Integer = -1

        ' A level not listed leaves the key at -1, which matches only an entry keyed -1.
        Select Case objPostProfile.PostProfileLevelId
            Case PostProfileLevel.[Item]
                ItemId = obj.ItemId

            Case PostProfileLevel.[Group]
                ItemId = ddlCategory.EditValueInt
            Case PostProfileLevel.Location
                ItemId = ddlLocation.EditValueInt
            Case PostProfileLevel.[Type]
                ItemId = ddlItemType.EditValueInt
        End Select


        Dim row = objPostProfile.PostProfileItems.FirstOrDefault(Function(x) x.ItemId = ItemId)


        Return row
    End Function

    ''' <summary>
    ''' Enables the fully depreciated date for the three statuses that IsValidForm requires it for,
    ''' and the sale/disposal group only for sold or disposed.
    ''' </summary>
    Private Sub ddlStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlStatus.SelectedIndexChanged
        Dim status = ddlStatus.EditValueInt
        dtpFullyDeprcDate.Enabled = status = FAItemStatusEnum.Fullydepreciated OrElse status = FAItemStatusEnum.Sold OrElse status = FAItemStatusEnum.Disposed
        grpSaleDisposal.Enabled = status = FAItemStatusEnum.Sold OrElse status = FAItemStatusEnum.Disposed
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        Try
            ' An unsaved item has no id to print a barcode for.
            If _RecordId = -1 Then Return
            Dim list As New List(Of ReportParameter)
            list.Add(New ReportParameter() With {.ParameterName = "ItemIds", .ParameterValue = CStr(_RecordId)})
            FReport.Show(Me.Text, "fnFAItemBarcodeRpt", list, FReport.ReportDestination.PrintPreview)
        Catch ex As Exception
            ex.Show
        End Try
    End Sub

    Private Sub btnGenerateAcqVhr_Click(sender As Object, e As EventArgs) Handles btnGenerateAcqVhr.Click
        ' Debits the assets account with the cost and credits the vendor picked (a vendor line); with none picked the
        ' credit line names the vendor and waits for its account.
        Dim cost As Decimal = txtQuantity.Value * txtUnitCost.Value
        ' For example, a quantity of 2 at 50 each gives a 100 debit and a 100 credit. The current
        ' voucher id is passed so an already linked voucher is kept.
        qbAcqVhr.EditValue = GenerateVhr(dtpPurchaseDate.DateTime, "FA Acquisition: " & txtName.Text, {
            New VoucherItem With {.AccountId = -2, .Debit = cost},
            New VoucherItem With {.AccountId = -1, .AccountTypeId = If(qbVendor.EditValue > 0, 5, 0), .RefId = qbVendor.EditValue, .AccountName = qbVendor.QBText,
                                  .Description = If(qbVendor.QBText <> "", qbVendor.QBText, txtVendorName.Text), .Credit = cost}}, qbAcqVhr.EditValue)
    End Sub

    Private Sub btnGenerateDisposalVhr_Click(sender As Object, e As EventArgs) Handles btnGenerateDisposalVhr.Click
        ' Removes the cost and the depreciation taken; the book value less the price is the loss (a gain when negative).
        Dim taken As Decimal = obj.ItemDeprc.Where(Function(x) x.IsTaken).Sum(Function(x) x.DeprcExpense)
        Dim price As Decimal = txtDisposeSalePrice.Value
        Dim loss As Decimal = txtDeprcStartValue.Value - taken - price
        ' For example, with a start value of 1000, 600 taken and a price of 300, the loss is 100,
        ' so debits are 600+300+100 and the credit is 1000. At a price of 500, the loss is -100
        ' and becomes a 100 credit, so both sides are 1100. Only plan rows marked taken count.
        qbSalesDisposalVhr.EditValue = GenerateVhr(dtpDisposalSaleDate.DateTime, "FA Sale/Disposal: " & txtName.Text, {
            New VoucherItem With {.AccountId = -4, .Debit = taken},
            New VoucherItem With {.AccountId = -1, .Description = "Sale price", .Debit = price},
            New VoucherItem With {.AccountId = -3, .Debit = Math.Max(loss, 0), .Credit = Math.Max(-loss, 0)},
            New VoucherItem With {.AccountId = -2, .Credit = txtDeprcStartValue.Value}}, qbSalesDisposalVhr.EditValue)
    End Sub

    ''' <summary>
    ''' Saves a voucher of the lines that carry an amount and returns its id (VhrId when none is saved). AccountId -2,
    ''' -3 and -4 stand for the posting profile's assets, debit and credit accounts; -1 is left for the user to choose,
    ''' unless the line is a party's (AccountTypeId), which posts to the party's account.
    ''' </summary>
    Private Function GenerateVhr(VhrDate As Date, Note As String, Lines As VoucherItem(), VhrId As Integer) As Integer
        Try
            ' Returning the given id leaves the caller's picker unchanged.
            If VhrId > 0 Then
                XtraMessageBox.Show("A voucher is already linked.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return VhrId
            End If
            ' Without a matching profile entry, the placeholder accounts cannot be resolved, so
            ' nothing is saved.
            Dim profile = GetPostProfileItem()
            If profile Is Nothing Then
                XtraMessageBox.Show("No posting profile covers this item.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return VhrId
            End If
            Dim vhr As New Voucher With {.CompanyId = CurrentUser.CurrentCompany.CompanyId, .VhrDate = VhrDate, .Note = Note, .VhrTypeId = 1,
                                         .SourceName = "fnFAItem", .SourceId = _RecordId, .VhrItems = New System.ComponentModel.BindingList(Of VoucherItem)}
            Using client = New WCFServiceProvider
                ' Lines with no amount are dropped. For example, a disposal with no depreciation
                ' taken has no -4 line.
                For Each l In Lines.Where(Function(x) x.Debit <> 0 OrElse x.Credit <> 0)
                    ' Choose is 1-based, so the negated placeholder selects the entry. For
                    ' example, -3 becomes index 3, the profile's debit account.
                    l.AccountId = Choose(-l.AccountId, -1, profile.AssetsAccountId, profile.DbAccountId, profile.CrAccountId)
                    ' A party line looks up the party's own account, which replaces the chosen
                    ' placeholder.
                    Dim a = If(l.AccountTypeId > 0, client.Channel.AccountInfo(l.AccountTypeId, l.RefId), Nothing)
                    If a IsNot Nothing Then l.AccountId = a.AccountId
                    ' Local-currency amounts are copied unchanged from the line's amounts.
                    l.LCDebit = l.Debit : l.LCCredit = l.Credit
                    If l.Description = "" Then l.Description = Note
                    vhr.VhrItems.Add(l)
                Next
                ' The saved voucher's id becomes the picker's value, and Save writes it to obj.
                Return client.Channel.VhrSave(vhr)
            End Using
        Catch ex As Exception
            ex.Show
            ' On failure the previous id comes back, so the picker keeps its value.
            Return VhrId
        End Try
    End Function

    ''' <summary>
    ''' The tracked row lets the key handler act on the custody the user is on.
    ''' </summary>
    Private Sub grdvCustody_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvCustody.FocusedRowChanged
        CustodyFocusedRow = CType(grdvCustody.GetFocusedRow, FAItemCustody)
    End Sub

    ''' <summary>
    ''' A new custody starts as a custodian reference from today with no To date, so it is open and
    ''' IsValidForm counts it.
    ''' </summary>
    Private Sub grdvCustody_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvCustody.InitNewRow
        CustodyFocusedRow = CType(grdvCustody.GetRow(e.RowHandle), FAItemCustody)
        CustodyFocusedRow.RefTypeId = TransactionReferenceType.FACustodian
        CustodyFocusedRow.FromDate = Today
    End Sub

    Private Sub grdvCustody_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvCustody.CustomRowFilter
        ' Rows marked deleted stay in the list (the server drops them on save) but are hidden.
        Dim row As FAItemCustody = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If row IsNot Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdvCustody_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdvCustody.CustomDrawCell
        ' The open custody (no To date) shows who holds the item now.
        Dim row As FAItemCustody = CType(grdvCustody.GetRow(e.RowHandle), FAItemCustody)
        If row IsNot Nothing AndAlso e.Column Is colRefName AndAlso IsNothing(row.ToDate) Then
            e.Appearance.BackColor = ThemeColorsMdl.ThemeBackColor(ThemeColorType.Green1)
            e.Appearance.ForeColor = ThemeColorsMdl.ThemeForeColor(ThemeColorType.Green1)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing until a custody row has been focused or added.
    ''' </summary>
    Private Sub grdvCustody_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvCustody.KeyDown
        Try
            If CustodyFocusedRow Is Nothing Then Return
            If e.KeyCode = Keys.Delete Then
                ' Delete marks the custody deleted.
                CustodyFocusedRow.IsDeleted = True
                ' Refreshing reapplies the row filter, which hides the flagged row; IsValidForm
                ' already ignores it.
                grdvCustody.RefreshData()
            ElseIf (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.F2) AndAlso grdvCustody.FocusedColumn Is colRefName Then
                ' Picks the custodian, or the employee, that the row's reference type names.
                Dim res = QBrowse.ShowListView(If(CustodyFocusedRow.RefTypeId = TransactionReferenceType.FACustodian, ListType.FACustodian, ListType.Employee))
                ' A cancelled browse returns Nothing and leaves the row unchanged.
                If res IsNot Nothing Then
                    CustodyFocusedRow.RefId = res.QValue
                    CustodyFocusedRow.RefName = res.QText
                    grdvCustody.RefreshData()
                End If
            End If
        Catch ex As Exception
            ex.Show
        End Try
    End Sub

#End Region

#End Region

End Class
