''' <summary>
''' Shows htmlTextToShow on load, both rendered in the browser and as raw text.
''' </summary>
Public Class HTMLViewerFrm
    Public htmlTextToShow As String = ""
    Private Sub HTMLViewerFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.DocumentText = htmlTextToShow
        txtHTML.Text = htmlTextToShow
    End Sub
End Class
