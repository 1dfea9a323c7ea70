' Shows advance payments for the current company and user within a chosen date range, and opens a
' payment dialog for any listed row. On load, the grid, lookup and formats are set up, and the
' range defaults to the past week. Refresh asks the service for the list, stores it in lst and
' binds it to the grid. Double-clicking a row copies its values into HRPaymentFrm and reloads the
' list after a successful payment.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR

Public Class InAdvancePaymentsFrm
    ''' <summary>
    ''' Holds the list the service last returned. It is also the grid's data source, so each refresh
    ''' replaces it.
    ''' </summary>
    Private lst As List(Of AdditionDeduction)

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        colAmount.SetRes("Amount", "")
        colDescription.SetRes("Description", "")
        colEmployeeName.SetRes("EmployeeName", "")
        colIdNumber.SetRes("IdNo", "")
        colIssueDate.SetRes("IssueDate", "")
        colMobileNo.SetRes("MobileNo", "")
        colOU.SetRes("OU", "")
        colPosition.SetRes("Position", "")
        btnRefresh.SetRes("Refresh", "")
    End Sub

    Private Sub PaymentDedcutionCashFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdvPayments.InitiateGridView(-1)
        ddlPDType.FillLookup(LookupTypeEnum.PDType, False, "", "", "LookupName")
        ' The default range runs from seven days before today through today.
        dtpFrom.DateTime = Today.AddDays(-7)
        dtpTo.DateTime = Today

        colAmount.FormatAsDecimal(False, True, -1)
        colIssueDate.FormatAsDate()
        dtpFrom.FormatAsDate()
        dtpTo.FormatAsDate()
        colEmployeeName.SetColor(ThemeColorType.Navigation)
        colAmount.SetColor(ThemeColorType.Navigation)
        colIssueDate.SetColor(ThemeColorType.Operation)
        colPDTypeId.SetColor(ThemeColorType.Operation)
        colTransTypeName.SetColor(ThemeColorType.Operation)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Using proxy As New WCFReference.WCFServiceProvider
                ' The proxy is disposed right after this call; only the returned list outlives the
                ' Using block.
                lst = proxy.channel.InAdvancePayments(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpFrom.DateTime, dtpTo.DateTime)
            End Using
            grdPayments.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdvPayments_DoubleClick(sender As Object, e As EventArgs) Handles grdvPayments.DoubleClick
        Try
            ' An empty grid or a group row has no AdditionDeduction behind it, so the cast below
            ' would fail; leave early.
            If grdvPayments.GetFocusedRow Is Nothing OrElse grdvPayments.IsGroupRow(grdvPayments.FocusedRowHandle) = True Then Return
            Dim sel As AdditionDeduction = CType(grdvPayments.GetFocusedRow, AdditionDeduction)
            Using frm As New HRPaymentFrm

            frm.RefName = sel.RefName
            frm.RefId = sel.RefId
            frm.DetailsBarCtl1.ListName = "hrPayment"

            frm.Amount = sel.Amount
            frm.EmployeeId = sel.EmployeeId
            frm.PayrollMonth = sel.IssueDate
            frm.TypeId = sel.ADTypeId

            frm.Note = sel.Description
            frm.PaymentMethodId = 2

            ' Leave references map to category 2, and addition/deduction and loan references to 1.
            ' Any other RefName leaves CategoryId unset.
            Select Case sel.RefName
                Case "hrLeave"
                    frm.CategoryId = 2
                Case "hrAdditionDeduction"
                    frm.CategoryId = 1

                Case "hrLoan"
                    frm.CategoryId = 1

            End Select

            ' sel was read before this refresh rebinds the grid, so the dialog keeps the chosen
            ' row's values.
            btnRefresh_Click(Nothing, Nothing)

            ' Only an OK result shows the success message and reloads the list.
            If frm.ShowDialog = DialogResult.OK Then
                XtraMessageBox.Show(Res.GetRes("PaymentPaidSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnRefresh_Click(Nothing, Nothing)
            End If
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


End Class
