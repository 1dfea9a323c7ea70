' Dialog for entering a cash flow item's name, type and direction; a caller can preset ItemTypeId
' before showing it, then reads DialogResult.
Imports LORSAZO.Model.Common

Public Class CashFlowItemFrm
    ''' <summary>
    ''' -1 means no preset type, so the type choice is left as loaded.
    ''' </summary>
    Public ItemTypeId As Integer = -1
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CashFlowItemFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        rdoType.FillLookup(LookupTypeEnum.CASH_FLOW_ITEM_TYPE, False, "", True)
        rdoDirection.FillLookup(LookupTypeEnum.CASH_FLOW_ITEM_DIRECTION, False, "", True)
        txtItemName.Focus()
        ' The preset is applied only after the type options are filled.
        If ItemTypeId <> -1 Then
            rdoType.EditValue = ItemTypeId
        End If
    End Sub


    Private Sub txtItemName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtItemName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the name box acts like OK; the handler ignores its arguments, so
            ' Nothing is passed.
            btnOK_Click(Nothing, Nothing)
        End If
    End Sub
End Class
