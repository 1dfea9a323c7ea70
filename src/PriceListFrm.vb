' Edit form for one price list: it loads the header and its item rows from the WCF service, shows
' them in controls and a grid, and sends edits back on save. Load runs InitializeControls before
' BindDataRow, so the details bar and currency lookup are ready before values are assigned. The
' details bar drives record switching and saving through events. _RecordId of -1 marks an unsaved
' record until Save stores the id the service returns. Grid rows are soft-deleted through
' IsDeleted and hidden by a custom row filter, so they stay in the list that is saved.
Imports LORSAZO.Model.Accounting
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory

Public Class PriceListFrm

    Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General", "")
        SetRes(colCost, "Cost", "")
        SetRes(colPrice, "Price", "")
        SetRes(colProduct, "Product", "")
        SetRes(colUPC, "UPC", "")
        SetRes(lblCurrency, "Currency", ":")
        SetRes(lblFromDate, "From", ":")
        SetRes(lblToDate, "To", ":")
        SetRes(lblName, "Name", ":")
        SetRes(chkIsActive, "Active", "")
    End Sub

    ''' <summary>
    ''' -1 means no stored record: BindDataRow then skips the fetch and titles the form "[New]", and
    ''' Save sends -1 as PriceListId.
    ''' </summary>
    Public _RecordId As Integer = -1

    ''' <summary>
    ''' Kept across binds, so a new record's grid shows whatever items obj currently holds.
    ''' </summary>
    Private obj As New PriceList

    ''' <summary>
    ''' Set by the caller before Load; it is passed to the details bar for record navigation.
    ''' </summary>
    Public lControl As ListCtl
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ddlCurrency.FillLookup(LookupTypeEnum.Currency, False, "", True, True, -1, -1, "")
            SetReqField(ddlCurrency)
            ' Defaults to a one-month range starting today; BindDataRow overwrites both dates for
            ' an existing record.
            dtpFromDate.EditValue = Today()
            dtpToDate.EditValue = Today.AddMonths(1)
            ' These three columns are coloured as read-only cells; UPC and product are filled from
            ' the product lookup instead.
            ThemeColorsMdl.SetColor(colUPC, ThemeColorType.ReadOnlyCell)
            ThemeColorsMdl.SetColor(colProduct, ThemeColorType.ReadOnlyCell)
            ThemeColorsMdl.SetColor(colCost, ThemeColorType.ReadOnlyCell)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using wcf As New WCFReference.WCFServiceProvider
                    obj = wcf.channel.PriceListRow(_RecordId)
                End Using
                If obj IsNot Nothing Then

                    txtPriceListName.Text = obj.PriceListName
                    ddlCurrency.EditValue = obj.CurrencyId
                    dtpFromDate.EditValue = obj.FromDate
                    dtpToDate.EditValue = obj.ToDate
                    chkIsActive.Checked = obj.IsActive
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Text = obj.PriceListName
                End If
            Else
                Text = Res.GetRes("[New]", "")
            End If
            ' Runs in both branches, so the grid is always rebound to obj's item list after a
            ' record change.
            grdPriceListItem.DataSource = obj.PriceListItems
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then
                Return False
            End If
            ' For a new record this is -1; the id returned at the end of Save replaces _RecordId,
            ' so later binds and saves use the stored id.
            obj.PriceListId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.PriceListName = txtPriceListName.Text
            obj.CurrencyId = ddlCurrency.EditValue
            obj.FromDate = dtpFromDate.EditValue
            obj.ToDate = dtpToDate.EditValue
            obj.IsActive = chkIsActive.Checked
            ' The list still contains rows flagged IsDeleted, because deletion only hides them.
            obj.PriceListItems = grdPriceListItem.DataSource
            Using wcf As New WCFReference.WCFServiceProvider
                _RecordId = wcf.channel.PriceListSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the currency is required; name and dates are not checked.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If ddlCurrency.Text = "" Then err.SetError(ddlCurrency, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only when the save succeeded and save-and-new was requested.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    ''' <summary>
    ''' Only the id, items and title are reset; the header controls keep their last values and
    ''' become the next record's values on save.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        obj.PriceListItems.Clear()
        grdPriceListItem.DataSource = obj.PriceListItems
        grdPriceListItem.RefreshDataSource()
        Text = Res.GetRes("[New]", "")
    End Sub

#Region "Details"
#Region "Context"
    Private Sub BindObjItems()
        grdView.RefreshData()
    End Sub
    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Maps the view's list-source index back to the bound PriceListItem so its IsDeleted flag
        ' can be read.
        Dim _detail As PriceListItem = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), PriceListItem)
        If _detail IsNot Nothing AndAlso _detail.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Cached focused item, refreshed on focus change and new-row creation; Nothing when no row has
    ''' focus.
    ''' </summary>
    Private FocusedRow As PriceListItem
    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub
    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub
    Private Sub RefreshFocusedRow()
        Try

            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If e.KeyCode = Keys.F1 Then
                Select Case grdView.FocusedColumn.Name
                    Case colProduct.Name, colUPC.Name
                        Dim Res As QBrowseResult
                        Res = QBrowse.ShowListView(ListType.Product, -1, -1, -1, -1, True)
                        If Res IsNot Nothing Then
                            ' With no focused row, a blank item is appended to the bound list so
                            ' the chosen product has a row to go into.
                            If IsNothing(FocusedRow) Then
                                Dim _detail As New LORSAZO.Model.Inventory.PriceListItem
                                CType(grdPriceListItem.DataSource, System.ComponentModel.BindingList(Of PriceListItem)).Add(_detail)
                                RefreshFocusedRow()
                            End If
                            RefreshFocusedRow()
                            FocusedRow.ProductId = Res.QValue
                            FocusedRow.ProductName = Res.QText
                            FocusedRow.HasChanged = True
                            ' The lookup uses row.ProductId, so the id must be set first; the
                            ' service's UPC, id and name then overwrite the row.
                            GetProductInfo(FocusedRow, FocusedRow.ProductId, "", "", "")
                            ' Marks the document as changed so the details bar treats it as having
                            ' unsaved edits.
                            DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
                            grdView.RefreshData()
                        End If
                End Select
            ElseIf e.KeyCode = Keys.Delete Then
                If FocusedRow IsNot Nothing Then
                    ' Soft delete: the item stays in the list and is hidden by CustomRowFilter
                    ' once the view refreshes.
                    FocusedRow.IsDeleted = True
                    BindObjItems()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the service returns a product; on Nothing or an error the row keeps
    ''' the values already written.
    ''' </summary>
    Private Function GetProductInfo(ByVal row As PriceListItem, ByVal ProductId As Integer, Optional ByVal BarcodeNo As String = "", Optional UPC As String = "", Optional SerialNo As String = "") As Boolean
        Try
            Dim fproduct As Product
            Using wcf As New WCFReference.WCFServiceProvider
                fproduct = wcf.channel.ProductInfo(CurrentUser.CurrentCompany.CompanyId, row.ProductId, -1, -1, BarcodeNo, UPC, SerialNo, CurrentLanguage.LanguageId)
                If fproduct IsNot Nothing Then
                    row.UPC = fproduct.UPC
                    row.ProductId = fproduct.ProductId
                    row.ProductName = fproduct.ProductName
                    Return True
                End If
            End Using
            Return False

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' Any cell edit sets the same HasChanged flag that picking a product sets.
        If FocusedRow IsNot Nothing Then FocusedRow.HasChanged = True
    End Sub
#End Region
#End Region

End Class
