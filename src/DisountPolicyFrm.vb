' Shows the current company's user discount policies in an editable grid, loaded through the WCF
' service, and saves the whole list back. Loading sets the title and column colour first, then
' fetches the list; saving stamps every policy with the company id and sends it with the user id.
Imports LORSAZO.Model.Common

Public Class DisountPolicyFrm
    ''' <summary>
    ''' The grid is bound directly to this list, so Save sends whatever edits the grid made to it.
    ''' </summary>
    Dim lstPolicyDiscount As List(Of UserDiscountPolicy)
    Private Sub InitializeControls()
        Try
            Me.Text = String.Format("Discount Policy [{0}]", CurrentUser.CurrentCompany.CompanyName)
            SetColor(colDisplayName, ThemeColorType.ReadOnlyColumn)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            Using _service As New WCFReference.WCFServiceProvider
                lstPolicyDiscount = _service.channel.UserDiscountPolicyList(CurrentUser.CurrentCompany.CompanyId)
            End Using
            grdPolicyDiscount.DataSource = lstPolicyDiscount
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            ' The save call receives only the list and user id, so each item carries the current
            ' company itself.
            For Each item In lstPolicyDiscount
                item.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Next

            Using _service As New WCFReference.WCFServiceProvider
                _service.channel.UserDiscountPolicySave(lstPolicyDiscount, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        ' Only clears earlier error marks; validation always passes.
        err.ClearErrors()

        Return True
    End Function
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' On failure Save has already shown the error, and the dialog stays open for a retry.
        If Me.Save Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
