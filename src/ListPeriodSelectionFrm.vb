''' <summary>
''' Asks for a period: the caller sets dtpFrom and dtpTo, and reads them back when the dialog answers OK.
''' </summary>
Public Class ListPeriodSelectionFrm
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblFrom.SetRes("FromDate", "")
        lblTo.SetRes("ToDate", "")
        btnOK.SetRes("OK", "")
        btnCancel.SetRes("Cancel", "")
        Me.SetRes("Period", "")
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
