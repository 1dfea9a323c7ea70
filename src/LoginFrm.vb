Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.XtraEditors

''' <summary>
''' Login window: asks for the username and password and hands them to Program.Login.
''' </summary>
Public Class LoginFrm
    ''' <summary>
    ''' Set by Main when the service URL in Settings.xml could not be reached.
    ''' </summary>
    Public Property WrongWCFURL As Boolean = False

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Language is set from the stored choice (default 1) before LocalizeMe runs, so the first
        ' texts the form shows are already in that language.
        Language = CInt(Reg.Get("LangId", "1"))
        LocalizeMe()
        SwitchRTL(PanelControl1)
        SwitchForm(Me)
    End Sub

    Private Sub LocalizeMe()
        Text = GetLocalRes("ProductTitle")
        lblUsername.Text = GetLocalRes("Username")
        lblPassword.Text = GetLocalRes("Password")
        chkRememberMe.Text = GetLocalRes("RememberMe")
        btnLogin.Text = GetLocalRes("Login")
        btnCancel.Text = GetLocalRes("Cancel")
        lnkForgotPassword.Text = GetLocalRes("ForgotPassword")
    End Sub

    Private Sub LoginFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Program.CloseSplashScreen()
        Program.LoadLastUsedSkin()
        ' Language 2 selects the list's second entry and any other value the first. Adding 1 to
        ' the index later maps back: index 0 is 1, index 1 is 2.
        ddlLanguage.SelectedIndex = If(LanguageId = 2, 1, 0)
        ' The username remembered from a previous login fills the box. Shown then moves focus to
        ' the password when a name is present.
        txtUsername.Text = Reg.Get("Username", "")
        CopyrightFooterLoginCtrl1.LoadInfo(True)
        ' When Main could not reach the service, WCFURLFrm opens modally over the login form as
        ' soon as the form loads.
        If WrongWCFURL Then
            Using frm As New WCFURLFrm
                frm.ShowDialog(Me)
            End Using
        End If
    End Sub

    Private Sub LoginFrm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If txtUsername.Text = "" Then txtUsername.Focus() Else txtPassword.Focus()
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Try
            err.ClearErrors()
            ' The username is checked after trimming, but the password is not, so a password of
            ' spaces passes this check. Both errors are set before the single exit, so both appear
            ' together.
            If txtUsername.Text.Trim = "" Then err.SetError(txtUsername, GetLocalRes("RequiredField"))
            If txtPassword.Text = "" Then err.SetError(txtPassword, GetLocalRes("RequiredField"))
            If err.HasErrors Then Exit Sub

            ' The language choice is saved before the login attempt, so it stays even when the
            ' login fails.
            Reg.Set("LangId", CStr(ddlLanguage.SelectedIndex + 1))
            Language = ddlLanguage.SelectedIndex + 1
            ' The server receives the trimmed username and the SHA-256 hash, never the typed
            ' password.
            If Program.Login(txtUsername.Text.Trim, EncryptPassword(txtPassword.Text), chkRememberMe.Checked) Then
                ' The login form is hidden, not closed. The FormClosed handler closes it once the
                ' main window closes.
                Hide()
                MDIForm = New SMARTMDIFrm
                AddHandler MDIForm.FormClosed, Sub() Close()
                MDIForm.Show()
            Else
                ' On a failed login, the password is selected so the next keystroke replaces it.
                txtPassword.SelectAll()
                txtPassword.Focus()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub lnkForgotPassword_Click(sender As Object, e As EventArgs) Handles lnkForgotPassword.Click
        ' The username typed so far is carried into the forgot-password dialog.
        Using frm As New ForgotPasswordFrm With {.Username = txtUsername.Text.Trim}
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub ddlLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlLanguage.SelectedIndexChanged
        ' Changing the language re-localizes the form at once. The choice is saved only when Login
        ' is pressed.
        Language = ddlLanguage.SelectedIndex + 1
        LocalizeMe()
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        ' Enter runs the login handler directly. It passes Nothing for both arguments, which the
        ' handler does not use.
        If e.KeyCode = Keys.Enter Then btnLogin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The password travels and is kept (remember me) only as its SHA-256 hash.
    ''' </summary>
    Public Shared Function EncryptPassword(Password As String) As String
        Using sha As SHA256 = SHA256.Create()
            ' Each byte becomes two lowercase hex digits, so the result is always 64 characters
            ' long. For example, a byte of 10 becomes "0a".
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(Password)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function
End Class
