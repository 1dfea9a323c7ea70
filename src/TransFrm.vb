Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Inventory

''' <summary>
''' A stock transaction of one type (a receipt, an issue, a transfer, an adjustment...): its warehouse, the warehouse a
''' transfer goes to, its reference and its lines. Opened from its list or from a product's history; saving moves the
''' stock, whose items then take their locations, serials and expiry dates in StockItemsFrm.
''' </summary>
Public Class TransFrm

    ''' <summary>
    ''' -1 marks a new transaction; after a save, TransSave's return value replaces it.
    ''' </summary>
    Property _RecordId As Integer = -1
    ''' <summary>
    ''' Set by the opener for a new transaction; loading a saved one overwrites it from the record.
    ''' </summary>
    Property TransType As inTransType
    Public lControl As ListCtl
    ''' <summary>
    ''' The record being edited; BindDataRow replaces it and Save fills it from the editors.
    ''' </summary>
    Private obj As New Trans
    Private lstLines As New BindingList(Of TransItem)
    ''' <summary>
    ''' The line under focus in the grid, or Nothing when none is focused; the F1 and Delete keys
    ''' act on it.
    ''' </summary>
    Private FocusedRow As TransItem

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblRefName.SetRes("RefName", ":")
        lblTransDate.SetRes("Date", ":")
        lblWarehouse.SetRes("Warehouse", ":")
        lblToWarehouse.SetRes("ToWarehouse", ":")
        colProduct.SetRes("Product")
        colQuantity.SetRes("Quantity")
        colUnitCost.SetRes("UnitCost")
        btnLocations.SetRes("SetLocation")
        btnSerials.SetRes("SerialNo")
    End Sub

    Private Sub TransFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The record bar gets the opener's list control before it loads the record id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' The warehouse lookups are filled before BindDataRow so the editors can show the
            ' record's warehouse ids.
            ddlWarehouse.FillLookup(LookupTypeEnum.StockWarehousesActive)
            ddlToWarehouse.FillLookup(LookupTypeEnum.StockWarehousesActive)
            dtpTransDate.FormatAsDate()
            ddlWarehouse.SetReqField()
            BindDataRow()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            obj = Nothing
            If _RecordId <> -1 Then
                Using provider As New WCFReference.WCFServiceProvider()
                    obj = provider.channel.TransRow(_RecordId)
                End Using
            End If
            If obj Is Nothing Then
                ' A new transaction takes whatever warehouse the editor holds; an empty editor
                ' converts to 0, which IsValidForm rejects until a warehouse is chosen.
                obj = New Trans With {.TransTypeId = TransType, .TransDate = Today, .WarehouseId = CInt(ddlWarehouse.EditValue)}
                Me.Text = Res.GetRes(TransType.ToString) & " " & Res.GetRes("[New]")
            Else
                ' The stored type decides the caption and whether the destination warehouse shows.
                TransType = CType(obj.TransTypeId, inTransType)
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = Res.GetRes(TransType.ToString) & " [" & obj.TransNo & "]"
            End If
            dtpTransDate.EditValue = obj.TransDate
            ddlWarehouse.EditValue = obj.WarehouseId
            ddlToWarehouse.EditValue = obj.ToWarehouseId
            txtRefName.Text = obj.RefFullName
            ' Only a transfer names the warehouse it takes its lines to.
            lblToWarehouse.Visible = TransType = inTransType.Transfer
            ddlToWarehouse.Visible = lblToWarehouse.Visible
            ' Locations and serials belong to saved stock, so these buttons need a saved id.
            btnLocations.Enabled = _RecordId > 0
            btnSerials.Enabled = _RecordId > 0
            ' A record without lines gets an empty list, so the grid and F1 can still add rows.
            lstLines = New BindingList(Of TransItem)(If(obj.TransItems, New List(Of TransItem)))
            grdLines.DataSource = lstLines
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            obj.TransId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.TransTypeId = TransType
            obj.TransDate = dtpTransDate.DateTime
            obj.WarehouseId = CInt(ddlWarehouse.EditValue)
            ' Only a transfer keeps a destination; every other type sends -1, whatever the hidden
            ' editor holds.
            obj.ToWarehouseId = If(TransType = inTransType.Transfer, CInt(ddlToWarehouse.EditValue), -1)
            obj.RefFullName = txtRefName.Text
            ' Lines marked deleted are sent too, with IsDeleted set.
            obj.TransItems = lstLines.ToList()
            Using provider As New WCFReference.WCFServiceProvider()
                _RecordId = provider.channel.TransSave(obj, CurrentUser.UserId)
            End Using
            ' Reloading after the save shows the stored number and record info and enables the
            ' location and serial buttons.
            BindDataRow()
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Errors from an earlier check are cleared so only the current problems show.
        err.ClearErrors()
        If ddlWarehouse.EditValue Is Nothing OrElse CInt(ddlWarehouse.EditValue) <= 0 Then err.SetError(ddlWarehouse, Res.GetRes("RequiredField"))
        ' A transfer needs a destination that differs from the source, so warehouses 4 and 4 fail
        ' here.
        If TransType = inTransType.Transfer AndAlso (ddlToWarehouse.EditValue Is Nothing OrElse CInt(ddlToWarehouse.EditValue) <= 0 OrElse
            CInt(ddlToWarehouse.EditValue) = CInt(ddlWarehouse.EditValue)) Then err.SetError(ddlToWarehouse, Res.GetRes("RequiredField"))
        ' At least one line must be undeleted, name a product and have a non-zero quantity; a form
        ' whose only line was deleted fails.
        If Not lstLines.Any(Function(x) Not x.IsDeleted AndAlso x.ProductId > 0 AndAlso x.Quantity <> 0) Then err.SetError(grdLines, Res.GetRes("RequiredField"))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Moving to another record in the bar reloads the form for that id.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' After Save and New, the form is reset to a blank transaction of the same type.
        If e.Succeded And e.SaveAndNew Then
            _RecordId = -1
            BindDataRow()
        End If
    End Sub

