Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' An employee's statement: the saved payroll of each month, its earnings, deductions, net, paid and balance.
''' </summary>
Public Class EmployeeStatementFrm
    ''' <summary>
    ''' Set by the caller before the form loads; the Load handler passes it to the service to fetch
    ''' the statement rows.
    ''' </summary>
    Public EmployeeId As Integer

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub

    Private Sub LocalizeMe()
        colMonth.SetRes("Month", "")
        colTotalEarning.SetRes("Earning", "")
        colTotalDeduction.SetRes("Deduction", "")
        colNetSalary.SetRes("NetSalary", "")
        colPaidAmount.SetRes("PaidAmount", "")
        colBalance.SetRes("Balance", "")
    End Sub

    ''' <summary>
    ''' Formats and colours the amount columns, then fetches the employee's payroll rows in one
    ''' service call and binds them; any failure shows a message.
    ''' </summary>
    Private Sub EmployeeStatementFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            grdvStatement.InitiateGridView(-1)
            colTotalEarning.FormatAsDecimal(False, True, -1)
            colTotalDeduction.FormatAsDecimal(False, True, -1)
            colNetSalary.FormatAsDecimal(False, True, -1)
            colPaidAmount.FormatAsDecimal(False, True, -1)
            colBalance.FormatAsDecimal(False, True, -1)
            colTotalEarning.SetColor(ThemeColorType.Income)
            colTotalDeduction.SetColor(ThemeColorType.Expense)
            colBalance.SetColor(ThemeColorType.Balance)
            Dim lst As List(Of Model.HR.Payroll)
            Using s As New WCFServiceProvider
                lst = s.channel.EmployeeStatement(EmployeeId)
            End Using
            ' The caption takes the employee name from the first row; an empty list leaves the
            ' caption unchanged and the grid empty.
            If lst.Count > 0 Then Me.Text = String.Format("{0} - {1}", Me.Text, lst(0).EmployeeName)
            grdStatement.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdvStatement_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdvStatement.CustomUnboundColumnData
        ' colMonth is unbound, so the grid asks for its value row by row.
        If e.IsGetData AndAlso e.Column Is colMonth Then
            Dim p = CType(e.Row, Model.HR.Payroll)
            ' Day 1 stands in for the whole month; a WKMonth outside 1 to 12 makes the Date
            ' constructor throw.
            e.Value = New Date(p.WKYear, p.WKMonth, 1)
        End If
    End Sub
End Class
