Imports LORSAZO.WCFReference

''' <summary>
''' A note on a leave whose employee has not resumed duty yet (a call made, a reason given).
''' </summary>
Public Class ResumeNoteFrm
    Public LeaveId As Integer = -1

    Public Sub New()
        InitializeComponent()

        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        Me.SetRes("ResumeNote", "")
        lblNote.SetRes("Note", ":")
        btnOK.SetRes("OK", "")
        btnCancel.SetRes("Cancel", "")
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            Using s As New WCFServiceProvider
                s.channel.ResumeNoteSave(LeaveId, txtNote.Text, CurrentUser.UserId)
            End Using
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

End Class
