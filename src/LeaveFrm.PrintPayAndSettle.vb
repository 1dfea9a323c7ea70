Imports LORSAZO.Model.Common

Partial Public Class LeaveFrm

#Region "Print, pay and settle"

    ''' <summary>The leave is stored (a new one is saved first), so that what follows can name it.</summary>
    Private Function IsSaved() As Boolean
        Return _RecordId > 0 OrElse Save()
    End Function

    ''' <summary>A report of the stored leave (LeaveId), to the destination.</summary>
    Private Sub DocumentPrint(ReportName As String, dest As FReport.ReportDestination)
        Try
            If Not IsSaved() Then Exit Sub
            Dim prms As New List(Of ReportParameter) From {New ReportParameter With {.ParameterName = "LeaveId", .ParameterValue = _RecordId.ToString}}
            FReport.Show(Me.Text, ReportName, prms, dest, "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub DetailsBarCtl1_Print() Handles DetailsBarCtl1.Print
        DocumentPrint("hrLeaveRpt", FReport.ReportDestination.PrintToPrinter)
    End Sub

    Private Sub DetailsBarCtl1_PrintPreview() Handles DetailsBarCtl1.PrintPreview
        DocumentPrint("hrLeaveRpt", FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>The medical report that the employee on this leave takes to the physician.</summary>
    Private Sub btnMedicalReport_Click(sender As Object, e As EventArgs) Handles btnMedicalReport.Click
        DocumentPrint("hrMedicalReportRpt", FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>
    ''' Pays the leave's amount now: the HR payment of the leave opens with the employee, the amount and the leave's
    ''' month; once it is saved the leave is paid.
    ''' </summary>
    Private Sub btnPay_Click(sender As Object, e As EventArgs) Handles btnPay.Click
        Try
            If Not IsSaved() Then Exit Sub
            Dim frm As New HRPaymentFrm With {.RefName = "hrLeave", .RefId = _RecordId, .CategoryId = 2, .Amount = txtTotalAmount.Value, .EmployeeId = obj.EmployeeId,
                                              .PayrollMonth = obj.FromDate, .PaymentMethodId = 2, .Note = String.Format("{0} {1:d} - {2:d}", ddlLeaveType.Text, obj.FromDate, obj.ToDate)}
            frm.DetailsBarCtl1.ListName = ListType.HRPayment.ToString()
            If frm.ShowDialog() = DialogResult.OK Then
                chkIsPaid.Checked = True
                Save()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Settles the leave against the leave provision alone: it is stored as paid, and no payment is made.</summary>
    Private Sub btnProvisionAdjustmentOnly_Click(sender As Object, e As EventArgs) Handles btnProvisionAdjustmentOnly.Click
        If XtraMessageBox.Show(Res.GetRes("ProvisionAdjustmentOnly", "") & "?", Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        chkIsPaid.Checked = True
        If Not Save() Then chkIsPaid.Checked = False
    End Sub

    ''' <summary>A leave paid as soon as possible is paid here, by itself; the others with the payroll.</summary>
    Private Sub chkPayASAP_CheckedChanged(sender As Object, e As EventArgs) Handles chkPayASAP.CheckedChanged
        btnPay.Enabled = chkPayASAP.Checked
    End Sub

    Private Sub dtpFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFrom.KeyDown
        If e.KeyCode = Keys.Enter Then dtpTo.Focus()
    End Sub

#End Region

End Class
