' Lets the user edit a Dashboard's name, grid size, spacing, owner and startup flag in a dialog.
' The caller may set obj before showing the form; otherwise Load creates a 6x6 default owned by
' the current user. OK copies the controls back into that same object.
Imports LORSAZO.Model.Common

Public Class DashboardDetailsFrm

    Public obj As Dashboard

    Private Sub DashboardDetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If obj Is Nothing Then
            obj = New Dashboard With {
                .DashboardName = "[New Dashboard]",
                .RowsCount = 6,
                .ColumnsCount = 6,
                .ItemSpacing = 5,
                .UserId = CurrentUser.UserId
            }
        End If
        txtName.Text = obj.DashboardName
        txtRowsCount.Value = obj.RowsCount
        txtColumnsCount.Value = obj.ColumnsCount
        txtSpacing.Value = obj.ItemSpacing
        qbUser.EditValue = obj.UserId
        chkShowOnStartup.Checked = obj.OnStartup

        'Find out if non admin, disable or enable user type
        If Not CurrentUser.IsAdmin Then
            ' Non-admins can't pick another user, so the picker keeps the UserId loaded above and
            ' OK writes it back unchanged.
            qbUser.QBEnabled = False
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        obj.DashboardName = txtName.Text
        obj.RowsCount = txtRowsCount.Value
        obj.ColumnsCount = txtColumnsCount.Value
        obj.ItemSpacing = txtSpacing.Value
        obj.UserId = qbUser.EditValue
        obj.OnStartup = chkShowOnStartup.Checked

        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel copies nothing back, so obj keeps the values it had when the form loaded.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
