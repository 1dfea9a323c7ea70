' A feedback dialog that opens with the caller's Rating on the rating control and, on submit,
' emails the chosen rating with the typed feedback through the WCF service. Set Rating before
' showing the form; it is read only on load and never written back.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common

Public Class RatingFrm
    Public Rating As Decimal = 0D

    Private Sub RatingFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The control uses twice the Rating field's scale, so a Rating of 3.5 displays as 7.
        RatingControl1.Rating = Rating * 2
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        Try
            Dim Email As New Email
            Email.EmailTo = "feedback@vendor.example"
            ' The subject takes the control's value, which is on the doubled scale, not the Rating
            ' field.
            Email.Subject = "LORSAZO Rating - " & RatingControl1.Rating.ToString
            Email.Body = MemoEdit1.Text
            Email.PreparedBy = CurrentUser.UserId
            Email.RecepientName = "Mr. John Doe"

            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine(String.Format("<b>Rating:</b>    {0}<br>", RatingControl1.EditValue.ToString()))
            sb.AppendLine(String.Format("<b>Feedback:</b>    {0}<br>", MemoEdit1.Text))
            sb.AppendLine(String.Format("<b>Name:</b>    {0}<br>", CurrentUser.DisplayName))
            sb.AppendLine(String.Format("<b>Company:</b>    {0}<br><br>", CurrentUser.CurrentCompany.CompanyName))
            Email.Body = sb.ToString()

            Using LORSAZOServiceRef As New WCFReference.WCFServiceProvider
                Dim LORSAZOService = LORSAZOServiceRef.channel
                Dim EmailSetting As EmailSetting = Nothing
                LORSAZOService.SendEmail(Email, EmailSetting)
            End Using

            XtraMessageBox.Show("Your rating is appreciated. Thank you", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' OK is set only if sending did not throw; on an exception the error is shown and the
            ' dialog stays open.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
