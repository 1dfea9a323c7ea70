' Shows a grid of sales order items for the current user's company, loaded from the service when
' the form opens and again on each Refresh click. Double-clicking a row or pressing Enter on it
' opens that transaction's details form, chosen by its transaction type. The Select button is
' shown only when the form is opened for selection.
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Public Class SalesOrdersStatusReportFrm

    Public Property SelectedItems() As List(Of PRTransItem) = New List(Of PRTransItem)
    ''' <summary>
    ''' Read only in the Load handler, so it must be set before the form is shown; otherwise the
    ''' Select button stays hidden.
    ''' </summary>
    Public Property IsForSelection() As Boolean = False

    Private Sub SalesOrdersStatusReportFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView(-1)
        ddlStatus.FillLookup(LookupTypeEnum.TransStatus, False, True, "", True, -1, -1, "")
        colUnitPrice.FormatAsDecimal(False, True, -1)
        colQuantity.FormatAsDecimal(False, True, -1)
        colTransDate.FormatAsDate()
        colRemaining.FormatAsDecimal(False, True, -1)
        colLineTotal.FormatAsDecimal(False, True, -1)
        colQuantity.SetColor(ThemeColorType.HighLight)
        colDelivered.SetColor(ThemeColorType.HighLightMore)
        colRemaining.SetColor(ThemeColorType.HighLightMost)
        If Not IsForSelection Then
            btnSelect.Visible = False
        End If
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub
    Private Sub BindData()
        Try
            Dim Items As List(Of SalesOrderItem)
            Using client As New WCFReference.WCFServiceProvider
                ' A new service client is created for each load and disposed when the Using block
                ' ends.
                Items = client.channel.SalesOrderStatusReport(PublicMdl.CurrentUser.CurrentCompany.CompanyId)
            End Using
            grdData.DataSource = Items
            ' Expands every group after each bind so that the rows are visible without manual
            ' expansion.
            grdvData.ExpandAllGroups()
        Catch ex As Exception
            ' On failure the error is shown in a message and the grid keeps whatever data it
            ' already had.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As System.EventArgs) Handles grdData.DoubleClick
        OpenDetailsForm()
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            OpenDetailsForm()
        End If
    End Sub

    Private Sub OpenDetailsForm()
        Try
            ' Acts only when a data row, not a group header, has focus, before the row is cast to
            ' SalesOrderItem.
            If (grdvData.GetFocusedRow() IsNot Nothing) AndAlso
                Not grdvData.IsGroupRow(grdvData.FocusedRowHandle) Then
                Dim SOrderItem As SalesOrderItem = CType(grdvData.GetFocusedRow(), SalesOrderItem)
                ' Only sales order and purchase order types open a form; any other type does
                ' nothing.
                Select Case SOrderItem.TransTypeId
                    Case TransTypeEnum.SalesOrder
                        ListHelper.OpenDetailsFormOutOfList(ListType.SalesOrder, SOrderItem.TransId)
                    Case TransTypeEnum.PurchaseOrder
                        ListHelper.OpenDetailsFormOutOfList(ListType.PurchaseOrder, SOrderItem.TransId)
                End Select
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
