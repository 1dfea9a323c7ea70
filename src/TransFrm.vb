Imports LORSAZO.Model.Inventory

''' <summary>
''' A stock transaction opened from a product's history: the party it refers to and its lines, read
''' only.
''' </summary>
Public Class TransFrm

    Property _RecordId As Integer = -1
    Property TransType As inTransType

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblRefName.SetRes("RefName", ":")
    End Sub

    Private Sub TransFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Text = Res.GetRes(TransType.ToString)
            Using provider As New WCFReference.WCFServiceProvider()
                Dim obj As Trans = provider.channel.TransRow(_RecordId)
                If obj Is Nothing Then Return
                txtRefName.Text = obj.RefFullName
                grdLines.DataSource = obj.TransItems
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

End Class
