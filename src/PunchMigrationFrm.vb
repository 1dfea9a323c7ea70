' Triggers a server-side punch migration through the WCF service and shows the migration list in a
' grid. Load formats the grid columns and then binds the list. The migrate button runs the
' migration, reports the outcome and rebinds. Refresh only rebinds. Each service call opens its
' own provider, which is disposed right after the call. Exceptions are caught and shown rather
' than passed on.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFInterface
Imports LORSAZO.WCFReference

Public Class PunchMigrationFrm

    Private Sub btnMigrate_Click(sender As System.Object, e As System.EventArgs) Handles btnMigrate.Click
        MigratePunches()
        ' The grid is rebound even when the migration reported failure or found nothing.
        BindData()
    End Sub

    Private Sub MigratePunches()
        Try
            Dim result As Integer
            Dim ErrMsg As String = ""
            Using server As New WCFServiceProvider
                result = server.channel.MigratePunches(ErrMsg)
            End Using

            ' The returned count picks the message: -1 shows ErrMsg, 0 means nothing new, and 5
            ' shows "5 Punch(s) migrated successfully".
            If result = -1 Then
                XtraMessageBox.Show(String.Format("Could not retrieve punches!{0}{1}", vbNewLine, ErrMsg), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf result = 0 Then
                XtraMessageBox.Show("Could not find any new punches!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                XtraMessageBox.Show(String.Format("{0} Punch(s) migrated successfully", result), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim M As List(Of PunchMigration)

            Using server As New WCFServiceProvider
                M = server.channel.PunchMigrationList()
            End Using

            ' If the service call throws, this assignment is skipped and the grid keeps its
            ' previous rows.
            grdData.DataSource = M


        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub PunchMigrationFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Column formatting is set up before the first bind.
        GridView1.InitiateGridView(-1)
        colMigratedOn.FormatAsDateTime
        colLastPunch.FormatAsDateTime
        colMigratedOn.SetColor(ThemeColorType.Date)
        BindData()
    End Sub
End Class
