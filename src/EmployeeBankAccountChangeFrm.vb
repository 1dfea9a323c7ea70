''' <summary>
''' Dialog that lists caller-supplied employee bank accounts in a grid, preselects a company bank
''' from BankId, and closes with OK or Cancel; ticking the clearance checkbox toggles the OK button.
''' </summary>
Public Class EmployeeBankAccountChangeFrm
    ''' <summary>
    ''' The caller must set this before the form loads, because load binds it directly as the grid's
    ''' data source.
    ''' </summary>
    Public lstEmployeeBankAccounts As List(Of LORSAZO.Model.HR.EmployeeBankAccount)
    Public BankId As Integer = -1

    Private Sub EmployeeBankAccountChangeFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            colModifiedAt.FormatAsDateTime()

            ddlBank.FillLookup(LORSAZO.Model.Common.LookupTypeEnum.CompanyBank, False, "", True, True, -1, -1, "")
            ' This assignment comes after FillLookup so the lookup already holds its items when
            ' BankId is selected.
            ddlBank.EditValue = BankId

            grdData.DataSource = lstEmployeeBankAccounts

        Catch ex As Exception
            ' A load failure is shown to the user instead of being rethrown.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub chkBankClearanceReceived_CheckedChanged(sender As Object, e As EventArgs) Handles chkBankClearanceReceived.CheckedChanged
        btnOK.Enabled = chkBankClearanceReceived.Checked
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
