''' <summary>
''' Shows the service URL, database server and portal URL when the dialog loads, and opens either
''' URL in the shell when its editor button is clicked.
''' </summary>
Public Class ConnectionInfoFrm
    Private Sub ConnectionInfoFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetConnectionInfo()
    End Sub
    ''' <summary>
    ''' Values are read once at load, so later changes are not shown until the dialog is reopened.
    ''' </summary>
    Private Sub GetConnectionInfo()
        btnWCFURL.Text = WCFServiceURL
        txtDatabaseServer.Text = GetDBServer()
        btnPortalURL.Text = GetPortalURL()
    End Sub
    Private Sub btnWCFURL_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnWCFURL.ButtonClick
        ' Opens whatever text the editor currently holds.
        System.Diagnostics.Process.Start(btnWCFURL.Text)
    End Sub

    Private Sub btnPortalURL_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnPortalURL.ButtonClick
        System.Diagnostics.Process.Start(btnPortalURL.Text)
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
