' A product picker dialog that loads products from the WCF service, filtered by TargetId,
' WarehouseId and VendorId, and shows them in a DevExpress grid. The caller reads the chosen
' products from lstQBrowseResult. Load restores the panel toggles from Reg, colours the columns,
' hides buttons the user lacks permission for, and then calls BindData. A double-click or Enter
' runs ProductsSelection, which repeats each chosen product by its Quantity and orders the result
' by the selection counter that the SelectionChanged handler stamps on rows. New, Edit, Delete and
' Refresh all rebind through BindData(True), and the barcode box looks up rows by ProductNo, SKU
' or UPC.
Imports DevExpress.Data
Imports LORSAZO.Model.Inventory
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports LORSAZO.ListHelper

Public Class ProductsListFrm
    ''' <summary>
    ''' TargetId, WarehouseId and VendorId are passed unchanged to ProductListQBrowse, so a caller
    ''' must set them before the form loads.
    ''' </summary>
    Public TargetId As ProductListTargetEnum = -1
    Public WarehouseId As Integer = -1
    Public VendorId As Integer = -1
    ''' <summary>
    ''' Output of the dialog; it can hold the same product instance several times when its Quantity
    ''' is above one.
    ''' </summary>
    Public lstQBrowseResult As New List(Of LORSAZO.Model.Inventory.Product)
    Dim lstProducts As List(Of LORSAZO.Model.Inventory.Product)


