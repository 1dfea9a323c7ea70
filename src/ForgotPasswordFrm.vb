' Runs a password recovery request for one username. A caller may set Username before showing the
' form, and Load copies it into the text box. The button sends the typed username and
' WCFServiceURL to the service's PasswordRecoveryRequest, then turns the returned RetNo into a
' message. The form closes itself only when RetNo is 100.
Imports DevExpress.XtraEditors

Public Class ForgotPasswordFrm
    ''' <summary>
    ''' Read only once, in Load, so it must be set before the form is shown.
    ''' </summary>
    Public Username As String = ""
    Dim myguid As String = ""
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Text = GetLocalRes("RecoverPassword")

        lblMsg.Text = GetLocalRes("PasswordRecoveryMsg")

        btnRecoverPassword.Text = GetLocalRes("RecoverPassword")

        Language = CInt(Reg.Get("LangId", "1"))
        SwitchRTL(PanelControl1)
        SwitchForm(Me)

    End Sub
    Private Sub ForgotPasswordFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUsername.Text = Username
    End Sub

    Private Sub btnRecoverPassword_Click(sender As Object, e As EventArgs) Handles btnRecoverPassword.Click
        Try
            Dim ret As Model.Common.ReturnInfo
            ' The provider is disposed before the reply is examined; only ret is used afterwards.
            Using scenterObj As New WCFReference.WCFServiceProvider
                ret = scenterObj.channel.PasswordRecoveryRequest(txtUsername.Text, WCFServiceURL)

            End Using

            ' RetNo values other than 100 to 103 show no message and leave the form open.
            Select Case ret.RetNo
                Case 101
                    XtraMessageBox.Show("Invalid username!", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 102
                    XtraMessageBox.Show("Username is not active. Please contact system administrator", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 103
                    XtraMessageBox.Show("Invalid email format. Please contact system administrator", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 100
                    ' RetNote is shown here as the address the email went to.
                    XtraMessageBox.Show(String.Format("An email has been sent to {0}.{1}Please check your email to recover your password.", ret.RetNote, vbCrLf), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
            End Select

        Catch ex As Exception
            ' Any exception is reported by its message, and the form stays open for another try.
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
End Class
