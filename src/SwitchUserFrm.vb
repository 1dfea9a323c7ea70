' Form for switching users by entering a four-character PIN on an on-screen keypad or by typing.
' Once four characters are present, the field is cleared and the PIN is checked through a WCF
' service call for the current user's company. A match stores the returned user in CurrentPOSUser
' and closes the dialog with OK; a miss shows lblInvalid.
Imports LORSAZO.Model.Common

Public Class SwitchUserFrm
#Region "Events"
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtPassword.Text = ""
        lblInvalid.Visible = False
    End Sub

    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click
        Dim simpleBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
        Dim constructedPin As String = simpleBtn.Text

        ' A full four-character field starts over with the pressed digit instead of growing past
        ' four.
        If txtPassword.Text.Length = 4 Then
            txtPassword.Text = constructedPin
        Else
            txtPassword.Text += constructedPin
        End If
    End Sub

    Private Sub txtPassword_EditValueChanged(sender As Object, e As EventArgs) Handles txtPassword.EditValueChanged
        lblInvalid.Visible = False
        Dim pinCode As String = txtPassword.Text
        If pinCode.Length = 4 Then
            ' Detaching the handler keeps the reset from raising this event again; the PIN was
            ' already copied to pinCode, so clearing the field doesn't lose it.
            RemoveHandler txtPassword.EditValueChanged, AddressOf txtPassword_EditValueChanged
            txtPassword.Text = ""
            AddHandler txtPassword.EditValueChanged, AddressOf txtPassword_EditValueChanged
            ValidatePinCode(pinCode)
        End If
    End Sub

    Private Sub txtPassword_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPassword.ButtonClick
        If e.Button.Tag.ToString = "btnViewPassword" Then
            ' Tag records the masking state: "0" means masked, "1" means shown.
            If txtPassword.Tag.ToString = "0" Then
                txtPassword.Properties.PasswordChar = ""
                txtPassword.Tag = "1"
            Else
                txtPassword.Properties.PasswordChar = ChrW(&H25CF)
                txtPassword.Tag = "0"
            End If
        End If
    End Sub

    Private Sub txtPassword_MouseLeave(sender As Object, e As EventArgs) Handles txtPassword.MouseLeave
        ' Moving the mouse off the field always masks the PIN again.
        txtPassword.Properties.PasswordChar = ChrW(&H25CF)
        txtPassword.Tag = "0"
    End Sub
#End Region

#Region "Methods"
    Private Sub ValidatePinCode(ByVal pinCode As String)
        Dim posUser As UserMini
        Using sc As New WCFReference.WCFServiceProvider
            posUser = sc.channel.AuthenticatePinCode(pinCode, CurrentUser.CurrentCompany.CompanyId)
        End Using
        ' A Nothing result means no user matched the PIN.
        If Not (posUser Is Nothing) Then
            CurrentPOSUser = posUser
            Me.DialogResult = DialogResult.OK
        Else
            lblInvalid.Visible = True
        End If
    End Sub
#End Region
End Class
