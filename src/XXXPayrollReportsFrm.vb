' Two payroll reports driven by the same From and To month pickers: a bank letter of sponsored
' employees' work-permit salaries for the To month, and a per-employee outstanding-balance summary
' over the From to To range. Each refresh button fetches its data through the WCF service provider
' and binds a list to its grid, and each export button writes that grid's view to Excel.
' Double-clicking a summary row opens that employee's statement window.
Imports LORSAZO.Model.Common

Public Class XXXPayrollReportsFrm

    Sub New()
        InitializeComponent()
        ' Captions are set after InitializeComponent because the controls only exist once it has
        ' run; RTL layout is then applied to the form and to both tab pages.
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
        ' The default range starts ten months back, so it covers eleven payroll months counting
        ' both ends.
        dtpFromWKMonth.EditValue = Today.AddMonths(-10)
        dtpToWKMonth.EditValue = Today
        colEarning.FormatAsDecimal(False, True, -1)
        colDeduction.FormatAsDecimal(False, True, -1)
        colBalance.FormatAsDecimal(False, True, -1)
    End Sub
    ''' <summary>
    ''' The bank transfer of the sponsored employees in the saved payroll of the month (the To month): each one's
    ''' work-permit salary, numbered, in the company's currency.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim lst As List(Of Model.HR.EmployeeMini)
            Dim currency As Model.Common.Currency
            Using s As New WCFReference.WCFServiceProvider
                ' Only the To month's year and month reach the service, so the From picker has no
                ' effect on the bank letter; the sponsored filter runs on the client after the
                ' full list arrives.
                lst = s.channel.BankLetterFromPayroll(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpToWKMonth.DateTime.Year, dtpToWKMonth.DateTime.Month).Where(Function(x) x.IsSponsored).ToList()
                currency = s.channel.CurrencyRow(CurrentUser.CurrentCompany.LCCurrencyId)
            End Using
            ' RowNum numbers the rows from 1 in list order after filtering; CurrencyCode falls
            ' back to an empty string when no currency row comes back.
            For i = 0 To lst.Count - 1
                lst(i).RowNum = i + 1
                lst(i).CurrencyCode = If(currency Is Nothing, "", currency.CurrencyCode)
            Next
            grdBankLetter.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim BnkNme As String = ""
        BnkNme = "Bank_Letter"
        grdvBankLetter.ExportToExcel(BnkNme)
    End Sub
    ''' <summary>
    ''' Each employee's earnings, deductions and the balance still to be paid over the saved payroll of the months from
    ''' From to To, of those with a balance.
    ''' </summary>
    Private Sub btnRefreshEmployeeStatementSummary_Click(sender As Object, e As EventArgs) Handles btnRefreshEmployeeStatementSummary.Click
        Try
            ' Year times 12 plus month turns each picker into one comparable integer, for example
            ' 2023-11 gives 24287 and 2024-02 gives 24290, and the filter keeps both ends; if From
            ' is after To, no month matches and the grid comes up empty.
            Dim fromMonth = dtpFromWKMonth.DateTime.Year * 12 + dtpFromWKMonth.DateTime.Month, toMonth = dtpToWKMonth.DateTime.Year * 12 + dtpToWKMonth.DateTime.Month
            Dim lst As New List(Of Model.HR.Payroll)
            Using s As New WCFReference.WCFServiceProvider
                ' Each payroll employee costs one EmployeeStatement call, all made inside one
                ' service connection.
                For Each e1 In s.channel.PayrollEmployees(CurrentUser.CurrentCompany.CompanyId)
                    Dim months = s.channel.EmployeeStatement(e1.EmployeeId).Where(Function(x) x.WKYear * 12 + x.WKMonth >= fromMonth AndAlso x.WKYear * 12 + x.WKMonth <= toMonth).ToList()
                    ' An employee is dropped when the range holds no statements or when the
                    ' balances net to zero, even if single months are nonzero.
                    If months.Count = 0 OrElse months.Sum(Function(x) x.Balance) = 0 Then Continue For
                    ' OU and position come from the last statement row in the order the service
                    ' returned.
                    Dim last = months.Last()
                    lst.Add(New Model.HR.Payroll With {.EmployeeId = e1.EmployeeId, .EmployeeName = e1.EmployeeName, .OUName = last.OUName, .PositionName = last.PositionName,
                            .Earning = months.Sum(Function(x) x.TotalEarning), .Deduction = months.Sum(Function(x) x.TotalDeduction), .StatementBalance = months.Sum(Function(x) x.Balance)})
                Next
            End Using
            grdStatementSummary.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnExportOutstandingBalances_Click(sender As Object, e As EventArgs) Handles btnExportOutstandingBalances.Click
        Dim BnkNme As String = ""
        BnkNme = "Outstanding_Balances"
        grdvStatementSummary.ExportToExcel(BnkNme)
    End Sub

    Private Sub grdStatementSummary_DoubleClick(sender As Object, e As EventArgs) Handles grdStatementSummary.DoubleClick
        Try
            ' Group rows and an empty focus are skipped, so the cast below sees only data rows.
            If grdvStatementSummary.GetFocusedRow IsNot Nothing AndAlso Not grdvStatementSummary.IsGroupRow(grdvStatementSummary.FocusedRowHandle) Then
                Dim Pay As Model.HR.Payroll = grdvStatementSummary.GetFocusedRow
                Dim Frm As New EmployeeStatementFrm
                Frm.EmployeeId = Pay.EmployeeId
                ' The window is shown modelessly, so each double-click opens another one.
                Frm.Show()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
