Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.HR

Partial Public Class MonthlyPayrollFrm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Posting"
    ''' <summary>
    ''' Pays the locked month's balances as HR payments (or reverses every posting of the month), then shows the
    ''' payroll again with what is paid.
    ''' </summary>
    Private Sub Post(ToHRPayments As Boolean)
        Try
            Dim n As Integer
            Using sv As New WCFReference.WCFServiceProvider
                If ToHRPayments Then
                    n = sv.channel.PayrollPostToHRPayments(CurrentUser.CurrentCompany.CompanyId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, CurrentUser.UserId)
                Else
                    n = sv.channel.PayrollUnPostAll(CurrentUser.CurrentCompany.CompanyId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, CurrentUser.UserId)
                End If
            End Using
            BindData()
            XtraMessageBox.Show(String.Format("{0}: {1}", Res.GetRes(If(ToHRPayments, "ConfirmPayments", "UnPostAll"), ""), n), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnPostToHRPayments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPostToHRPayments.ItemClick
        If XtraMessageBox.Show(Res.GetRes("ConfirmPayments", "") & "?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Post(True)
    End Sub

    Private Sub btnUnPostAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUnPostAll.ItemClick
        If XtraMessageBox.Show(Res.GetRes("UnPostAll", "") & "?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Post(False)
    End Sub
#End Region

#Region "Posting to the ledger"
    ''' <summary>
    ''' The month's payroll as a journal voucher at the month's end: each pay item type's total to debit (earnings), the
    ''' deductions taken to credit, and each employee's net salary to credit on the employee's account. The accounts of
    ''' the types and deductions are left for the user to choose in the voucher.
    ''' </summary>
    Private Function PayrollVoucher() As Voucher
        Dim month As New Date(dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, 1)
        Dim rows = lstPayroll.Where(Function(x) Not x.IsDeleted).ToList()
        Dim vhr As New Voucher With {.VhrId = -1, .CompanyId = CurrentUser.CurrentCompany.CompanyId, .VhrTypeId = 1, .VhrDate = month.AddMonths(1).AddDays(-1),
                                     .SourceName = "hrPayroll", .SourceNo = month.ToString("yyyy-MM"), .Note = String.Format("Payroll [{0:MMM, yyyy}]", month)}
        vhr.SourceDate = vhr.VhrDate
        Dim line = Sub(TypeId As Integer, RefId As Integer, Name As String, Debit As Decimal, Credit As Decimal)
                       If Debit <> 0 OrElse Credit <> 0 Then vhr.VhrItems.Add(New VoucherItem With {.AccountTypeId = TypeId, .RefId = RefId, .AccountName = Name,
                           .Description = vhr.Note & " " & Name, .Debit = Debit, .Credit = Credit, .LCDebit = Debit, .LCCredit = Credit})
                   End Sub
        For Each g In rows.SelectMany(Function(p) p.PayrollItems).GroupBy(Function(i) i.TransTypeId)
            Dim t = lstTransType.FirstOrDefault(Function(x) x.TransTypeId = g.Key)
            ' A type that is not stored earns, as the server reckons it.
            If t Is Nothing OrElse t.EffectId = 1 Then line(0, -1, If(t Is Nothing, g.Key.ToString, t.TransTypeNameTranslated), g.Sum(Function(i) i.Amount), 0)
        Next
        line(0, -1, Res.GetRes("TotalDeduction", ""), 0, rows.Sum(Function(p) p.TotalDeduction))
        For Each p In rows
            line(2, p.EmployeeId, p.EmployeeName, 0, p.NetSalary)
        Next
        Return vhr
    End Function

    ''' <summary>
    ''' Opens the month's payroll voucher to be saved or posted; posted to the outstanding, each employee's net salary
    ''' stays due to the employee at the month's end until it is paid.
    ''' </summary>
    Private Sub PostVoucher(Outstanding As Boolean)
        Try
            If lstPayroll Is Nothing OrElse lstPayroll.Count = 0 Then Exit Sub
            Dim frm As New VoucherFrm With {.DialogVoucher = True, .Vhr = PayrollVoucher()}
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
            If Outstanding Then
                Dim due As New BindingList(Of Schedule)
                For Each l In frm.Vhr.VhrItems.Where(Function(x) x.AccountTypeId = 2 AndAlso x.Credit > 0)
                    due.Add(New Schedule With {.ScheduleId = -1, .RefName = "hrEmployee", .RefId = l.RefId, .VhrItemId = l.VhrItemId, .DueDate = frm.Vhr.VhrDate, .Amount = l.Credit, .LCAmount = l.LCCredit})
                Next
                Using sv As New WCFReference.WCFServiceProvider
                    sv.channel.ScheduleSave(due, CurrentUser.UserId)
                End Using
            End If
            XtraMessageBox.Show(String.Format("{0}: {1}", Res.GetRes(If(Outstanding, "PostToOutStanding", "PostToGL"), ""), frm.Vhr.VhrNo), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnPostToGL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPostToGL.ItemClick
        PostVoucher(False)
    End Sub

    Private Sub btnPostToOutstanding_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPostToOutstanding.ItemClick
        PostVoucher(True)
    End Sub
#End Region

#Region "Rows"
    ''' <summary>The employee's payroll month by month.</summary>
    Private Sub grdPayroll_DoubleClick(sender As Object, e As EventArgs) Handles grdPayroll.DoubleClick
        Dim p = TryCast(grdvPayroll.GetFocusedRow, Payroll)
        If p Is Nothing Then Exit Sub
        Dim frm As New EmployeeStatementFrm With {.EmployeeId = p.EmployeeId}
        frm.Show()
    End Sub

    ''' <summary>F5 reads the month again; Delete takes the focused employee out of an open month's payroll (the next save deletes it).</summary>
    Private Sub grdvPayroll_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvPayroll.KeyDown
        If e.KeyCode = Keys.F5 Then
            BindData()
        ElseIf e.KeyCode = Keys.Delete AndAlso Not IsReadOnly AndAlso Not (objPayrollMonth IsNot Nothing AndAlso objPayrollMonth.IsLocked) Then
            Dim p = TryCast(grdvPayroll.GetFocusedRow, Payroll)
            If p Is Nothing OrElse XtraMessageBox.Show(Res.GetRes("SureToDelete", "") & " " & p.EmployeeName & "?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            p.IsDeleted = True
            grdvPayroll.RefreshData()
        End If
    End Sub

    ''' <summary>Held pay is greyed out.</summary>
    Private Sub grdvPayroll_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdvPayroll.RowStyle
        Dim p = TryCast(grdvPayroll.GetRow(e.RowHandle), Payroll)
        If p IsNot Nothing AndAlso p.IsHold Then e.Appearance.ForeColor = Color.Gray
    End Sub
#End Region

#Region "View, statistics and output"
    Private Sub btnStatistics_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStatistics.ItemClick
        If lstPayroll Is Nothing OrElse lstPayroll.Count = 0 Then Exit Sub
        Dim frm As New PayrollStatisticsFrm With {.lstPayroll = lstPayroll.Where(Function(x) Not x.IsDeleted).ToList()}
        frm.ShowDialog()
    End Sub

    ''' <summary>The employee information band follows the box, and the choice is kept for the next time.</summary>
    Private Sub chkShowEmployeeInfo_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowEmployeeInfo.CheckedChanged
        bndEmployeeInformation.Visible = chkShowEmployeeInfo.Checked
        Reg.Set("ShowPayrollEmployeeInfo", If(chkShowEmployeeInfo.Checked, "1", "0"))
    End Sub

    ''' <summary>Freezing keeps the summary band at the left while the pay item bands scroll.</summary>
    Private Sub chkFreezeColumns_CheckedChanged(sender As Object, e As EventArgs) Handles chkFreezeColumns.CheckedChanged
        bndSummary.Fixed = If(chkFreezeColumns.Checked, FixedStyle.Left, FixedStyle.None)
    End Sub

    Private Sub btnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExport.ItemClick
        grdvPayroll.ExportToExcel()
    End Sub

    Private Sub btnPrintPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintPreview.ItemClick
        Try
            ShowPrintPreviewCustom(grdPayroll, Me.Text, "", PrintOrientation.Landscape)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
#End Region

End Class
