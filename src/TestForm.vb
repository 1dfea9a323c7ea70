''' <summary>
''' Handles the base class's Load event with an empty method, adding no load-time work.
''' </summary>
Public Class TestForm
    Private Sub TestForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
