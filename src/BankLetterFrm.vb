' Builds a bank-transfer list of employees for one payroll month, filtered by sponsorship and
' contract types and fetched from the WCF service. BindData is the single path that fills the list
' fields and splits the rows into three grids: employees without an IBAN, discharged non-sponsored
' employees, and the payable list. The alert checkboxes, the export and the inspection link all
' read lst afterwards, so they only work on data from the latest refresh. The bank-letter view
' dropdown picks which grid view is shown and which view is exported.
Imports LORSAZO.Model
Imports LORSAZO.Model.Common

Public Class BankLetterFrm

    ''' <summary>
    ''' Nothing until the first refresh, which lnkTotal_Click checks for. After BindData it holds
    ''' only the payable rows, those with an IBAN that are active or sponsored.
    ''' </summary>
    Private lst As List(Of LORSAZO.Model.HR.EmployeeMini)
    ''' <summary>
    ''' Created once and cleared and refilled on each refresh, so the grid keeps the same list
    ''' object.
    ''' </summary>
    Private lstWithoutIBAN As New List(Of LORSAZO.Model.HR.EmployeeMini)
    Private lstDischarged As New List(Of LORSAZO.Model.HR.EmployeeMini)
    Private lstPayrollEmployees As List(Of LORSAZO.Model.HR.EmployeeMini)
    ''' <summary>
    ''' Set to 30 in the Load handler. It is used both in the checkbox caption and as the lower
    ''' bound when low net salaries are excluded.
    ''' </summary>
    Private MinBankTransfer As Integer = 0
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(grpFilterBy)
        SetRTL(SplitContainerControl1)
        SetRTL(SplitContainerControl1.Panel1)
        SetRTL(tabBankLetter)
        SetRTL(tabStatistics)
        SetColor(colPaymentAmount, ThemeColorType.Payments2)
        SetColor(colDischarged, ThemeColorType.Amber2)
        SetColor(colCostCenter, ThemeColorType.Amber2)

        SetColor(colPaymentAmount2, ThemeColorType.Payments2)
        SetColor(colDischarged2, ThemeColorType.Amber2)
        SetColor(colCostCenter2, ThemeColorType.Amber2)


    End Sub
    Private Sub LocalizeMe()
        SetRes(tabBankLetter, "BankLetter", "")
        SetRes(tabStatistics, "Statistics", "")
        SetRes(lblContractType, "ContractType", ":")
        SetRes(lblMonth, "Month", ":")
        SetRes(lblSponsored, "Sponsored", ":")
        SetRes(lblTotal, "Total", ":")
        SetRes(btnExport, "Export", "")
        SetRes(btnRefresh, "Refresh", "")
        SetRes(grpFilterBy, "FilterBy", "")
    End Sub
    Private Sub BankLetterFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlSponsored.FillLookup(LookupTypeEnum.IsEmployeeSponsored, True, "[Any]", True, True, -1, -1, "")
        lstContractType.FillLookup(LookupTypeEnum.JobCategory, False, "", True, -1)
        ddlBankLetterViewCode.FillLookup(LookupTypeEnum.BankLetterViewCode, False, "", True, True, -1, -1, "")
        colLegalNetSalary.FormatAsDecimal(False, True, -1)
        colLastWorkingDate.FormatAsDate()
        colPureDeductions.FormatAsDecimal(False, True, -1)
        colPureBasicSalary.FormatAsDecimal(False, True, -1)
        colPureWorkPermitSalary.FormatAsDecimal(False, True, -1)
        SetColor(colLegalNetSalary, ThemeColorType.Payments2)
        dtpWKMonth.FormatAsPayrollMonth()
        ' Going back ten days means that on the 5th of a month the previous payroll month is
        ' picked.
        dtpWKMonth.DateTime = Today().AddDays(-10)
        MinBankTransfer = 30
        chkExcludeLessThanMin.Text = String.Format(Res.GetRes("ExcludeSalariesLessThan", ""), MinBankTransfer, CurrentUser.CurrentCompany.LCCurrencyCode)
        PayrollStatisticsAllCtrl1.LoadControl()

        SetColor(colPureBasicSalary, ThemeColorType.Teal)
        SetColor(colPureDeductions, ThemeColorType.Teal)
        SetColor(colPureWorkPermitSalary, ThemeColorType.Teal)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim strContractTypeIds = lstContractType.GetCheckIds()
            ' Stays -2 unless the sponsorship filter is checked. Otherwise the lookup's selected
            ' value is sent to the service.
            Dim sponsored = -2
            If chkFilterBySponsored.Checked Then sponsored = CInt(ddlSponsored.EditValue)
            Using client As New WCFReference.WCFServiceProvider()
                lst = client.channel.BankLetter(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, sponsored, strContractTypeIds)
                lstPayrollEmployees = client.channel.PayrollEmployees(CurrentUser.CurrentCompany.CompanyId)
            End Using
            ' Filtering here, before the split, keeps the excluded salaries out of all three
            ' grids. With a threshold of 30, a net salary of 29.5 is dropped.
            If chkExcludeLessThanMin.Checked Then
                lst = lst.Where(Function(x) x.LegalNetSalary >= MinBankTransfer).ToList
            End If
            lstWithoutIBAN.Clear()
            ' Holds rows with a blank IBAN that are active or sponsored. In VB, Nothing = "" is
            ' True, so a missing IBAN also lands here, and a discharged sponsored employee without
            ' an IBAN shows in this grid rather than under discharged.
            For Each employeeMini In lst.Where(Function(x) x.BankIBAN = "" And (x.IsDischarged = False OrElse x.IsSponsored = True)).ToList
                lstWithoutIBAN.Add(employeeMini)
            Next
            SetSerialNo(lstWithoutIBAN)
            grdWithoutIBAN.DataSource = lstWithoutIBAN
            grdWithoutIBAN.RefreshDataSource()
            lstDischarged.Clear()
            ' Every discharged non-sponsored row goes here, whatever its IBAN.
            For Each employeeMini In lst.Where(Function(x) (x.IsDischarged = True AndAlso x.IsSponsored = False)).ToList
                lstDischarged.Add(employeeMini)
            Next
            SetSerialNo(lstDischarged)
            grdDischarged.DataSource = lstDischarged
            grdDischarged.RefreshDataSource()

            ' This condition is the complement of the two filters above. Each row therefore ends
            ' up in exactly one of the three lists, which also keeps the RowNum numbering of one
            ' list from overwriting another's.
            lst = lst.Where(Function(x) x.BankIBAN <> "" AndAlso (x.IsDischarged = False OrElse x.IsSponsored = True)).ToList
            SetSerialNo(lst)

            ' The total covers only the payable rows after every filter.
            Dim total = lst.Sum(Function(x) x.LegalNetSalary)
            lblTotal.Text = String.Format(Res.GetRes("XEmployeesOfY", ""), lst.Count.ToString, Format(total, GetLCCurrencyFormat(False, False)))

            grdBankLetter.DataSource = lst
            grdBankLetter.RefreshDataSource()

            Dim totalMaxMonthly As Decimal = lst.Where(Function(x) x.MaxMonthlyDeductionApplied).Count
            If totalMaxMonthly > 0 Then
                lblAlert1.Visible = True
                chkAlert1.Visible = True
                chkAlert1.Text = String.Format(Res.GetRes("EmployeesExceededDeductionPolicy", ""), totalMaxMonthly)
                chkAlert1.Checked = False
            Else
                lblAlert1.Visible = False
                chkAlert1.Visible = False
            End If
            ' Only sponsored discharged employees can remain in lst at this point, because of the
            ' filter above.
            Dim totalDischarged As Decimal = lst.Where(Function(x) x.IsDischarged).Count
            If totalDischarged > 0 Then
                lblAlert2.Visible = True
                chkAlert2.Visible = True
                chkAlert2.Text = String.Format(Res.GetRes("XDischargedEmployees", ""), totalDischarged)
                chkAlert2.Checked = False
            Else
                lblAlert2.Visible = False
                chkAlert2.Visible = False
            End If
            ' Shows the count of the separately fetched payroll employee list, not of the bank
            ' letter rows.
            lnkTotal.Text = String.Format(Res.GetRes("BankLetterXEmployees", ""), lstPayrollEmployees.Count)

            PayrollStatisticsAllCtrl1.BindData(CurrentUser.CurrentCompany.CompanyId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    ''' <summary>
    ''' Sets RowNum in place from 1 in list order, on the shared row objects.
    ''' </summary>
    Private Sub SetSerialNo(ar As List(Of LORSAZO.Model.HR.EmployeeMini))
        Dim j As Integer = 1
        For Each item In ar
            item.RowNum = j
            j = j + 1
        Next

    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim monthName As String = dtpWKMonth.GetPayrollMonth
        Select Case tab.SelectedTabPage.Name
            Case tabBankLetter.Name
                monthName = "Bank_Letter_" & monthName
                ' If the view code is anything else or Nothing, nothing is exported from this tab.
                Select Case GetBankLetterViewCode()
                    Case "NBK"
                        grdvNBK.ExportToExcel(monthName)
                    Case "ABK"
                        grdvABK.ExportToExcel(monthName)
                End Select
            Case tabNoIBAN.Name
                monthName = "Bank_Letter_No_IBAN_" & monthName
                grdvWithoutIBAN.ExportToExcel(monthName)
            Case tabDischarged.Name
                monthName = "Bank_Letter_Discharged_" & monthName
                grdvDischarged.ExportToExcel(monthName)
        End Select


    End Sub

    Private Sub chkIgnore_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilterBySponsored.CheckedChanged
        ' The value is reset on every toggle. The dropdown is editable only while the filter is
        ' checked.
        ddlSponsored.EditValue = -1
        ddlSponsored.ReadOnly = chkFilterBySponsored.Checked = False
    End Sub

    Private Sub chkAlert_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlert1.CheckedChanged
        ' Unchecking chkAlert2 first fires its handler, which rebinds the grid to lst. The
        ' filtered list set just below then wins, so this order matters.
        If chkAlert1.Checked Then chkAlert2.Checked = False
        If chkAlert1.Checked Then
            grdBankLetter.DataSource = lst.Where(Function(x) x.MaxMonthlyDeductionApplied).ToList
        Else
            grdBankLetter.DataSource = lst
        End If
        grdBankLetter.RefreshDataSource()
    End Sub
    ''' <summary>
    ''' Mirrors chkAlert_CheckedChanged: the two alerts exclude each other and each narrows the grid
    ''' to its own rows.
    ''' </summary>
    Private Sub chkAlert2_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlert2.CheckedChanged
        If chkAlert2.Checked Then chkAlert1.Checked = False
        If chkAlert2.Checked Then
            grdBankLetter.DataSource = lst.Where(Function(x) x.IsDischarged).ToList
        Else
            grdBankLetter.DataSource = lst
        End If
        grdBankLetter.RefreshDataSource()
    End Sub


    ''' <summary>
    ''' The inspection form gets both the full payroll employee list and the payable bank letter
    ''' rows, so it can compare them.
    ''' </summary>
    Private Sub lnkTotal_Click(sender As Object, e As EventArgs) Handles lnkTotal.Click
        If lst IsNot Nothing Then
            Dim f As New BankLetterInspectionFrm With {
                .lst = lstPayrollEmployees,
                .lstBankLetter = lst
            }
            f.Show()
        End If
    End Sub

    ''' <summary>
    ''' Switches the grid to the view named "grdv" plus the code. An empty code or no matching name
    ''' leaves the current view.
    ''' </summary>
    Private Sub ddlBankLetterViewCode_EditValueChanged(sender As Object, e As EventArgs) Handles ddlBankLetterViewCode.EditValueChanged
        Try
            Dim currentViewCode = GetBankLetterViewCode()
            ' In VB, Nothing <> "" is False, so a Nothing return skips the loop.
            If currentViewCode <> "" Then
                For Each view As DevExpress.XtraGrid.Views.Base.BaseView In grdBankLetter.ViewCollection
                    If view.Name = "grdv" & currentViewCode Then
                        grdBankLetter.MainView = view
                    End If
                Next

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text before the first hyphen, so "ABC-Some bank" gives "ABC". Text without a
    ''' hyphen is returned whole, and empty text gives Nothing.
    ''' </summary>
    Private Function GetBankLetterViewCode() As String
        Dim tmp As String = ddlBankLetterViewCode.Text
        If tmp <> "" Then
            tmp = tmp.Split("-"c)(0)
            Return tmp
        End If
        Return Nothing
    End Function
End Class
