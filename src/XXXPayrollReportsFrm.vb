Imports LORSAZO.Model.Common

''' <summary>
''' Payroll reports form: a bank transfer list and a per-employee earnings, deductions and balance
''' summary, each exportable to Excel.
''' </summary>
Public Class XXXPayrollReportsFrm

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabOutstandingBalances.SetRTL
        tabSponsoredDischarged.SetRTL
    End Sub
    Private Sub LocalizeMe()
        tabOutstandingBalances.SetRes("OutstandingBalances", "")
        tabSponsoredDischarged.SetRes("Sponsored_Discharged", "")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        btnExport.SetRes("Export", "")
        btnRefresh.SetRes("Refresh", "")
        colBalance.SetRes("Balance", "")
        colDeduction.SetRes("Deduction", "")
        colEarning.SetRes("Earning", "")
        colEmpName.SetRes("EmployeeName", "")
        colPositionName.SetRes("Position", "")
        colOUName.SetRes("OU", "")
        colEarning.SetColor(ThemeColorType.Income)
        colDeduction.SetColor(ThemeColorType.Expense)
        colBalance.SetColor(ThemeColorType.Balance)
    End Sub
    Private Sub PayrollReportsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdvBankLetter.InitiateGridView(-1)
        colWorkPermitSalary.FormatAsDecimal(False, True, -1)
        dtpToWKMonth.FormatAsPayrollMonth()
        dtpFromWKMonth.FormatAsPayrollMonth()
        ' The range defaults to the ten months ending today, replacing the fixed dates set in the
        ' designer.
        dtpFromWKMonth.EditValue = Today.AddMonths(-10)
        dtpToWKMonth.EditValue = Today
        colEarning.FormatAsDecimal(False, True, -1)
        colDeduction.FormatAsDecimal(False, True, -1)
        colBalance.FormatAsDecimal(False, True, -1)
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim BnkNme As String = ""
        BnkNme = "Bank_Letter"
        grdvBankLetter.ExportToExcel(BnkNme)
    End Sub
    Private Sub btnRefreshEmployeeStatementSummary_Click(sender As Object, e As EventArgs) Handles btnRefreshEmployeeStatementSummary.Click
    End Sub
    Private Sub btnExportOutstandingBalances_Click(sender As Object, e As EventArgs) Handles btnExportOutstandingBalances.Click
        Dim BnkNme As String = ""
        BnkNme = "Outstanding_Balances"
        grdvStatementSummary.ExportToExcel(BnkNme)
    End Sub

    Private Sub grdStatementSummary_DoubleClick(sender As Object, e As EventArgs) Handles grdStatementSummary.DoubleClick
        Try
            ' A double-click can land on a header, empty space or a group row; only a focused data
            ' row opens a statement.
            If grdvStatementSummary.GetFocusedRow IsNot Nothing AndAlso Not grdvStatementSummary.IsGroupRow(grdvStatementSummary.FocusedRowHandle) Then
                ' Rows bound to this grid must be Model.HR.Payroll; any other row type fails the
                ' conversion and is reported by the handler below.
                Dim Pay As Model.HR.Payroll = grdvStatementSummary.GetFocusedRow
                Dim Frm As New EmployeeStatementFrm
                Frm.EmployeeId = Pay.EmployeeId
                Frm.Show()
            End If
        Catch ex As Exception
            ' Errors are shown to the user instead of propagating out of the event handler.
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
