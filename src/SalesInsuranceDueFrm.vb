' Loads the sales insurance amounts due for the current company at a chosen date from the WCF
' service and shows them in a grid, where selected employees can be posted to a payroll month or
' have a posted payment reversed. The list from the last load is kept in a field, and both post
' and reverse validate the selection against it. That load must therefore run before posting or
' reversing, which is why the posting group is shown only after Calculate. Each successful post or
' reversal reloads the list with the same inputs.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.ControlsExtensions
Imports LORSAZO.DataFormatExtensions
Imports LORSAZO.LookupsControlsExtensions
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR

Public Class SalesInsuranceDueFrm
    ''' <summary>
    ''' Result of the last service call, bound to the grid and searched by EmployeeId when
    ''' validating a selection; it stays Nothing until Calculate runs.
    ''' </summary>
    Private lst As List(Of PRSalesInsuranceItem)
    Private Sub SalesInsuranceDueFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'setup controls
        InitiateGridView(grdvData)
        dtpAtDate.FormatAsDate()
        ' The at-date starts at today, so Calculate works without picking a date.
        dtpAtDate.DateTime = Today
        dtpPayrollMonth.FormatAsPayrollMonth()
        colPreviousPeriod.FormatAsDecimal(False, True, -1)
        colToDate.FormatAsDate()

        ThemeColorsMdl.SetColor(colPreviousPeriod, ThemeColorType.Unit)
        colEmployeeName.SetColor(ThemeColorType.Unit)
        colIdNumber.SetColor(ThemeColorType.Unit)
        colProjectName.SetColor(ThemeColorType.Unit)
        colJobRole.SetColor(ThemeColorType.Unit)
        colIsDischarged.SetColor(ThemeColorType.Unit)
        colToDate.SetColor(ThemeColorType.Unit)

        ' The settlement status lookup is filled once, when the form loads.
        ddlSettlementStatus.FillLookup(LookupTypeEnum.PRSalesInsuranceStatus, , True)
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        CalculateSalesInsurance()
        ' The posting controls are shown even if the call failed, because the return value is not
        ' checked.
        grpPost.Visible = True
    End Sub


    Private Function CalculateSalesInsurance() As Boolean
        Try
            'call the service
            Using wcf As New LORSAZO.WCFReference.WCFServiceProvider
                ' The with-posted checkbox is passed to the service, so which rows come back
                ' depends on it as well as on the company and the date.
                lst = wcf.channel.PRSalesInsuranceItemDue(CurrentUser.CurrentCompany.CompanyId, dtpAtDate.DateTime, chkWithPosted.Checked)
            End Using
            grdData.DataSource = lst
            grdData.RefreshDataSource()
        Catch ex As Exception
            ' A failed call leaves lst and the grid as they were before the call.
            Call SMessage.Show(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every selected row is checked before anything is sent, and the first row that fails stops
    ''' the whole post, so a selection is never partly posted.
    ''' </summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        Try
            'check validations
            'let's take data source from list and then check if there are only unpaid records...
            Dim lstSelectedIds As List(Of Integer) = grdvData.GetSelectedIdsList("EmployeeId")
            Dim itm As PRSalesInsuranceItem
            For Each id As Integer In lstSelectedIds
                ' This matches the first row with that EmployeeId and throws if none exists, which
                ' the Catch below reports.
                itm = lst.First(Function(x) x.EmployeeId = id)
                If itm.IsPaid Then
                    Call XtraMessageBox.Show(Res.GetRes("OnlyUnPaidAmountsCanBePosted"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' The lock is tested on the month picked for posting, for each employee.
                If dtpPayrollMonth.IsPayrollMonthLocked(itm.EmployeeId) Then
                    Call XtraMessageBox.Show(Res.GetRes("PayrollMonthIsLocked"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next
            'let's show confirmation dialog with number of selected employees
            If XtraMessageBox.Show(String.Format("Are you sure to post the payment for the selcted {0} employee(s)?",
                                                 grdvData.SelectedRowsCount), ProductName, MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2
                                  ) = DialogResult.No Then _
                Exit Sub

            'ok do posting
            Dim selectedIds As String = grdvData.GetSelectedIds("EmployeeId")
            ' An empty id string means nothing was selected, so the post is skipped without a
            ' message.
            If selectedIds <> "" Then
                Using wcf As New LORSAZO.WCFReference.WCFServiceProvider
                    ' Only the year and month of the picker are sent, so its day is ignored.
                    wcf.channel.PRSalesInsuranceItemPost(selectedIds, dtpPayrollMonth.DateTime.Year, dtpPayrollMonth.DateTime.Month)
                End Using
            Else
                Exit Sub
            End If
            'update info
            CalculateSalesInsurance()
            ' The success message shows only after the reload, so the grid already shows the new
            ' paid state.
            XtraMessageBox.Show("Due payments posted successfully.", ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
        Catch ex As Exception
            Call SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnUnPost_Click(sender As Object, e As EventArgs) Handles btnUnPost.Click
        Try
            'check validations
            'let's take data source from list and then check if there are only paid records...
            Dim lstSelectedIds As List(Of Integer) = grdvData.GetSelectedIdsList("EmployeeId")
            Dim itm As PRSalesInsuranceItem
            ' This mirrors the post checks in reverse: every selected row must already be paid, or
            ' nothing is reversed.
            For Each id As Integer In lstSelectedIds
                itm = lst.First(Function(x) x.EmployeeId = id)
                If Not itm.IsPaid Then
                    Call XtraMessageBox.Show(Res.GetRes("OnlyPaidAmountsCanBeReversed"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' The lock is checked on the payroll month the payment was posted to, not the picked one.
                If CDate(itm.PayrollMonthName).IsPayrollMonthLocked(itm.EmployeeId) Then
                    Call XtraMessageBox.Show(Res.GetRes("PayrollMonthIsLocked"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next
            'let's show confirmation dialog with number of selected employees
            If XtraMessageBox.Show(String.Format("Are you sure to revert back the payment for the selcted {0} employee(s)?",
                                                 grdvData.SelectedRowsCount), ProductName, MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2
                                  ) = DialogResult.No Then _
                Exit Sub

            'ok do unposting
            Dim selectedIds As String = grdvData.GetSelectedIds("EmployeeId")
            If selectedIds <> "" Then
                Using wcf As New LORSAZO.WCFReference.WCFServiceProvider
                    ' Reversal sends only the employee ids; the picked month is not used.
                    wcf.channel.PRSalesInsuranceItemUnPost(selectedIds)
                End Using
            Else
                Exit Sub
            End If
            'update info
            CalculateSalesInsurance()
            XtraMessageBox.Show("Payments reverted back successfully.", ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
        Catch ex As Exception
            Call SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name ends with the at-date in day, short month and year form, so exports made
        ' for different dates get different names.
        grdvData.ExportToExcel("Sales Insurance Due " & Format(dtpAtDate.DateTime, "dd-MMM-yyyy"))
    End Sub
End Class
