''' <summary>
''' Plain editor of a report template: the template's text is edited as it is and, on Save, handed back in
''' ReportStream. Nothing is saved to the service here; FReport.Design returns the bytes to its caller.
''' </summary>
Public Class ReportDesignerFrm
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        btnSave.SetRes("Save", "")
        btnCancel.SetRes("Cancel", "")
    End Sub

    Public Property ReportStream() As IO.MemoryStream
    Public Property ReportTitle() As String

    Private Sub ReportDesignerFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = ReportTitle
            If ReportStream IsNot Nothing Then
                Using reader As New IO.StreamReader(New IO.MemoryStream(ReportStream.ToArray), System.Text.Encoding.UTF8)
                    txtDefinition.Text = reader.ReadToEnd
                End Using
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(txtDefinition.Text)
            ' The edited text must still load as a report before it is handed back.
            Dim rpt As New FastReport.Report
            rpt.Load(New IO.MemoryStream(bytes))
            ReportStream = New IO.MemoryStream(bytes)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
