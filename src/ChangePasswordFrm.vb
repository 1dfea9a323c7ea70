' Dialog that changes the signed-in user's password through the WCF service. On load it asks the
' service whether complex passwords are required and keeps the answer in a field that validation
' reads later. OK validates the three fields locally, then sends them to the service and reports
' success, a wrong current password, or the service's own message. Enter walks focus through the
' fields and submits from the last one, and a checkbox toggles masking.
Imports LORSAZO.Model.Common
Public Class ChangePasswordFrm
    ''' <summary>
    ''' Filled in Load from the service; while False the complexity rule in IsValidForm is skipped.
    ''' </summary>
    Private RequiresComplexPassword As Boolean = False

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        Me.SetRes("ChangePassword", "")
        lblConfirm.SetRes("ConfirmPassword", ":")
        lblCurrentPassword.SetRes("CurrentPassword", ":")
        lblNewPassword.SetRes("NewPassword", ":")
        chkShowChar.SetRes("ShowChar", "")
        btnOK.SetRes("ChangePassword", "")
        btnCancel.SetRes("Cancel", "")
        tabGeneral.SetRes("General", "")
    End Sub

    Private Sub ChangePasswordFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Using wcf As New WCFReference.WCFServiceProvider
            RequiresComplexPassword = wcf.channel.RequiresComplexPassword()
        End Using

        txtCurrentPassword.Focus()
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Errors are shown on the fields by the error provider, and no service call is made unless
        ' every check passes.
        If IsValidForm() = False Then Exit Sub
        Dim retInfo As Model.Common.ReturnInfo

        Using wcf As New WCFReference.WCFServiceProvider
            ' The connection is disposed at End Using, so only the returned retInfo is examined
            ' afterwards.
            retInfo = wcf.channel.ChangePassword(txtCurrentPassword.Text, txtNewPassword.Text, txtConfirmPassword.Text)
        End Using

        If retInfo.IsSuccessfull Then
            XtraMessageBox.Show(Res.GetRes("PasswordChangeSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
            Exit Sub
        End If

        ' Focus returns to the current password with its text selected so the user can retype just
        ' that field.
        If retInfo.RetNo = 106 Then 'IncorrectPassword
            XtraMessageBox.Show(Res.GetRes("IncorrectPassword", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtCurrentPassword.Focus()
            txtCurrentPassword.SelectAll()
            Exit Sub
        End If

        ' Any other failure shows the service-supplied text unchanged.
        XtraMessageBox.Show(retInfo.FriendlyMessage, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Clears old errors, flags each failing field, and returns whether none remain, so checks add
    ''' up rather than stopping at the first failure.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        If txtCurrentPassword.Text = "" Then
            err.SetError(txtCurrentPassword, Res.GetRes("RequiredField", ""))
        ElseIf Len(txtNewPassword.Text) < 4 Then
            err.SetError(txtNewPassword, Res.GetRes("PasswordLength", ""))
        End If

        If txtNewPassword.Text = "" Then err.SetError(txtNewPassword, Res.GetRes("RequiredField", ""))
        If txtConfirmPassword.Text = "" Then
            err.SetError(txtConfirmPassword, Res.GetRes("RequiredField", ""))
        ElseIf txtConfirmPassword.Text <> txtNewPassword.Text Then
            err.SetError(txtConfirmPassword, Res.GetRes("IncorrectPasswordConfirmation", ""))
        End If

        If RequiresComplexPassword Then
            ' Runs even when earlier checks failed, so a weak password also raises a message box
            ' and moves focus to the new password field.
            If Not Expressions.IsComplexPassword(txtNewPassword.Text, 6, 1, 1, 1, 1) Then
                Dim msg As String = Res.GetRes("PWDNotComplex", "") & vbNewLine & vbNewLine & Res.GetRes("PWDShouldConsistsOf", "") & vbNewLine & Res.GetRes("PWDUpperCase", "") & vbNewLine & Res.GetRes("PWDLowerCase", "") & vbNewLine & Res.GetRes("PWDNumeric", "") & vbNewLine & Res.GetRes("PWDSpecialChar", "")
                err.SetError(txtNewPassword, msg)
                XtraMessageBox.Show(msg, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtNewPassword.Focus()
                txtNewPassword.SelectAll()
            End If
        End If

        ' True only if no SetError call above fired.
        Return Not err.HasErrors
    End Function

    Private Sub chkShowChar_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowChar.CheckedChanged
        If chkShowChar.Checked = True Then
            ' Clearing the mask character shows the typed text; unchecking restores the dot on all
            ' three fields.
            txtCurrentPassword.Properties.PasswordChar = Nothing
            txtNewPassword.Properties.PasswordChar = Nothing
            txtConfirmPassword.Properties.PasswordChar = Nothing
        Else
            txtCurrentPassword.Properties.PasswordChar = "●"c
            txtNewPassword.Properties.PasswordChar = "●"c
            txtConfirmPassword.Properties.PasswordChar = "●"c
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Closes the form when it is shown modally, without contacting the service.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txtCurrentPassword_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCurrentPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNewPassword.Focus()
        End If
    End Sub

    Private Sub txtNewPassword_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNewPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConfirmPassword.Focus()
        End If
    End Sub

    Private Sub txtConfirmPassword_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtConfirmPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Passes Nothing for both arguments; btnOK_Click does not read them.
            btnOK_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub txtConfirmPassword_Enter(sender As Object, e As System.EventArgs) Handles txtConfirmPassword.Enter
        ' Selecting on entry lets typed input replace the old value.
        txtConfirmPassword.SelectAll()
    End Sub

    Private Sub txtNewPassword_Enter(sender As Object, e As System.EventArgs) Handles txtNewPassword.Enter
        txtNewPassword.SelectAll()
    End Sub
End Class
