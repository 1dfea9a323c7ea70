''' <summary>
''' Shows a report of user sessions: on load it sets up the grid, formats and colours the start, end
''' and name columns, and defaults the date range. Each Refresh click asks the WCF service for the
''' chosen user's sessions in that range and binds the result to the grid.
''' </summary>
Public Class SessionsReportFrm

#Region " Constructor "

    Private Sub SessionsReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitiateGridView(GridView1, -1)
        dtpFrom.FormatAsDate()
        dtpTo.FormatAsDate()
        ' The default range starts seven days before today and ends today.
        dtpFrom.DateTime = Today.AddDays(-7)
        dtpTo.DateTime = Today


        colSessionEnd.FormatAsDateTime()
        colSessionStart.FormatAsDateTime()

        colDisplayName.SetColor(Model.Common.ThemeColorType.Orange)
        colSessionStart.SetColor(Model.Common.ThemeColorType.Red)
        colSessionEnd.SetColor(Model.Common.ThemeColorType.Red)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

#End Region

#Region " Methods "

    Private Sub BindData()
        Try
            Dim List As List(Of Model.Common.USession)
            ' The Using block disposes the provider once the call returns or throws.
            Using Provider As New WCFReference.WCFServiceProvider
                List = Provider.channel.SessionList(qbUser.EditValue, dtpFrom.DateTime, dtpTo.DateTime)
            End Using
            ' The grid changes only when the call succeeds; on an exception it keeps its previous
            ' rows and the error is shown instead.
            grdSessions.DataSource = List
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region
End Class
