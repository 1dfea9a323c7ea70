' Edits one POS location record. On load it attaches the details bar to the list control, fetches
' the row by id through a WCF service channel, and fills the name, warehouse, account, counters
' grid and dimensions. Saving validates the name and warehouse, copies the controls into the
' shared obj, and keeps the id the service returns. The counters grid is bound to obj.POSCounters.
' Delete marks a counter as deleted and a row filter hides it, and F1 on the bank account column
' opens a bank browse list.
Imports LORSAZO.Model.POS
Imports LORSAZO.Model.Common

Public Class POSLocationFrm
    ''' <summary>
    ''' -1 means a new, unsaved record; Reset sets it back to this value and BindDataRow treats it
    ''' as "new".
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Holds the record being edited and is replaced on each bind; its POSCounters list is the
    ''' grid's data source, so the grid edits it directly.
    ''' </summary>
    Dim obj As POSLocation = New POSLocation
    Public lControl As LORSAZO.ListCtl

    Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General", "")
        SetRes(lblPOSName, "POSName", ":")
        SetRes(lblWarehouse, "Warehouse", ":")
        colCounterCode.Caption = Res.GetRes("CounterCode", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' Runs after CurrentListControl is set, so the bar already has its list control when
            ' it loads _RecordId.
            DetailsBarCtl1.LoadControl(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' If the service returns Nothing for an id, a fresh POSLocation is used instead, so
            ' the bindings below never receive a Nothing object.
            If _RecordId <> -1 Then
                Using svr As New WCFReference.WCFServiceProvider
                    obj = svr.channel.POSLocationRow(_RecordId)
                End Using
                If Not obj Is Nothing Then
                    txtPOSName.Text = obj.POSName
                    qbWarehouse.EditValue = obj.WarehouseId
                    qbPOSAccountId.EditValue = obj.POSAccountId
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Text = obj.POSName
                Else
                    obj = New POSLocation
                End If
            Else
                obj = New POSLocation
                Text = Res.GetRes("[New]", "")
            End If
            
            ' Runs after every branch, so the grid and dimensions always show the current obj,
            ' whether it is fetched or new.
            grdCounters.DataSource = obj.POSCounters
            DimensionsCtrl1.DimensionValues = obj.Dimensions
            DimensionsCtrl1.BindData()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            ' For a new record this is -1; the id returned on save replaces _RecordId, so a later
            ' save sends that id instead of -1.
            obj.POSId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.POSName = txtPOSName.Text
            obj.WarehouseId = qbWarehouse.EditValue
            obj.POSAccountId = qbPOSAccountId.EditValue
            obj.Dimensions = DimensionsCtrl1.GetData
            Using svr As New WCFReference.WCFServiceProvider
                _RecordId = svr.channel.POSLocationSave(obj, CurrentUser.UserId)
            End Using

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try

    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Both checks run before the result is read, so every empty required field gets its error
        ' mark at the same time.
        If txtPOSName.Text = "" Then err.SetError(txtPOSName, Res.GetRes("RequiredField", ""))
        If qbWarehouse.QBText = "" Then err.SetError(qbWarehouse, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only when the save succeeded and the user asked for save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Keeps the same obj and empties its counter list in place, then rebinds and refreshes the
        ' grid so it shows the empty list.
        _RecordId = -1
        txtPOSName.Text = ""
        qbWarehouse.EditValue = -1
        obj.POSCounters.Clear()
        grdCounters.DataSource = obj.POSCounters
        grdCounters.RefreshDataSource()
        Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub BindObjItems()
        grdView.RefreshData()
    End Sub

    Dim FocusedRow As POSCounter
    ''' <summary>
    ''' Deleted counters stay in obj.POSCounters, so they are sent with obj on save with IsDeleted
    ''' set; this filter only hides them from view.
    ''' </summary>
    Private Sub grdView_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        Dim row As POSCounter = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), POSCounter)
        If row IsNot Nothing Then
            If row.IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub
 
    Private Sub grdView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = CType(grdView.GetRow(grdView.FocusedRowHandle), POSCounter)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' When no row is focused, any key first adds a blank POSCounter to the bound list and
    ''' refocuses. The cast expects the grid source to be a BindingList(Of POSCounter).
    ''' </summary>
    Private Sub grdView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdView.KeyDown
        Try
            If IsNothing(FocusedRow) Then
                CType(grdCounters.DataSource, System.ComponentModel.BindingList(Of POSCounter)).Add(New POSCounter)
                RefreshFocusedRow()
            End If
            If Not FocusedRow Is Nothing Then
                If e.KeyCode = Windows.Forms.Keys.Delete Then
                    FocusedRow.IsDeleted = True
                    BindObjItems()
                ElseIf e.KeyCode = Windows.Forms.Keys.F1 Then
                    ' F1 acts only on the BankAccountName column. A chosen bank sets both the id
                    ' and the display name on the row, and a cancelled browse (Nothing) leaves the
                    ' row as it was.
                    If grdView.FocusedColumn.FieldName = "BankAccountName" Then
                        Dim qr As QBrowseResult = QBrowse.ShowListView(ListType.Bank, -1, -1, -1, -1, True)
                        If Not qr Is Nothing Then
                            FocusedRow.BankAccountId = qr.QValue
                            FocusedRow.BankAccountName = qr.QText
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

End Class
