' Generates a monthly payroll for one project and month through a WCF service, shows it in a grid
' and exports it to Excel. The employee list from the last generation is kept in lstPayroll
' between clicks. The first click, or any click where no employee is flagged IsSelected, clears
' that list and fetches a fresh one for the project. Later clicks with flagged employees
' regenerate only those employees and leave the rest as they were. The grid always shows the
' flattened project rows that match the chosen project.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common

Public Class ProjectsPayrollFrm
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions are assigned right after the designer creates the controls, because LocalizeMe
        ' touches those designer fields.
        LocalizeMe()
        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL()
    End Sub

    ''' <summary>
    ''' Labels pass ":" as the second argument, while bands and columns pass an empty string.
    ''' </summary>
    Private Sub LocalizeMe()
        bndAchievement.SetRes("Achievement", "")
        bndAttendance.SetRes("Attendance", "")
        bndMonthlySalary.SetRes("MonthlySalary", "")
        bndProjectJobRole.SetRes("ProjectJobRole", "")
        bndTarget.SetRes("Target", "")
        lblMonth.SetRes("Month", ":")
        lblProject.SetRes("Project", ":")
        colAchQuantity.SetRes("Achievements", "")
        colEmployeeName.SetRes("EmployeeName", "")
        colJobRoleName.SetRes("JobRole", "")
        colAchSalary.SetRes("Salary", "")
        colAttQuantity.SetRes("Count", "")
        colAttSalary.SetRes("Salary", "")
        colMonthlySalary.SetRes("Salary", "")
        colMonthWorkDays.SetRes("CalDays", "")
        colNetSalary.SetRes("NetSalary", "")
        colTarQuantity.SetRes("Count", "")
        colTarSalary.SetRes("Salary", "")
        colTotalAchSalary.SetRes("Total", "")
        colTotalAttSalary.SetRes("Total", "")
        colTotalMonthlySalary.SetRes("Total", "")
        colTotalTarSalary.SetRes("Total", "")

    End Sub

    Private Sub ProjectsPayrollFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdvPayrollReport.InitiateGridView()
        ' Going back three days means that during the first three days of a month the picker opens
        ' on the previous month, so on the 2nd the previous month's payroll is preselected.
        dtpWKMonth.DateTime = Today.AddDays(-3)
        With ddlProject
            .FillLookup(LookupTypeEnum.Projects, False, "", True, True, -1, -1, "")
        End With

        ' The quantity columns below get the same decimal formatting as the salary columns.
        colAchSalary.FormatAsDecimal(False, True, -1)
        colTarSalary.FormatAsDecimal(False, True, -1)
        colAttSalary.FormatAsDecimal(False, True, -1)
        colTotalAchSalary.FormatAsDecimal(False, True, -1)
        colTotalAttSalary.FormatAsDecimal(False, True, -1)
        colTotalTarSalary.FormatAsDecimal(False, True, -1)
        colMonthlySalary.FormatAsDecimal(False, True, -1)
        colTotalMonthlySalary.FormatAsDecimal(False, True, -1)
        colNetSalary.FormatAsDecimal(False, True, -1)
        colTarQuantity.FormatAsDecimal(False, True, -1)
        colAchQuantity.FormatAsDecimal(False, True, -1)
        colAttQuantity.FormatAsDecimal(False, True, -1)

        colEmployeeName.SetColor(ThemeColorType.SectionText)
        colJobRoleName.SetColor(ThemeColorType.SectionText)


        ' Each band's quantity, salary and total columns share one colour: attendance uses
        ' warning, target uses primary and achievement uses purple.
        colAttQuantity.SetColor(ThemeColorType.warning)
        colAttSalary.SetColor(ThemeColorType.warning)
        colTotalAttSalary.SetColor(ThemeColorType.warning)

        colTarQuantity.SetColor(ThemeColorType.primary)
        colTarSalary.SetColor(ThemeColorType.primary)
        colTotalTarSalary.SetColor(ThemeColorType.primary)

        colAchQuantity.SetColor(ThemeColorType.Purple)
        colAchSalary.SetColor(ThemeColorType.Purple)
        colTotalAchSalary.SetColor(ThemeColorType.Purple)

        colNetSalary.SetColor(ThemeColorType.ConfirmationText)

    End Sub

    ''' <summary>
    ''' Stays Nothing until the first generation and persists across clicks. Its IsSelected flags
    ''' decide whether the next click regenerates everything or only the flagged employees.
    ''' </summary>
    Private lstPayroll As List(Of Model.HR.Payroll)

    Private Sub btnGeneratePayroll_Click(sender As Object, e As EventArgs) Handles btnGeneratePayroll.Click

        Try
            Dim isSelected As Boolean = False
            ' "all" is shown in the confirmation when nothing is flagged. With 3 flagged employees
            ' it becomes "3", and the progress maximum is also 3.
            Dim prgMaxVal As String = "all"
            If lstPayroll IsNot Nothing Then
                If lstPayroll.Exists(Function(x) x.IsSelected) Then
                    isSelected = True
                    prg.Properties.Maximum = lstPayroll.Where(Function(x) x.IsSelected).Count()
                    prgMaxVal = prg.Properties.Maximum.ToString()
                End If
            End If
            ' The resource text gets the employee count as {0} and a line break as {1}. Answering
            ' No exits inside the Try, so Finally still runs.
            If XtraMessageBox.Show(String.Format(Res.GetRes("PayrollWillBeGenerated", ""), prgMaxVal, vbNewLine),
                                    ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            btnGeneratePayroll.Enabled = False
            btnExport.Enabled = False
            lblProgressStatus.Text = Res.GetRes("GeneratingMonthlyPayroll", "")
            prg.EditValue = 0
            prg.Visible = True
            lblProgressStatus.Visible = True
            ' Lets the form repaint, so the status label and progress bar appear before the
            ' blocking service calls start.
            Application.DoEvents()
            Dim intPayrollYear As Integer = dtpWKMonth.DateTime.Year
            Dim IntPayrollMonth As Integer = dtpWKMonth.DateTime.Month
            Dim intProjectId As Integer = CInt(ddlProject.EditValue)
            Dim intUserId As Integer = CurrentUser.UserId
            Using wcfSvc As New WCFReference.WCFServiceProvider
                ' Without flagged employees, the old results are dropped and a new employee list
                ' is fetched, and its count becomes the progress maximum.
                If isSelected = False Then
                    ClearPayroll()
                    lstPayroll = wcfSvc.channel.PayrollGenerateByProject(intProjectId, intUserId, intPayrollYear, IntPayrollMonth)
                    prg.Properties.Maximum = lstPayroll.Count
                End If
                For Each x In lstPayroll
                    If isSelected = False OrElse x.IsSelected Then
                        ' Replaces this employee's project breakdown, and the progress bar
                        ' advances one step per employee.
                        x.PayrollProjects = wcfSvc.channel.PayrollProjectGenerate(x.EmployeeId, intPayrollYear, IntPayrollMonth)
                        prg.Position += 1
                        Application.DoEvents()
                    End If
                Next
            End Using
            ' Flattens every employee's project rows and keeps only the rows for the selected
            ' project.
            grdPayroll.DataSource = lstPayroll.SelectMany(Function(x) x.PayrollProjects.Where(Function(y) y.ProjectId = intProjectId)).ToList()
            grdPayroll.RefreshDataSource()
            XtraMessageBox.Show(Res.GetRes("PayrollGeneratedSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            btnGeneratePayroll.Enabled = True
            btnExport.Enabled = True
            prg.Visible = False
            lblProgressStatus.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Empties the list in place and unbinds the grid, so stale rows disappear before regeneration.
    ''' </summary>
    Private Sub ClearPayroll()
        If lstPayroll IsNot Nothing Then
            lstPayroll.Clear()
            grdPayroll.DataSource = Nothing
        End If
        btnGeneratePayroll.Visible = True
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' Exports the grid view, with a file title made of the abbreviated month name and the
        ' four-digit year.
        grdvPayrollReport.ExportToExcel(String.Format("Projects Payroll {0}", dtpWKMonth.DateTime.ToString("MMM-yyyy")))
    End Sub
End Class
