''' <summary>
''' Edits a text kept as HTML. The markup is shown and edited as it is, so what is set is what is
''' read back.
''' </summary>
Public Class RichEditCtrl

    Public Sub SetHTMLText(HTMLText As String)
        txtHTML.Text = HTMLText
    End Sub

    Public Function GetHTMLText() As String
        Return txtHTML.Text
    End Function

End Class