#Region "Const and Vars"

    Private _ValueMember As String = "ProductId"
    Private _DisplayMember As String = "ProductName"
    ''' <summary>
    ''' Guards BindData so that a second call reloads from the service only when ForceBind is True.
    ''' </summary>
    Dim IsBound As Boolean = False
#End Region
    ''' <summary>
    ''' A running counter that only grows in the shown code, so a row selected later always gets a
    ''' higher number.
    ''' </summary>
    Private selectionSortNo As Integer = 0
#Region "Form"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        ' Wired here rather than with Handles because grdList_KeyDown has no Handles clause.
        AddHandler grdList.KeyDown, AddressOf grdList_KeyDown
    End Sub
    Private Sub LocalizeMe()
        btnNew.SetRes("New")
        btnEdit.SetRes("Edit")
        btnDelete.SetRes("Delete")
        btnRefresh.SetRes("Refresh")
        chkFind.SetRes("Find")
        chkGroupBox.SetRes("GroupBox")
        chkAutoFilterRow.SetRes("Filter")
        btnExportToExcel.SetRes("ExportToExcel")
        chkIdColumn.SetRes("IdColumn")
        btnExpandAll.SetRes("ExpandAll")
        btnCollapseAll.SetRes("CollapseAll")
        grdView.OptionsFind.FindNullPrompt = Res.GetRes("FindNullPrompt")
        grdView.GroupPanelText = Res.GetRes("GroupPanelText")
        colAvailable.SetRes("Available")
        colUPC.SetRes("UPC")
        colLongDescription.SetRes("LongDescription")
        colPhoto.SetRes("Photo")
        colProductId.SetRes("Id")
        colProductName.SetRes("ProductName")
        colProductNo.SetRes("ProductNo")
        colQty.SetRes("Qty")
        colShortDescription.SetRes("ShortDescription")
        colSKU.SetRes("SKU")
        colUnitPrice.SetRes("UnitPrice")

    End Sub
    Private Sub ProductsListFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The find panel defaults to shown ("1") while the group and filter panels default to
        ' hidden ("0"); any stored value other than "1" unchecks the box.
        chkFind.Checked = IIf(Reg.Get("ShowFindPanel", "1") = "1", True, False)
        chkGroupBox.Checked = IIf(Reg.Get("ShowGroupPanel", "0") = "1", True, False)
        chkAutoFilterRow.Checked = IIf(Reg.Get("ShowFilterPanel", "0") = "1", True, False)

        SetColor(colProductName, Model.Common.ThemeColorType.Default)
        SetColor(colBarcodeNo, Model.Common.ThemeColorType.LightBlue)
        SetColor(colProductNo, Model.Common.ThemeColorType.LightYellow)
        SetColor(colUPC, Model.Common.ThemeColorType.LightYellow)
        SetColor(colSKU, Model.Common.ThemeColorType.LightYellow)
        SetColor(colAvailable, Model.Common.ThemeColorType.Default)
        SetColor(colUnitPrice, Model.Common.ThemeColorType.LightYellow)
        SetColor(colProductId, Model.Common.ThemeColorType.LightYellow)

        ' Runs before BindData; NewRecord and EditRecord later test the Visibility set here, so a
        ' hidden button also blocks its action.
        SetPermissions()
        BindData()
    End Sub
    Private Sub SetPermissions()

        Dim CmdName As String = "inProduct"
        If Not UserPermissions.HasPermission(PublicMdl.CurrentUser, CmdName & "_New") Then btnNew.Visibility = BarItemVisibility.Never
        If Not UserPermissions.HasPermission(PublicMdl.CurrentUser, CmdName & "_Delete") Then btnDelete.Visibility = BarItemVisibility.Never
        ' Editing is gated by the "_View" permission, not a separate "_Edit" one.
        If Not UserPermissions.HasPermission(PublicMdl.CurrentUser, CmdName & "_View") Then btnEdit.Visibility = BarItemVisibility.Never
        If Not UserPermissions.HasPermission(PublicMdl.CurrentUser, CmdName & "_Export") Then btnExportToExcel.Visibility = BarItemVisibility.Never

    End Sub
    Private Sub ProductsSelection()
        Try
            ' With no selected rows, the focused row is used instead, so Enter or a double-click
            ' still picks something.
            If grdView.SelectedRowsCount > 0 Then
                Dim selectedRows() As Integer = grdView.GetSelectedRows
                For Each rowHandle As Integer In selectedRows
                    If Not grdView.IsGroupRow(rowHandle) Then
                        AddProductToList(rowHandle)
                    End If
                Next
            Else
                If Not grdView.IsGroupRow(grdView.FocusedRowHandle) Then
                    Dim rowHandle As Integer = grdView.FocusedRowHandle
                    AddProductToList(rowHandle)
                End If

            End If
            ' Orders the results by the order in which rows were clicked; OrderBy is stable, so
            ' the Quantity copies of one product stay together.
            lstQBrowseResult = lstQBrowseResult.OrderBy(Function(x) x.SelectionSortNo).ToList
            ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    Private Sub AddProductToList(ByVal row As Integer)

        If Not grdView.IsGroupRow(row) Then
            Dim pro As Product = grdView.GetRow(row)

            ' One entry is added per unit: Quantity 3 adds three entries, while 0 or a negative
            ' quantity adds none.
            For i As Integer = 0 To pro.Quantity - 1
                ' Looks the product up in lstProducts by both ProductId and VariationId, so each
                ' variation is a distinct result.
                lstQBrowseResult.Add(lstProducts.Find(Function(x) x.ProductId = pro.ProductId AndAlso x.VariationId = pro.VariationId))
            Next

        End If

    End Sub

    Sub BindData(Optional ByVal ForceBind As Boolean = False)

        Try

            If Not IsBound OrElse ForceBind Then

                ' Captured before the new DataSource replaces the rows, so SetFocus can restore
                ' the same row handle afterwards.
                Dim rowHandle As Integer = grdView.FocusedRowHandle
                Using p As New WCFServiceProvider
                    lstProducts = p.channel.ProductListQBrowse(TargetId, WarehouseId, -1, VendorId)
                End Using

                For Each item As Model.Inventory.Product In lstProducts
                    ' Products with no photo get the first image of imgProductPhoto, so the Photo
                    ' column always has something to draw.
                    If IsNothing(item.Photo) OrElse item.Photo.Length = 0 Then item.Photo = DrawingHelper.Image2Byte(Me.imgProductPhoto.Images(0))
                Next

                ' The grid binds directly to lstProducts, so a row returned by GetRow is the same
                ' object that AddProductToList finds.
                grdList.DataSource = lstProducts

                SetFocus(rowHandle)
                ' Set only after a successful load; an exception leaves IsBound False so the next
                ' BindData call tries the service again.
                IsBound = True
                grdView.ExpandAllGroups()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub NewRecord()
        Try
            If btnNew.Visibility = BarItemVisibility.Always Then
                If OpenDetailsFormOutOfList(ListType.Product, -1) = DialogResult.OK Then BindData(True)
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    Private Sub EditRecord()
        Try

            ' Skips group rows, which have no product behind them.
            If grdView.GetFocusedRow IsNot Nothing AndAlso Not grdView.IsGroupRow(grdView.FocusedRowHandle) Then
                If btnEdit.Visibility = BarItemVisibility.Always Then
                    ' The Id comes from the ProductId cell, and OK from the details form triggers
                    ' a forced reload.
                    Dim id As Integer = grdView.GetFocusedRowCellValue(_ValueMember)
                    If OpenDetailsFormOutOfList(ListType.Product, id) = DialogResult.OK Then BindData(True)
                End If
            End If

        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Sub SetFocus(ByVal RowHandle As Integer)
        grdView.FocusedRowHandle = RowHandle
        ' Leaves exactly one selected row, the one given.
        grdView.ClearSelection()
        grdView.SelectRow(RowHandle)
    End Sub

    Private Sub DeleteOrRestoreRecord(ByVal IsDeleted As Boolean)
        Try

            ' Acts only when exactly one data row is selected, so a multi-row selection deletes
            ' nothing.
            If grdView.SelectedRowsCount = 1 AndAlso Not grdView.IsGroupRow(grdView.FocusedRowHandle) Then
                Dim title As String = grdView.GetFocusedRowCellValue(_DisplayMember)
                Dim Id As Integer = grdView.GetFocusedRowCellValue(_ValueMember)
                ' IsDeleted True requests a delete; the list reloads only when the helper reports
                ' success.
                If ListHelper.DeleteOrRestoreRecord(ListType.Product, _ValueMember, Id.ToString, title, IsDeleted, -1) Then BindData(True)
            End If

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick
        NewRecord()
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.ItemClick
        EditRecord()
    End Sub
    Private Sub grdView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdView.DoubleClick
        ' Ignores double-clicks when no row is focused.
        If grdView.GetFocusedRow IsNot Nothing Then ProductsSelection()

    End Sub

    Private Sub grdList_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso grdView.GetFocusedRow IsNot Nothing Then ProductsSelection()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.ItemClick
        BindData(True)
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        DeleteOrRestoreRecord(True)
    End Sub
#End Region

#Region "Design"

    Private Sub chkFind_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkFind.CheckedChanged
        grdView.OptionsFind.AlwaysVisible = chkFind.Checked
        ' Stores "1" or "0", the same strings the Load handler compares against.
        Reg.Set("ShowFindPanel", IIf(chkFind.Checked, "1", "0").ToString)
    End Sub

    Private Sub chkGroupbox_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkGroupBox.CheckedChanged
        grdView.OptionsView.ShowGroupPanel = chkGroupBox.Checked
        Reg.Set("ShowGroupPanel", IIf(chkGroupBox.Checked, "1", "0").ToString)
    End Sub

    Private Sub btnAutoFilterRow_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkAutoFilterRow.CheckedChanged
        grdView.OptionsView.ShowAutoFilterRow = chkAutoFilterRow.Checked
        Reg.Set("ShowFilterPanel", IIf(chkAutoFilterRow.Checked, "1", "0").ToString)
    End Sub

    Private Sub btnExpandAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandAll.ItemClick
        grdView.ExpandAllGroups()
    End Sub

    Private Sub btnCollapseAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCollapseAll.ItemClick
        grdView.CollapseAllGroups()
    End Sub
    Private Sub btnExportToExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportToExcel.ItemClick
        Me.grdView.ExportToExcel()
    End Sub

    Private Sub grdView_RowCountChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdView.RowCountChanged
        ShowTotal()
    End Sub
    Private Sub ShowTotal()
        ' DataRowCount counts data rows only, so group rows do not inflate the total.
        Me.lblRecords.Caption = String.Format(Res.GetRes("XRecordsFound"), grdView.DataRowCount)
    End Sub
    Private Sub chkIdColumn_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkIdColumn.CheckedChanged
        ' Looks the column up by the _ValueMember field name, "ProductId".
        Dim IdColumn As DevExpress.XtraGrid.Columns.GridColumn = grdView.Columns.ColumnByFieldName(_ValueMember)
        If chkIdColumn.Checked Then
            IdColumn.Visible = True
        Else
            IdColumn.Visible = False
        End If
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcodeNo.KeyDown
        ' On a match the box is cleared for the next scan; on a miss the text is selected so it
        ' can be retyped. Handled stops further processing of the Enter key.
        If e.KeyCode = Keys.Enter Then
            Dim txt As DevExpress.XtraEditors.ButtonEdit = sender
            If QuickSearch(Convert.ToString(txt.EditValue)) Then
                txt.EditValue = ""
            Else
                txt.SelectAll()
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtSearch_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtBarcodeNo.ButtonClick
        Dim txt As DevExpress.XtraEditors.ButtonEdit = sender
        ' Unlike the Enter path, the box is cleared whether or not a row was found.
        QuickSearch(Convert.ToString(txt.EditValue))
        txt.EditValue = ""
    End Sub
    Private Function QuickSearch(ByVal SearchText As String) As Boolean
        Try
            ' Empty text returns False without a message, and an exception also falls through to
            ' False.
            If Not SearchText = "" Then
                Dim rowHandle As Integer
                ' The search starts at row handle 0 and checks ProductNo, then SKU, then UPC; the
                ' first column that matches wins and its row is added to the selection.
                rowHandle = grdView.LocateByDisplayText(0, colProductNo, SearchText)
                If rowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    grdView.SelectRow(rowHandle)
                    Return True
                End If

                rowHandle = grdView.LocateByDisplayText(0, colSKU, SearchText)
                If rowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    grdView.SelectRow(rowHandle)
                    Return True
                End If

                rowHandle = grdView.LocateByDisplayText(0, colUPC, SearchText)
                If rowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    grdView.SelectRow(rowHandle)
                    Return True
                End If
                ' Reached only when none of the three columns contains the text.
                XtraMessageBox.Show(String.Format("Barcode #: [{0}] not found!", SearchText), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Function

    Private Sub grdView_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles grdView.SelectionChanged
        ' Runs on every selection change, including deselection, so the counter also rises when
        ' rows are unselected.
        itmlblCount.Caption = $"{grdView.SelectedRowsCount} item(s)"
        selectionSortNo += 1
        ' Writes the counter into the changed row's selection-order column, which
        ' ProductsSelection uses for sorting.
        grdView.SetRowCellValue(e.ControllerRow, colSelectionSortNo, selectionSortNo)
    End Sub

    Private Sub grdList_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grdList.Paint
        ' While the find panel is hidden, this check repeats on every paint.
        If grdView.IsFindPanelVisible Then
            grdView.ShowFindPanel()
            grdView.ShowFindPanel()
            ' Detaches after the first paint that sees the find panel visible, so the two
            ' ShowFindPanel calls run once per form instance.
            RemoveHandler grdList.Paint, AddressOf grdList_Paint
        End If
    End Sub

#End Region
End Class