#Region "Lines"

    Private Sub grdvLines_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvLines.CustomRowFilter
        ' A deleted line stays in the list, hidden, and the save leaves it out.
        Dim row As TransItem = CType(grdvLines.DataController.GetListSourceRow(e.ListSourceRow), TransItem)
        If row IsNot Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdvLines_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvLines.FocusedRowChanged
        FocusedRow = CType(grdvLines.GetRow(grdvLines.FocusedRowHandle), TransItem)
    End Sub

    Private Sub grdvLines_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvLines.KeyDown
        Try
            ' F1 acts only in the product column; a cancelled browse returns Nothing and leaves
            ' the lines unchanged.
            If e.KeyCode = Keys.F1 AndAlso grdvLines.FocusedColumn Is colProduct Then
                ' Picks the line's product; with no line focused, a new line takes it.
                Dim res As QBrowseResult = QBrowse.ShowListView(ListType.Product, -1, -1, -1, -1, True)
                If res Is Nothing Then Return
                If FocusedRow Is Nothing Then
                    ' A new line starts at quantity 1.
                    FocusedRow = New TransItem With {.Quantity = 1}
                    lstLines.Add(FocusedRow)
                End If
                FocusedRow.ProductId = res.QValue
                FocusedRow.ProductName = res.QText
                grdvLines.RefreshData()
            ElseIf e.KeyCode = Keys.Delete AndAlso FocusedRow IsNot Nothing Then
                FocusedRow.IsDeleted = True
                grdvLines.RefreshData()
                ' The refresh hides the deleted line and the focus moves, so the tracked row is
                ' read again.
                FocusedRow = CType(grdvLines.GetRow(grdvLines.FocusedRowHandle), TransItem)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

    ''' <summary>The items the transaction moved: their locations (1), or their serials and expiry dates (2).</summary>
    Private Sub btnLocations_Click(sender As Object, e As EventArgs) Handles btnLocations.Click, btnSerials.Click
        Dim frm As New StockItemsFrm With {.TransId = _RecordId, .FormMode = If(sender Is btnLocations, 1, 2)}
        frm.ShowDialog()
    End Sub

End Class
