' Sends three date editor values to the service's SaveDateTime and shows the returned text; the
' two send buttons differ only in reading DateTime or EditValue.
Imports DevExpress.XtraEditors

Public Class TestFrm

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' A new client is built per click, and Using disposes it even when the call throws.
        Using client As New WCFReference.WCFServiceProvider
            lblreturn.Text = client.channel.SaveDateTime(dtpDate.DateTime, dtpDateAndTime.DateTime, dtpDateAndTimeOff.DateTime)
        End Using
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Using client As New WCFReference.WCFServiceProvider
            ' CDate throws on a value it cannot convert, while an empty editor's Nothing becomes
            ' the default Date.
            lblreturn.Text = client.channel.SaveDateTime(dtpDate.EditValue, dtpDateAndTime.EditValue, CDate(dtpDateAndTimeOff.EditValue))
        End Using
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        dtpDate.FormatAsDate
        dtpDateAndTime.FormatAsDateTime
        dtpDateAndTimeOff.FormatAsDateTime
    End Sub
End Class
