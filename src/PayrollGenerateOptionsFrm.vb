' A dialog that decides how a payroll run for WKYear/WKMonth treats the caller's existing
' lstPayroll rows. Options 0 and 1 can be confirmed at once, while options 2 and 3 first need
' btnCheck to fetch a freshly generated payroll and fill lstGap with the missing or excess
' employees. On OK the choice is applied to lstPayroll in place and reported through RetOption.
' The caller must set the public fields before showing the form.
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference
Public Class PayrollGenerateOptionsFrm 
    Public WKYear As Integer
    Public WKMonth As Integer
    Public lstPayroll As List(Of Payroll)
    Public lstGap As New List(Of Payroll)
    ''' <summary>
    ''' Stays -1 unless OK completes, so a cancelled dialog can be told apart.
    ''' </summary>
    Public RetOption As Integer = -1

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If lstPayroll IsNot Nothing Then
            Dim lOpt As Integer = rdoOption.EditValue
            ' Option 0 clears every selection; option 1 keeps the current selection unchanged.
            Select Case lOpt
                Case 0
                    For Each lPayroll As Payroll In lstPayroll
                        lPayroll.IsSelected = False
                    Next
                Case 1

                ' Existing rows are deselected so that only the appended gap employees end up
                ' selected.
                Case 2
                    For Each lPayroll As Payroll In lstPayroll
                        lPayroll.IsSelected = False
                    Next
                    For Each lPayroll As Payroll In lstGap
                        lPayroll.IsSelected = True
                        lstPayroll.Add(lPayroll)
                    Next
                Case 3
                    For Each lPayroll As Payroll In lstGap
                        ' Find cannot miss here because lstGap for option 3 is built from
                        ' lstPayroll itself. Rows are flagged IsDeleted, not removed.
                        lstPayroll.Find(Function(x) x.EmployeeId = lPayroll.EmployeeId).IsDeleted = True
                    Next
                ' Any other value leaves the dialog open with RetOption unchanged.
                Case Else
                    Exit Sub
            End Select
        End If

        RetOption = rdoOption.EditValue
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click
        Dim lPayrolls As List(Of Payroll)
        Using ohr = New WCFServiceProvider
            lPayrolls = ohr.channel.PayrollGenerate(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, WKYear, WKMonth, -1)
        End Using
        ' Cleared so that an earlier check does not add to this one.
        lstGap.Clear()
        Dim lOpt As Integer = rdoOption.EditValue
        Select Case lOpt
            Case 2
                For Each lPayroll As Payroll In lPayrolls
                    ' Example: existing rows for employees 1 and 2 and a fresh run of 1, 2 and 3
                    ' give a gap of 3.
                    If Not lstPayroll.Exists(Function(x) x.EmployeeId = lPayroll.EmployeeId) Then
                        lstGap.Add(lPayroll)
                    End If
                Next
                If lstGap.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("No missing employees to be added", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Leaving here keeps OK disabled, so nothing can be confirmed.
                    Exit Sub
                End If
            Case 3
                For Each lPayroll As Payroll In lstPayroll
                    If Not lPayrolls.Exists(Function(x) x.EmployeeId = lPayroll.EmployeeId) Then
                        lstGap.Add(lPayroll)
                    End If
                Next
                If lstGap.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("No excess employees to be removed", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
        End Select

        ' Clearing first makes the grid rebind, because lstGap is the same list instance each
        ' time.
        grdEmps.DataSource = Nothing
        grdEmps.DataSource = lstGap
        btnOK.Enabled = True
    End Sub

    Private Sub rdoOption_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoOption.SelectedIndexChanged
        btnOK.Enabled = True
        Select Case CInt(rdoOption.EditValue)
            Case 0, 1
                btnCheck.Visible = False
                btnOK.Enabled = True
            ' OK stays disabled until Check runs, so lstGap always matches the current option.
            Case 2, 3
                btnCheck.Visible = True
                btnOK.Enabled = False
        End Select
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub PayrollGenerateOptionsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Without existing rows, only option 0 can be chosen.
            If IsNothing(lstPayroll) OrElse lstPayroll.Count = 0 Then
                rdoOption.EditValue = 0
                rdoOption.Properties.Items(1).Enabled = False
                rdoOption.Properties.Items(2).Enabled = False
                rdoOption.Properties.Items(3).Enabled = False
            Else
                ' Defaults to option 1 when rows are preselected. For example, three selected rows
                ' give the caption "(3)".
                If lstPayroll.Exists(Function(x) x.IsSelected) Then
                    rdoOption.Properties.Items(1).Description = String.Format("Generate payroll for selected employees ({0})", lstPayroll.FindAll(Function(x) x.IsSelected).Count)
                    rdoOption.EditValue = 1
                Else
                    rdoOption.Properties.Items(1).Enabled = False
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
