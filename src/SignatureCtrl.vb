' Shows the stored signature image for one record and opens a signature form on double-click;
' RefName must be set before GetSignature, which records RefId and fills obj.
Imports LORSAZO.DrawingHelper
Public Class SignatureCtrl
    Public Property RefName As String
    ''' <summary>
    ''' Stays -1 until GetSignature records an id.
    ''' </summary>
    Public Property RefId As Integer = -1
    Dim obj As LORSAZO.Model.Common.Signature

    Public Sub GetSignature(RecordId As Integer)
        Try
            RefId = RecordId
            Using wcf As New WCFReference.WCFServiceProvider
                obj = wcf.channel.SignatureRow(RefName, RefId, "")
            End Using

            If obj IsNot Nothing Then
                picSignature.Image = Base642Image(obj.SSignature)
            Else
                ' With no stored row, the picture is cleared and obj holds a blank Signature keyed
                ' by RefName and RefId.
                picSignature.Image = Nothing
                obj = New LORSAZO.Model.Common.Signature() With {.RefName = RefName,
                .RefId = RefId}
            End If
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub picSignature_DoubleClick(sender As Object, e As EventArgs) Handles picSignature.DoubleClick
        Using frm As New SignatureFrm With {.RefName = RefName,
            .RefId = RefId}
            frm.ShowDialog()
        End Using
    End Sub
End Class
