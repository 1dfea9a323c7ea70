Imports DevExpress.XtraBars
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Partial Public Class MonthlyPayrollFrm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Payroll month"
    ''' <summary>
    ''' Loads the company's record of the picked month into objPayrollMonth; a month with none stored is open.
    ''' </summary>
    Private Sub GetPayrollMonth()
        Using sv As New WCFServiceProvider
            objPayrollMonth = sv.channel.PayrollMonthRow(CurrentUser.CurrentCompany.CompanyId, -1, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)
        End Using
        If objPayrollMonth Is Nothing Then objPayrollMonth = New PayrollMonth With {.WKYear = dtpWKMonth.DateTime.Year, .WKMonth = dtpWKMonth.DateTime.Month}
    End Sub

    ''' <summary>
    ''' Shows the actions that fit the loaded month: an open month can be generated, saved and locked, a locked one
    ''' unlocked and posted. Without the generate right (IsReadOnly) only posting, export and print remain.
    ''' </summary>
    Private Sub LockStatus()
        Dim Locked As Boolean = objPayrollMonth IsNot Nothing AndAlso objPayrollMonth.IsLocked
        Dim Show = Function(Visible As Boolean) If(Visible, BarItemVisibility.Always, BarItemVisibility.Never)
        btnGeneratePayroll.Visibility = Show(Not IsReadOnly AndAlso Not Locked)
        btnSave.Visibility = Show(Not IsReadOnly AndAlso Not Locked)
        btnLock.Visibility = Show(Not IsReadOnly AndAlso Not Locked)
        btnUnLock.Visibility = Show(Not IsReadOnly AndAlso Locked)
        btnPostToGL.Visibility = Show(Locked)
        btnUnPostAll.Visibility = Show(Locked)
        btnPostToOutstanding.Visibility = Show(Locked)
        btnPostToHRPayments.Visibility = Show(Locked)
        btnExport.Visibility = BarItemVisibility.Always
        btnPrintPreview.Visibility = BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Locking saves the payroll first (without its message); then the month is locked or unlocked for the company.
    ''' </summary>
    Private Sub PayrollMonthLock(Lock As Boolean)
        Try
            If Lock Then Save(False)
            Using sv As New WCFServiceProvider
                sv.channel.PayrollMonthLock(CurrentUser.CurrentCompany.CompanyId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, Lock)
            End Using
            GetPayrollMonth()
            LockStatus()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
#End Region

End Class
