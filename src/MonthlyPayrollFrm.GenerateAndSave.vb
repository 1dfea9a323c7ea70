' Generates, reloads and saves one month's payroll for the current company through a WCF service,
' and shows the result in a DevExpress grid. Generating and loading both fill the shared
' lstPayroll with one Payroll per employee, each carrying its PayrollItems and PayrollProjects.
' The grid binds to that list directly and reads it by list index for its per-transaction-type
' unbound columns. When any row is selected, generating and saving touch only those rows;
' otherwise the whole month is rebuilt, and on save it is deleted and rewritten. Each long
' operation disables the toolbar and month picker and pumps UI messages so the stop button can set
' StopJob, and its Finally block restores the controls.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Partial Public Class MonthlyPayrollFrm
    Inherits XtraForm

#Region "Coloumn Actions"
    ''' <summary>
    ''' Generates payroll for the month in dtpWKMonth, either for every employee or only for the
    ''' selected rows. Each row is built in two service calls: PayrollGenerate supplies the header
    ''' figures (days, salary parts, status, cost centre), then PayrollGenerateOfEmployee computes
    ''' items and projects from them. Nothing runs when objPayrollMonth reports the month as locked.
    ''' </summary>
    Private Sub btnGeneratePayroll_Click(sender As Object, e As EventArgs) Handles btnGeneratePayroll.ItemClick
        Try
            ' objPayrollMonth is reloaded when it is missing or belongs to a different month than
            ' the picker. For example, if it was loaded for month 5 and the picker now shows month
            ' 6, it is reloaded, so the IsLocked test below checks the month actually being
            ' generated.
            If IsNothing(objPayrollMonth) OrElse objPayrollMonth.WKYear <> dtpWKMonth.DateTime.Year OrElse objPayrollMonth.WKMonth <> dtpWKMonth.DateTime.Month Then
                GetPayrollMonth()
            End If

            If Not objPayrollMonth.IsLocked Then
                ' Answering Yes opens the maintenance form for that month and abandons generation.
                ' Answering No goes on with the leaves as they stand.
                Dim CountLeaveAffectingDifferentMonth As Integer = LeavesAffectingDifferentMonth()
                If CountLeaveAffectingDifferentMonth > 0 Then
                    If XtraMessageBox.Show($"There are {CountLeaveAffectingDifferentMonth} leaves affecting different months.{vbNewLine} Would you like to stop generating payroll and maintain them?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Dim LeavesAffectingDifferentMonthFrm As New LeavesAffectingDifferentMonthFrm
                        LeavesAffectingDifferentMonthFrm.WKMonth = dtpWKMonth.DateTime
                        LeavesAffectingDifferentMonthFrm.ShowDialog()
                        Exit Sub
                    End If
                End If

                ' The options form gets the current list and the month. Anything but OK cancels
                ' before any control is disabled or any service call is made.
                Dim PayrollGenerateOptionsFrm As New PayrollGenerateOptionsFrm
                PayrollGenerateOptionsFrm.lstPayroll = lstPayroll
                PayrollGenerateOptionsFrm.WKYear = dtpWKMonth.DateTime.Year
                PayrollGenerateOptionsFrm.WKMonth = dtpWKMonth.DateTime.Month
                If PayrollGenerateOptionsFrm.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If

                ' Option 3 does no generation. It only rebinds the grid to lstPayroll and reports
                ' how many entries lstGap holds.
                If PayrollGenerateOptionsFrm.RetOption = 3 Then
                    grdPayroll.DataSource = lstPayroll
                    grdPayroll.RefreshDataSource()
                    XtraMessageBox.Show($"{PayrollGenerateOptionsFrm.lstGap.Count} employee(s) have been removed", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Selected mode is on when at least one row has IsSelected. In that mode only
                ' those rows are regenerated, and the rest of the list is left as is.
                Dim blnWithSelected As Boolean = False

                Res.GetRes("all", "")
                If Not lstPayroll Is Nothing Then
                    If lstPayroll.Exists(Function(x) x.IsSelected) Then
                        blnWithSelected = True
                        prg.Properties.Maximum = lstPayroll.Where(Function(x) x.IsSelected).Count
                        Dim intRecordsCount As String = prg.Properties.Maximum.ToString
                    End If
                End If

                ' The toolbar and month picker are disabled so no second operation can start while
                ' DoEvents runs. The Finally block re-enables them even after Exit Sub or an
                ' exception.
                btnSave.Enabled = False
                btnLock.Enabled = False
                btnGeneratePayroll.Enabled = False
                btnRefresh.Enabled = False
                btnUnLock.Enabled = False
                btnExport.Enabled = False
                btnPrintPreview.Enabled = False
                btnPostToGL.Enabled = False
                btnUnPostAll.Enabled = False
                btnPostToOutstanding.Enabled = False
                btnPostToHRPayments.Enabled = False

                dtpWKMonth.Enabled = False
                lblProgressStatus.Text = Res.GetRes("GeneratingMonthlyPayroll", "")
                prg.EditValue = 0
                prg.Visible = True
                lblProgressStatus.Visible = True

                ' StopJob is cleared before the loop. The DoEvents calls inside the loop let a
                ' click on btnStop be processed and set it.
                StopJob = False
                btnStop.Visibility = BarItemVisibility.Always
                Application.DoEvents()

                Dim intWKYear As Integer = dtpWKMonth.DateTime.Year
                Dim intWKMonth As Integer = dtpWKMonth.DateTime.Month
                Dim intCompanyId As Integer = CurrentUser.CurrentCompany.CompanyId
                Dim intCurrentUserId As Integer = CurrentUser.UserId

                Dim w As Stopwatch = New Stopwatch()
                w.Start()
                ' One service connection serves every call in the loop and is disposed when the
                ' block ends.
                Using sv As New WCFServiceProvider
                    Dim objPayrollOfEmployee As Payroll
                    Dim lstPayrollOfEmployee As List(Of Payroll)
                    ' Full mode empties the current list, then fetches a fresh header row for
                    ' every employee by passing -1 as the employee id. The list object is
                    ' replaced, so the progress maximum is set from the new count.
                    If Not blnWithSelected Then
                        ClearPayroll()
                        lstPayroll = sv.channel.PayrollGenerate(intCompanyId, intCurrentUserId, intWKYear, intWKMonth, -1)
                        prg.Properties.Maximum = lstPayroll.Count
                    Else
                        prg.Properties.Maximum = lstPayroll.Where(Function(x) x.IsSelected).Count
                    End If

                    For Each objPayroll As Payroll In lstPayroll
                        If objPayroll.IsSelected OrElse Not blnWithSelected Then
                            If blnWithSelected Then
                                ' In selected mode the header is re-fetched for just this
                                ' employee. The fields are copied back only when exactly one row
                                ' returns; otherwise the row keeps its old header values and its
                                ' items are recomputed from those.
                                lstPayrollOfEmployee = sv.channel.PayrollGenerate(intCompanyId, intCurrentUserId, intWKYear, intWKMonth, objPayroll.EmployeeId)
                                If lstPayrollOfEmployee.Count = 1 Then
                                    objPayrollOfEmployee = lstPayrollOfEmployee(0)
                                    objPayroll.BasicSalary = objPayrollOfEmployee.BasicSalary
                                    objPayroll.GrossBasicSalary = objPayrollOfEmployee.GrossBasicSalary
                                    objPayroll.GrossIndemnitySalary = objPayrollOfEmployee.GrossIndemnitySalary
                                    objPayroll.GrossLeavesSalary = objPayrollOfEmployee.GrossLeavesSalary
                                    objPayroll.GrossANDSalary = objPayrollOfEmployee.GrossANDSalary
                                    objPayroll.WorkingDays = objPayrollOfEmployee.WorkingDays
                                    objPayroll.MonthWorkingDays = objPayrollOfEmployee.MonthWorkingDays
                                    objPayroll.NonWorkingDays = objPayrollOfEmployee.NonWorkingDays
                                    objPayroll.ADWorkingDays = objPayrollOfEmployee.ADWorkingDays
                                    objPayroll.StatusId = objPayrollOfEmployee.StatusId
                                    objPayroll.IsHold = objPayrollOfEmployee.IsHold
                                    objPayroll.IsCash = objPayrollOfEmployee.IsCash
                                    objPayroll.IsSponsored = objPayrollOfEmployee.IsSponsored
                                    objPayroll.ContractTypeId = objPayrollOfEmployee.ContractTypeId
                                    objPayroll.PolicyId = objPayrollOfEmployee.PolicyId
                                    objPayroll.ContractSubTypeId = objPayrollOfEmployee.ContractSubTypeId
                                    objPayroll.CCTypeId = objPayrollOfEmployee.CCTypeId
                                    objPayroll.CCProjectId = objPayrollOfEmployee.CCProjectId
                                    objPayroll.PrimaryProjectId = objPayrollOfEmployee.PrimaryProjectId
                                    objPayroll.PrimaryJobRoleId = objPayrollOfEmployee.PrimaryJobRoleId
                                    objPayroll.PrimaryProjectName = objPayrollOfEmployee.PrimaryProjectName
                                    objPayroll.PrimaryJobRoleName = objPayrollOfEmployee.PrimaryJobRoleName
                                    objPayroll.IncludeInAdvanceInPayroll = objPayrollOfEmployee.IncludeInAdvanceInPayroll
                                    objPayroll.PaidAmount = objPayrollOfEmployee.PaidAmount
                                    objPayroll.RefundedAmount = objPayrollOfEmployee.RefundedAmount

                                    objPayrollOfEmployee = Nothing
                                End If
                            End If

                            ' The header values on the row, freshly fetched or copied, feed the
                            ' item computation. The returned items and projects replace the row's
                            ' existing ones.
                            Dim objPR As Payroll = sv.channel.PayrollGenerateOfEmployee(objPayroll.EmployeeId, objPayroll.WKYear, objPayroll.WKMonth, objPayroll.GrossLeavesSalary, objPayroll.GrossANDSalary, objPayroll.WorkingDays, objPayroll.MonthWorkingDays, objPayroll.ADWorkingDays, objPayroll.NonWorkingDays, objPayroll.StatusId, objPayroll.IncludeInAdvanceInPayroll, objPayroll.CCTypeId)
                            objPayroll.PayrollItems = objPR.PayrollItems
                            objPayroll.PayrollProjects = objPR.PayrollProjects

                            ' A stop is checked only after the current row is complete. Exit Sub
                            ' skips BuildTransTypes, the grid rebind, LockStatus and the success
                            ' message, while Finally still restores the controls.
                            If StopJob Then Exit Sub

                            prg.Position += 1
                            Application.DoEvents()
                        End If
                    Next
                End Using

                ' The transaction-type set is rebuilt only after a full regeneration; selected
                ' mode does not rerun it.
                If Not blnWithSelected Then
                    BuildTransTypes()
                End If

                ShowHideColumns()
                grdPayroll.DataSource = lstPayroll
                grdPayroll.RefreshDataSource()

                LockStatus()

                w.Stop()
                Dim Time As String
                ' Only the hours, minutes and seconds components are shown, each padded to two
                ' digits. A run of 75 seconds prints "00 h : 01 m : 15 s".
                Time = $"{w.Elapsed.Hours.ToString("00")} h : {w.Elapsed.Minutes.ToString("00")} m : {w.Elapsed.Seconds.ToString("00")} s"

                ' The resource text is formatted with a line break as argument 0 and the elapsed
                ' time as argument 1.
                XtraMessageBox.Show(String.Format(Res.GetRes("PayrollGeneratedSuccessfully", ""), vbNewLine, Time), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show(Res.GetRes("PayrollAlreadyPosted", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            StopJob = False
            btnStop.Visibility = BarItemVisibility.Never
            btnSave.Enabled = True
            btnLock.Enabled = True
            btnGeneratePayroll.Enabled = True
            btnRefresh.Enabled = True
            btnUnLock.Enabled = True
            btnExport.Enabled = True
            btnPrintPreview.Enabled = True
            btnPostToGL.Enabled = True
            btnUnPostAll.Enabled = True
            btnPostToOutstanding.Enabled = True
            btnPostToHRPayments.Enabled = True
            dtpWKMonth.Enabled = True
            prg.Visible = False
            lblProgressStatus.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the payroll already stored for the picked month. PayrollList returns the header rows,
    ''' and PayrollListOfEmployee fills each row's items and projects one employee at a time. Unlike
    ''' generation, this always covers every employee and ignores selection.
    ''' </summary>
    Private Sub BindData()
        Try
            ClearPayroll()
            btnSave.Enabled = False
            btnLock.Enabled = False
            btnGeneratePayroll.Enabled = False
            btnRefresh.Enabled = False
            btnUnLock.Enabled = False
            btnExport.Enabled = False
            btnPrintPreview.Enabled = False
            btnPostToGL.Enabled = False
            btnUnPostAll.Enabled = False
            btnPostToOutstanding.Enabled = False
            btnPostToHRPayments.Enabled = False
            dtpWKMonth.Enabled = False

            lblProgressStatus.Text = "Getting monthly payroll..."
            prg.EditValue = 0
            prg.Visible = True
            lblProgressStatus.Visible = True

            StopJob = False
            btnStop.Visibility = BarItemVisibility.Always
            Application.DoEvents()

            Dim intWKYear As Integer = dtpWKMonth.DateTime.Year
            Dim intWKMonth As Integer = dtpWKMonth.DateTime.Month
            Dim intCompanyId As Integer = CurrentUser.CurrentCompany.CompanyId
            Dim intCurrentUserId As Integer = CurrentUser.UserId

            Using sv As New WCFServiceProvider
                Dim objPayrollOfEmployee As Payroll

                ' The list is replaced outright. The progress maximum follows the returned count,
                ' one step per employee.
                lstPayroll = sv.channel.PayrollList(intCompanyId, intCurrentUserId, intWKYear, intWKMonth)
                prg.Properties.Maximum = lstPayroll.Count
                For Each objPayroll As Payroll In lstPayroll
                    ' ContractTypeId is passed along with the employee and month, so the header
                    ' row must already carry it from PayrollList.
                    objPayrollOfEmployee = sv.channel.PayrollListOfEmployee(objPayroll.ContractTypeId, objPayroll.EmployeeId, objPayroll.WKYear, objPayroll.WKMonth)
                    objPayroll.PayrollItems = objPayrollOfEmployee.PayrollItems
                    objPayroll.PayrollProjects = objPayrollOfEmployee.PayrollProjects
                    ' Stopping leaves the remaining rows without items and returns before the grid
                    ' is bound. Finally still restores the controls.
                    If StopJob Then Exit Sub
                    prg.Position += 1
                    Application.DoEvents()
                Next
            End Using

            BuildTransTypes()
            ShowHideColumns()

            ' An empty result means nothing is stored for the month. The grid stays unbound, the
            ' month record and lock state are not refreshed, and a warning is shown instead.
            If lstPayroll.Count > 0 Then
                grdPayroll.DataSource = lstPayroll
                grdPayroll.RefreshDataSource()

                GetPayrollMonth()
                LockStatus()
            Else
                XtraMessageBox.Show(Res.GetRes("PayrollNotGeneratedYet", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            StopJob = False
            btnStop.Visibility = BarItemVisibility.Never
            btnSave.Enabled = True
            btnLock.Enabled = True
            btnGeneratePayroll.Enabled = True
            btnRefresh.Enabled = True
            btnUnLock.Enabled = True
            btnExport.Enabled = True
            btnPrintPreview.Enabled = True
            btnPostToGL.Enabled = True
            btnUnPostAll.Enabled = True
            btnPostToOutstanding.Enabled = True
            btnPostToHRPayments.Enabled = True
            dtpWKMonth.Enabled = True

            prg.Visible = False
            lblProgressStatus.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Empties the list in place rather than setting it to Nothing, and detaches the grid so it
    ''' does not keep showing the emptied list. Every action button except Generate is hidden, and
    ''' Generate is shown only when the form is not read-only.
    ''' </summary>
    Private Sub ClearPayroll()
        If Not lstPayroll Is Nothing Then
            lstPayroll.Clear()
            grdPayroll.DataSource = Nothing
        End If

        If Not IsReadOnly Then
            btnGeneratePayroll.Visibility = BarItemVisibility.Always
        End If
        btnUnLock.Visibility = BarItemVisibility.Never
        btnSave.Visibility = BarItemVisibility.Never
        btnLock.Visibility = BarItemVisibility.Never
        btnExport.Visibility = BarItemVisibility.Never
        btnPrintPreview.Visibility = BarItemVisibility.Never
        btnPostToGL.Visibility = BarItemVisibility.Never
        btnUnPostAll.Visibility = BarItemVisibility.Never
        btnPostToOutstanding.Visibility = BarItemVisibility.Never
        btnPostToHRPayments.Visibility = BarItemVisibility.Never
    End Sub

#End Region

#Region "grdPayroll Events"
    ''' <summary>
    ''' Supplies values for the per-transaction-type columns. A column named "tt_12" is read as
    ''' transaction type 12, and the cell takes the Amount of the row's item with that TransTypeId.
    ''' Rows lacking such an item leave e.Value unset. A column name that is not "tt_" followed by
    ''' digits makes CInt throw, and the error is shown through SMessage.
    ''' </summary>
    Private Sub grdvPayroll_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdvPayroll.CustomUnboundColumnData
        Try
            If Not lstPayroll Is Nothing AndAlso lstPayroll.Count > 0 Then
                Dim intPayrollItemId As Integer = CInt(e.Column.Name.Replace("tt_", ""))
                ' ListSourceRowIndex indexes lstPayroll directly, so this lookup relies on the
                ' grid being bound to that same list in the same order.
                Dim objPayroll As Payroll = lstPayroll(e.ListSourceRowIndex)
                If Not objPayroll.PayrollItems Is Nothing AndAlso objPayroll.PayrollItems.Exists(Function(x) x.TransTypeId = intPayrollItemId) Then
                    e.Value = objPayroll.PayrollItems.Find(Function(x) x.TransTypeId = intPayrollItemId).Amount
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Hides rows flagged IsDeleted, but they stay in lstPayroll so that Save can delete them on
    ''' the server.
    ''' </summary>
    Private Sub grdvPayroll_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles grdvPayroll.CustomRowFilter
        Dim objPayroll As Payroll
        Dim view As GridView = sender
        objPayroll = lstPayroll(e.ListSourceRow)
        If Not objPayroll Is Nothing AndAlso objPayroll.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
#End Region

    Private Sub ddlCompany_EditValueChanged(sender As Object, e As EventArgs)
        ClearPayroll()
    End Sub

    ''' <summary>
    ''' Clearing on every month change keeps the grid from showing one month's rows under another
    ''' month's title.
    ''' </summary>
    Private Sub dtpWKMonth_EditValueChanged(sender As Object, e As EventArgs) Handles dtpWKMonth.EditValueChanged
        ClearPayroll()
        UpdateFormtext()
    End Sub

    Private Sub UpdateFormtext()
        Me.Text = $"{FormText} [{dtpWKMonth.GetPayrollMonth}]"
    End Sub

#Region "Toolbar buttons"
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        Save(True)
    End Sub

    ''' <summary>
    ''' Saves lstPayroll for its month in three passes: zero-amount items are dropped, the net
    ''' salary is put into words, and the rows are written through the service. With no row selected
    ''' the whole month is deleted and rewritten; with a selection only those employees are
    ''' replaced. WithMessage controls the lock-status refresh and the confirmation.
    ''' </summary>
    Private Sub Save(WithMessage As Boolean)
        Try
            btnSave.Enabled = False
            btnLock.Enabled = False
            btnGeneratePayroll.Enabled = False
            btnRefresh.Enabled = False
            btnUnLock.Enabled = False
            btnExport.Enabled = False
            btnPrintPreview.Enabled = False
            btnPostToGL.Enabled = False
            btnUnPostAll.Enabled = False
            btnPostToOutstanding.Enabled = False
            btnPostToHRPayments.Enabled = False
            dtpWKMonth.Enabled = False

            Application.DoEvents()

            lblProgressStatus.Text = Res.GetRes("PrepareMonthlyPayroll", "")
            prg.Position = 0
            prg.Visible = True
            lblProgressStatus.Visible = True

            ' lstPayroll is dereferenced here, before the Nothing check below. Save therefore
            ' needs a loaded list, and any exception is reported through SMessage.
            prg.Properties.Maximum = lstPayroll.Count

            StopJob = False
            btnStop.Visibility = BarItemVisibility.Always
            Application.DoEvents()

            Dim blnWithSelected As Boolean = False


            If Not lstPayroll Is Nothing Then
                If lstPayroll.Exists(Function(x) x.IsSelected) Then
                    blnWithSelected = True
                    prg.Properties.Maximum = lstPayroll.Where(Function(x) x.IsSelected).Count
                End If
            End If

            For Each objPayroll As Payroll In lstPayroll
                If objPayroll.IsSelected OrElse Not blnWithSelected Then
                    ' The loop walks backwards so RemoveAt does not shift an unvisited item into
                    ' the current index. With amounts [5, 0, 0], indexes 2 and 1 are removed and
                    ' index 0 stays, while a forward walk would skip the second zero.
                    For i As Integer = objPayroll.PayrollItems.Count - 1 To 0 Step -1
                        If objPayroll.PayrollItems(i).Amount = 0 Then
                            objPayroll.PayrollItems.RemoveAt(i)
                        End If
                    Next
                End If
            Next

            Dim objCurrency As Currency
            Using sv As New WCFServiceProvider
                ' The company's local currency is fetched once and shared by every NumToWords
                ' conversion below.
                objCurrency = sv.channel.CurrencyRow(CurrentUser.CurrentCompany.LCCurrencyId)
            End Using

            Dim objNumToWords As NumToWords
            For Each objPayroll As Payroll In lstPayroll
                ' A converter is built for every row, but only rows in scope get NetSalaryInWords
                ' and advance the progress bar.
                objNumToWords = New NumToWords(objPayroll.NetSalary, objCurrency)
                If objPayroll.IsSelected OrElse Not blnWithSelected Then
                    objPayroll.NetSalaryInWords = objNumToWords.ConvertToEnglish()
                    prg.Position += 1
                    Application.DoEvents()
                End If
                objNumToWords = Nothing
            Next

            lblProgressStatus.Text = "Saving monthly payroll..."
            prg.Position = 0
            Application.DoEvents()

            ' Year, month and company come from the first row rather than the picker. An empty
            ' list makes FirstOrDefault return Nothing and the save fails with an exception.
            Dim intWKYear As Integer = lstPayroll.FirstOrDefault.WKYear
            Dim intWKMonth As Integer = lstPayroll.FirstOrDefault.WKMonth
            Dim intCompanyId As Integer = lstPayroll.FirstOrDefault.CompanyId
            Dim intCurrentUserId As Integer = CurrentUser.UserId

            Using sv As New WCFServiceProvider
                If Not blnWithSelected Then
                    ' In full mode every stored row for the month is deleted up front (employee id
                    ' -1), so each row written below starts from nothing.
                    sv.channel.PayrollDelete(intCompanyId, intWKYear, intWKMonth, -1, intCurrentUserId)
                End If
                ' The month record is saved before any employee row is written.
                sv.channel.PayrollMonthSave(intCompanyId, intWKYear, intWKMonth)
                For Each objPayroll As Payroll In lstPayroll
                    ' Deleted rows are removed on the server whether or not they are selected, so
                    ' a selected-mode save still applies pending deletions.
                    If objPayroll.IsDeleted Then
                        sv.channel.PayrollDelete(intCompanyId, intWKYear, intWKMonth, objPayroll.EmployeeId, intCurrentUserId)
                    Else
                        If objPayroll.IsSelected OrElse Not blnWithSelected Then
                            ' In selected mode the employee's stored row is deleted just before
                            ' the new one is saved, so the save replaces it instead of adding to
                            ' it.
                            If blnWithSelected Then
                                sv.channel.PayrollDelete(intCompanyId, intWKYear, intWKMonth, objPayroll.EmployeeId, intCurrentUserId)
                            End If
                            sv.channel.PayrollSave(objPayroll, intCompanyId, intWKYear, intWKMonth, intCurrentUserId)
                        End If
                    End If

                    ' Stopping is honoured only in selected mode. In full mode the bulk delete
                    ' has already run, so the loop goes on until every employee is rewritten.
                    If StopJob AndAlso blnWithSelected Then Exit Sub

                    prg.Position += 1
                    Application.DoEvents()
                Next
            End Using

            ' With WithMessage False the lock state is not refreshed and no confirmation appears;
            ' errors are still shown.
            If WithMessage Then
                LockStatus()

                XtraMessageBox.Show(Res.GetRes("PayrollSavedSuccessfully", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            StopJob = False
            btnStop.Visibility = BarItemVisibility.Never
            btnSave.Enabled = True
            btnLock.Enabled = True
            btnGeneratePayroll.Enabled = True
            btnRefresh.Enabled = True
            btnUnLock.Enabled = True
            btnExport.Enabled = True
            btnPrintPreview.Enabled = True
            btnPostToGL.Enabled = True
            btnUnPostAll.Enabled = True
            btnPostToOutstanding.Enabled = True
            btnPostToHRPayments.Enabled = True
            dtpWKMonth.Enabled = True

            prg.Visible = False
            lblProgressStatus.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataTable with one column per name in ColumnsList, in that order, typed by the
    ''' matching property of T. Each item in data becomes one row.
    ''' </summary>
    Private Function ToDataTable(Of T)(ByVal data As IList(Of T), ColumnsList As String()) As DataTable
        Dim properties As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(GetType(T))
        Dim table As New DataTable()
        For i As Integer = 0 To ColumnsList.Count - 1
            ' The names must match public property names of T exactly. An unknown name gives
            ' Nothing from the collection, and reading its Name then throws.
            Dim [property] As System.ComponentModel.PropertyDescriptor = properties(ColumnsList(i))
            table.Columns.Add([property].Name, [property].PropertyType)
        Next
        ' One buffer is reused for every row, since Rows.Add copies the array's values into the
        ' new row.
        Dim values As Object() = New Object(ColumnsList.Count - 1) {}
        For Each item As T In data
            For i As Integer = 0 To ColumnsList.Count - 1
                values(i) = properties(ColumnsList(i)).GetValue(item)
            Next
            table.Rows.Add(values)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Lock and unlock share PayrollMonthLock; only the Boolean argument differs.
    ''' </summary>
    Private Sub btnLock_Click(sender As Object, e As EventArgs) Handles btnLock.ItemClick
        PayrollMonthLock(True)
    End Sub

    Private Sub btnUnLock_Click(sender As Object, e As EventArgs) Handles btnUnLock.ItemClick
        PayrollMonthLock(False)
    End Sub
#End Region

End Class
