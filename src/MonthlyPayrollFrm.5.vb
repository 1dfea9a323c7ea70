Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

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
