' Shows, in a grid, the leaves affecting a different month for the current company and user. On
' load, the columns and month picker are formatted and the picker is set to WKMonth or today
' before the first fetch. Refresh fetches again, and a double-click opens the focused leave's
' details.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports LORSAZO.ListHelper

Public Class LeavesAffectingDifferentMonthFrm
    Public WKMonth As Date?

    Private Sub LeavesAffectingDifferentMonthFrm_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        grdvData.InitiateGridView(-1)

        colFromDate.FormatAsDate
        colToDate.FormatAsDate
        colAffectedMonth.FormatAsCustom("MMM-yyyy")

        ddlContractType.FillLookup(LookupTypeEnum.ContractTypeId, False, True, "", True, -1, -1, "")

        colEmployeeName.SetColor(ThemeColorType.Master)
        colAffectedMonth.SetColor(ThemeColorType.Header)

        dtpFrom.FormatAsPayrollMonth

        ' WKMonth only takes effect if it is set before Load fires.
        If Not IsNothing(WKMonth) Then
            dtpFrom.DateTime = WKMonth.Value
        Else
            dtpFrom.DateTime = Today
        End If

        BindData()
    End Sub
    Private Sub BindData()
        Try
            Dim lstLeaves As List(Of Model.HR.Leave)
            Using WCFProxy As New WCFServiceProvider
                ' Only the picker's year and month are sent, so any day in a month yields the same
                ' list.
                lstLeaves = WCFProxy.channel.LeavesAffectingDifferentMonth(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpFrom.DateTime.Year, dtpFrom.DateTime.Month)
            End Using
            grdData.DataSource = lstLeaves
        Catch ex As Exception
            ' On failure the error is shown and the grid keeps its previous data.
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub grdvData_DoubleClick(sender As Object, e As EventArgs) Handles grdvData.DoubleClick
        ' Skips double-clicks when no row is focused, such as on an empty grid.
        If grdvData.GetFocusedRow IsNot Nothing Then
            Dim LeaveRow As Model.HR.Leave = CType(grdvData.GetFocusedRow(), Model.HR.Leave)
            OpenDetailsFormOutOfList(Model.Common.ListType.HRLeave, LeaveRow.LeaveId)
        End If
    End Sub
End Class
