''' <summary>
''' A dialog whose OK button closes it with a Cancel result, and whose trackbar moves two labels and
''' widens a third, ten pixels per step.
''' </summary>
Public Class HelpFrm
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub trkLWD_EditValueChanged(sender As Object, e As EventArgs) Handles trkLWD.EditValueChanged
        ' Value 3 puts both labels at x = 30 and makes the period label 30 wide, so the labels'
        ' left edges meet its right end.
        lblLWD.Location = New Point(trkLWD.Value * 10, lblLWD.Location.Y)
        lblLWDDesc.Location = New Point(trkLWD.Value * 10, lblLWDDesc.Location.Y)
        lblWorkingPeriod.Size = New Size(trkLWD.Value * 10, lblWorkingPeriod.Height)
    End Sub
End Class
