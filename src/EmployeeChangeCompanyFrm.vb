' Moves an employee to another company through a dialog where the user picks the employee, the
' target company, and a position and organisational unit within that company. Load fills the
' company list and defaults it to the current user's company, and each company change re-scopes
' the position and unit pickers. OK validates the pickers, makes one service call, and closes with
' DialogResult OK.
Imports LORSAZO.WCFReference
Imports LORSAZO.PublicMdl
Imports LORSAZO.Model.Common

Public Class EmployeeChangeCompanyFrm

    Sub New()
        MyBase.New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub

    Private Sub LocalizeMe()

        lblCompany.SetRes("ToCompany", ":")


    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try

            ' Stops before any service call when a required picker is unset, leaving the error
            ' marks visible.
            If Not IsValidForm() Then Exit Sub

            Using wcf As New WCFServiceProvider
                Call wcf.channel.EmployeeChangeCompany(qbEmployee.EditValue, ddlCompany.EditValue, qbPosition.EditValue, qbOUId.EditValue, CurrentUser.UserId)
            End Using

            ' Reached only if the service call did not throw; on an exception the message is shown
            ' and the dialog stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' A value of -1 means nothing was picked; every empty picker gets its own error, so all of
        ' them are flagged in one pass.
        If qbEmployee.EditValue = -1 Then
            err.SetError(qbEmployee.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        End If

        If qbPosition.EditValue = -1 Then
            err.SetError(qbPosition.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        End If

        If qbOUId.EditValue = -1 Then
            err.SetError(qbOUId.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        End If


        Return Not err.HasErrors
    End Function

    Private Sub EmployeeChangeCompanyFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ddlCompany.FillLookup(LookupTypeEnum.Company)
        ddlCompany.EditValue = CurrentUser.CurrentCompany.CompanyId

        qbPosition._CompanyId = CurrentUser.CurrentCompany.CompanyId
        qbOUId._CompanyId = CurrentUser.CurrentCompany.CompanyId


    End Sub

    Private Sub ddlCompany_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddlCompany.EditValueChanged
        ' Keeps the position and unit lookups limited to the newly chosen company.
        qbPosition._CompanyId = ddlCompany.EditValue
        qbOUId._CompanyId = ddlCompany.EditValue
    End Sub
End Class
