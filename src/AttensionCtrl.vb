''' <summary>
''' Shows a message with an icon and text colour chosen by severity, so one call to SetMessage
''' restyles the whole control.
''' </summary>
Public Class AttensionCtrl
    Public Sub SetMessage(Caption As String, icon As MessageBoxIcon)
        lblMessage.Text = Caption
        ' Warning and Information share values with Exclamation and Asterisk, so they match those
        ' cases; Error, Question and None fall to Case Else.
        Select Case icon
            Case MessageBoxIcon.Exclamation
                SvgImageBox1.SvgImage = SvgImageCollection1.Item(1)
                lblMessage.ForeColor = Color.OrangeRed
            Case MessageBoxIcon.Asterisk
                SvgImageBox1.SvgImage = SvgImageCollection1.Item(0)
                lblMessage.ForeColor = Color.FromArgb(51, 154, 255)
            Case Else
                SvgImageBox1.SvgImage = SvgImageCollection1.Item(2)
                lblMessage.ForeColor = Color.Red
        End Select
    End Sub
End Class
