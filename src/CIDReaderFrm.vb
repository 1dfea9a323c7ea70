''' <summary>
''' Hosts the reader control and starts its card reader when the form loads.
''' </summary>
Public Class CIDReaderFrm

    Private Sub CIDReaderFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CidReaderCtrl1.InitializeReader()
    End Sub
End Class
