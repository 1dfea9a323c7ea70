''' <summary>
''' A form that fetches a list of employees with net salaries for the chosen payroll month from the
''' WCF service, optionally rounds those salaries, numbers the rows and binds them to a grid.
''' Refresh calls BindData, which stores the result in lst and hands off to RefineData. The lookup
''' selection picks which grid view is shown and, on export, which view is written to Excel. The
''' view code is the lookup text before its first hyphen, and it must match a view named "grdv" plus
''' that code.
''' </summary>
Public Class BankLetterFromPayrollFrm

    Private lst As List(Of Model.HR.EmployeeMini)
    Private MinBankTransfer As Integer = 0

    Public Sub New()


        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        SplitContainerControl1.SetRTL
        SplitContainerControl1.Panel1.SetRTL
        tabBankLetter.SetRTL
    End Sub
    Private Sub LocalizeMe()
        tabBankLetter.SetRes("BankLetter", "")
        lblMonth.SetRes("Month", ":")
        btnExport.SetRes("Export", "")
        btnRefresh.SetRes("Refresh", "")

    End Sub
    Private Sub BankLetterFromPayrollFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dtpWKMonth.FormatAsPayrollMonth
        ' Defaulting to ten days before today means that early in a month the previous payroll
        ' month is preselected.
        dtpWKMonth.DateTime = Now.Today.AddDays(-10)
        ddlBankLetterViewCode.FillLookup(Model.Common.LookupTypeEnum.BankLetterCode, False, "", True, True, -1, -1, "")
        colNetSalary.FormatAsDecimal(False, True, -1)
        colNetSalary2.FormatAsDecimal(False, True, -1)
        colNetSalary.SetColor(Model.Common.ThemeColorType.Decimal_Positive)
        colNetSalary2.SetColor(Model.Common.ThemeColorType.Decimal_Positive)

        MinBankTransfer = 0

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub
    Private Sub BindData()
        Try
            Using ws As New WCFReference.WCFServiceProvider
                ' Only the year and month of the picker's date are sent; the day is ignored.
                lst = ws.channel.BankLetterFromPayroll(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)
            End Using
            RefineData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub RefineData()
        ' The grid is detached and emptied before the rows are altered in place below.
        grdBankLetter.DataSource = Nothing
        grdBankLetter.RefreshDataSource()
        Application.DoEvents()

        With lst

            If chkRound.Checked Then
                For Each row In lst
                    ' This overwrites NetSalary in the fetched rows themselves, so unchecking
                    ' rounding has no effect until the data is fetched again. Math.Round defaults
                    ' to banker's rounding, so 2.5 with zero decimals gives 2.
                    row.NetSalary = Math.Round(row.NetSalary, Convert.ToInt32(txtRoundDecimals.Value))
                Next
            End If

            If Not chkRound.Checked Then
                colNetSalary.FormatAsDecimal(False, True, -1)
                colNetSalary2.FormatAsDecimal(False, True, -1)

            ElseIf txtRoundDecimals.Value = 0 Then
                colNetSalary.FormatAsCustom("###,###")
                colNetSalary2.FormatAsCustom("###,###")
            Else
                ' With two decimals this builds "###,###.00", so 1234.5 is shown as 1,234.50.
                colNetSalary.FormatAsCustom("###,###." & StrDup((Convert.ToInt32(txtRoundDecimals.Value)), "0"))
                colNetSalary2.FormatAsCustom("###,###." & StrDup((Convert.ToInt32(txtRoundDecimals.Value)), "0"))
            End If

            ' Row numbers follow the list order returned by the service, starting at 1.
            SetSerialNo(lst)
            grdBankLetter.DataSource = lst
            grdBankLetter.RefreshDataSource()
        End With
    End Sub
    Private Sub SetSerialNo(ar As List(Of Model.HR.EmployeeMini))
        Dim i = 1
        For Each row In ar
            row.RowNum = i
            i = i + 1
        Next
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim fileName = dtpWKMonth.GetPayrollMonth
        ' Export happens only from the bank letter tab, and a view code other than NBK or ABK
        ' exports nothing.
        If tab.SelectedTabPage.Name = tabBankLetter.Name Then
            fileName = "Bank_Letter_" + fileName
            Select Case GetBankLetterViewCode()
                Case "NBK"
                    grdvNBK.ExportToExcel(fileName)
                Case "ABK"
                    grdvABK.ExportToExcel(fileName)
            End Select
        End If
    End Sub

    Private Sub ddlBankLetterViewCode_EditValueChanged(sender As Object, e As EventArgs) Handles ddlBankLetterViewCode.EditValueChanged
        Try

            Dim lookup = GetBankLetterViewCode()

            If lookup <> "" Then
                For Each grdv In grdBankLetter.ViewCollection
                    Dim _grdv = DirectCast(grdv, DevExpress.XtraGrid.Views.Base.BaseView)

                    ' Views are matched by name, so the code "NBK" selects the view named grdvNBK.
                    If _grdv.Name = "grdv" + lookup Then
                        grdBankLetter.MainView = _grdv
                    End If
                Next

            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Function GetBankLetterViewCode() As String
        Dim text As String = ddlBankLetterViewCode.Text
        If text <> "" Then
            ' Text such as "NBK-..." yields "NBK", and text without a hyphen is returned whole.
            Dim parts() = text.Split("-")
            GetBankLetterViewCode = parts(0)
        Else
            ' Nothing compares equal to "" in Visual Basic, so the view switch skips it and export
            ' matches no case.
            GetBankLetterViewCode = Nothing
        End If
    End Function

    Private Sub chkRound_CheckedChanged(sender As Object, e As EventArgs) Handles chkRound.CheckedChanged
        ' The decimals box is shown only while rounding is checked, and a change takes effect on
        ' the next refresh.
        txtRoundDecimals.Visible = chkRound.Checked
    End Sub

End Class
