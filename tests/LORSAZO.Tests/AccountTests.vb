Imports System.Windows.Forms
Imports LORSAZO

''' <summary>
''' The user's own account from the main window: change password, connection info.
''' </summary>
<Collection("Server")>
Public Class AccountTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test here starts by calling
    ''' Session.BeginBehindLicence.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Drives the Change Password window through three attempts: all fields empty, then a wrong
    ''' current password, then the right one; the watcher must record three closings during the one
    ''' click.
    ''' </summary>
    Private Shared Sub ChangePassword(Current As String, NewPassword As String)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ChangePasswordFrm)
                                                          frm.btnOK.PerformClick()
                                                          ' The first click, with nothing filled in, must
                                                          ' leave errors on frm.err.
                                                          Assert.True(frm.err.HasErrors)
                                                          frm.txtCurrentPassword.Text = Current & "x"
                                                          frm.txtNewPassword.Text = NewPassword
                                                          frm.txtConfirmPassword.Text = NewPassword
                                                          frm.btnOK.PerformClick()
                                                          ' A wrong current password must keep the same window
                                                          ' open for the next attempt.
                                                          Assert.False(frm.IsDisposed)
                                                          ' Only the current password is corrected; the new
                                                          ' and confirmation fields keep the previous
                                                          ' attempt's values.
                                                          frm.txtCurrentPassword.Text = Current
                                                          frm.btnOK.PerformClick()
                                                      End Sub}
            PublicMdl.MDIForm.btnChangePassword.PerformClick()
            Assert.Equal(3, w.Closed.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ChangePassword_RefusesEmptyAndWrongCurrentPassword_ThenTheNewOneLogsIn()
        ChangePassword("admin", "Secret#1")
        ' Program.Login replaces PublicMdl.CurrentUser, so the signed-in user is kept here and put
        ' back before the password is changed back.
        Dim user = PublicMdl.CurrentUser
        Using w As New DialogWatcher
            Program.Login("admin", LoginFrm.EncryptPassword("admin"), False)
            Assert.Equal(101, PublicMdl.CurrentUser.RetInfo.RetNo)
            Program.Login("admin", LoginFrm.EncryptPassword("Secret#1"), False)
            Assert.Equal(105, PublicMdl.CurrentUser.RetInfo.RetNo)
        End Using
        PublicMdl.CurrentUser = user
        ' Changing back to "admin" leaves the account as the other tests of the Server collection
        ' expect it.
        ChangePassword("Secret#1", "admin")
    End Sub

    <Fact>
    Public Sub ConnectionInfo_ShowsTheServiceAddressFromSettings()
        Dim shown As String = ""
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          shown = CType(f, ConnectionInfoFrm).btnWCFURL.Text
                                                          f.Close()
                                                      End Sub}
            PublicMdl.MDIForm.btnConnectionInfo.PerformClick()
        End Using
        Assert.Equal(ClientSettings.GetValue("WCFServiceURL"), shown)
        ' The address must be the one in the client settings and point at the local test server.
        Assert.StartsWith("http://127.0.0.1:", shown)
    End Sub

End Class
