' Shows an employee settlement report for the current company in a grid and lets the user export
' it to Excel. The constructor localizes captions and applies right-to-left layout, and Load sets
' column formats, colors and defaults. Refresh asks the WCF service for the rows at the chosen
' date with the discharged filter and binds them to the grid. The type selector switches between
' the leave-days band and the indemnity band of the same grid.
Imports LORSAZO.Model.Common
Imports DevExpress.XtraGrid.Views
Public Class EmployeeSettlementReportFrm

    Public Sub New()

        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
    End Sub
    Private Sub LocalizeMe()
        SetRes(lblAt, "At Date", ":")
        SetRes(btnExport, "Export", "")
        SetRes(btnRefresh, "Refresh", "")
        SetRes(colGrossBasicSalary, "GBasicSalary", "")
        SetRes(colCalendaryDays, "CalendarDays", "")
        SetRes(colEmployeeId, "Id", "")
        SetRes(colEmployeeName, "EmployeeName", "")
        SetRes(colEmployeeNo, "EmployeeNo", "")
        SetRes(colIdNumber, "IdNo", "")
        SetRes(colIndemnityDays, "IndemnityDays", "")
    End Sub
    Private Sub EmployeeSettlementReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InitiateGridView(grdView)
        colJoiningDate.FormatAsDate
        colLastWorkingDate.FormatAsDate
        colGrossBasicSalary.FormatAsDecimal(False, True, -1)
        colLeaveDaysTotal.FormatAsDecimal(False, False, -1)
        colLeaveDaysPaid.FormatAsDecimal(False, False, -1)
        colLostBalance.FormatAsDecimal(False, False, -1)
        colLeaveBalanceDays.FormatAsDecimal(False, True, -1)
        colIndemnityDays.FormatAsDecimal(False, True, -1)
        colCalendaryDays.FormatAsDecimal(False, True, -1)
        colUnpaidLeaveDays.FormatAsDecimal(False, False, -1)
        colFullIndemnity.FormatAsDecimal(False, True, -1)
        colLeaveBalanceSalary.FormatAsDecimal(False, True, -1)
        dtpAtDate.DateTime = Today
        dtpAtDate.FormatAsDate()
        dtpAtDate.Focus()
        ' The Refresh handler converts this value with CInt, so it must stay an
        ' integer-convertible value.
        rdoIsDischarged.EditValue = 0
        grpType.EditValue = 0
        colEmployeeId.SetColor(ThemeColorType.C1)
        colLeaveDaysTotal.SetColor(ThemeColorType.C2)
        colLostBalance.SetColor(ThemeColorType.C2)
        colLeaveDaysPaid.SetColor(ThemeColorType.C2)
        colLeaveBalanceDays.SetColor(ThemeColorType.LeavePaidBalance)
        colLeaveBalanceSalary.SetColor(ThemeColorType.LeavePaidBalanceSalary)
        colCalendaryDays.SetColor(ThemeColorType.C2)
        colUnpaidLeaveDays.SetColor(ThemeColorType.C2)
        colIndemnityDays.SetColor(ThemeColorType.LeavePaidBalance)
        colFullIndemnity.SetColor(ThemeColorType.LeavePaidBalanceSalary)
        colGrossBasicSalary.SetColor(ThemeColorType.C3)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim aSource As List(Of LORSAZO.Model.HR.EmployeeMini)
            ' The Using block disposes the service provider before the grid is bound.
            Using aWCF As New WCFReference.WCFServiceProvider
                ' The same date is passed for both date arguments, so the report covers a single
                ' day.
                aSource = aWCF.channel.EmployeeSettlementReport(CurrentUser.CurrentCompany.CompanyId, dtpAtDate.DateTime, dtpAtDate.DateTime, CInt(rdoIsDischarged.EditValue))
            End Using
            ' The grid is rebound only when the call succeeds; on an exception the previous rows
            ' stay and the error is shown.
            grdMain.DataSource = aSource
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The "MMM" part follows the current culture's abbreviated month name, so the file name
        ' changes with the UI language.
        ExportToExcel(grdView, $"Employees_Settlement_Report_At_{dtpAtDate.DateTime.ToString("dd-MMM-yyyy")}")
    End Sub

    Private Sub grpType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles grpType.SelectedIndexChanged
        Dim showLeaveDays As Boolean

        ' Only indexes 0 and 1 are handled. Each of them leaves exactly one of the two bands
        ' visible. Any other index leaves the bands as they were.
        Select Case grpType.SelectedIndex
            Case 0 ' leaves
                showLeaveDays = True
                bndLeaveDays.Visible = showLeaveDays
                bndIndemnityDays.Visible = Not showLeaveDays
            Case 1 ' indemnity
                showLeaveDays = False
                bndIndemnityDays.Visible = Not showLeaveDays
                bndLeaveDays.Visible = showLeaveDays
        End Select
    End Sub


End Class
