' Checks the recipient address when Send is clicked, builds an Email from the form's fields and
' passes it to the WCF service, then confirms success or shows the exception.
#Region "Imports"

Imports LORSAZO.Model.Common
Imports LORSAZO.WCFInterface
Imports DevExpress.XtraEditors

#End Region

Public Class AdhocSendByEmailFrm

#Region "Events"

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            ' Only the To box is validated: an empty or badly formatted address puts an error on
            ' it and returns before anything is sent.
            If txtTo.Text = "" Then
                Err.SetError(txtTo, Res.GetRes("RequiredField"))
                Exit Sub
            Else
                If Not Expressions.IsEmailFormat(txtTo.Text) Then
                    Err.SetError(txtTo, Res.GetRes("InvalidEmailFormat"))
                    Exit Sub
                End If
            End If

            Dim vEmail As Email = New Email
            With vEmail
                .EmailTo = txtTo.Text
                .Subject = txtSubject.Text
                .Body = txtHTMLCode.Text
                .RecepientName = txtRecepientName.Text
                .EmailCC = txtCC.Text
                .EmailBCC = txtBCC.Text
                .PreparedBy = CurrentUser.UserId
                .WithEmailTemplate = True
            End With

            ' The Using block disposes the service provider once SendEmail returns or throws.
            Using vWCFServiceProvider As New WCFReference.WCFServiceProvider
                Dim vIMainService As ISCOBALService = vWCFServiceProvider.channel
                vIMainService.SendEmail(vEmail)
            End Using

            ' This is reached only if SendEmail did not throw; any exception goes to SMessage
            ' instead.
            XtraMessageBox.Show(Res.GetRes("EmailSentSuccessfully"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

#End Region

End Class
