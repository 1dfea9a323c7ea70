' Shows a localized dialog comparing the server's version with the running client's version and
' lets the user choose to update now or decide later. Clicking Update now closes it with OK and
' Decide later closes it with Cancel, so a caller using ShowDialog can branch on the result.
Imports DevExpress.XtraEditors

Public Class NewVersionFrm
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
    End Sub

    Private Sub LocalizeMe()
        lblCurrentVersion.SetRes("CurrentVersion")
        lblNewVersion.SetRes("NewVersion")

        lblUpdateAdvise.Text = Res.GetRes("UpdateAdviseMsg")
        lblUpdateAlert.Text = Res.GetRes("UpdateAlertMsg")

        btnCancel.SetRes("DecideLater")
        btnUpdate.SetRes("UpdateNow")
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Setting DialogResult before Close is what the caller reads back after the dialog
        ' returns.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub NewVersionFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The version values are read from CurrentUser on Load, not in the constructor.
        lblNewVersionValue.Text = CurrentUser.ServerVersion
        lblCurrentVersionValue.Text = CurrentUser.ClientVersion
    End Sub
End Class
