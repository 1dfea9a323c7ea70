''' <summary>
''' A picker dialog that, on load, fetches the current company's available cheque book items through
''' the service channel and shows them in a grouped grid. Pressing Enter or double-clicking on a
''' focused data row stores it in SelectedItem and closes with OK. Cancel closes without setting it.
''' </summary>
Public Class AvailableChequesListFrm

    ''' <summary>
    ''' Stays Nothing unless a data row was chosen, so callers should read it only after an OK
    ''' result.
    ''' </summary>
    Public SelectedItem As Model.Common.ChequeBookItem

    Private Sub AvailableChequesListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim ItemList As List(Of Model.Common.ChequeBookItem)

            Using Service As New WCFReference.WCFServiceProvider
                ' The call finishes inside the Using block, so the list is in hand before the
                ' service is disposed.
                ItemList = Service.channel.ChequeBookItemListAvailable(CurrentUser.CurrentCompany.CompanyId, -1)
            End Using

            grdData.DataSource = ItemList
            grdvData.ExpandAllGroups()
        Catch ex As Exception
            ' On failure the grid stays unbound and the error is shown instead.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectItem()
        End If
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        SelectItem()
    End Sub

    Private Sub SelectItem()
        ' Group header rows are skipped, so only an actual item reaches the caller.
        If grdvData.GetFocusedRow IsNot Nothing AndAlso Not grdvData.IsGroupRow(grdvData.FocusedRowHandle) Then
            SelectedItem = grdvData.GetFocusedRow
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
