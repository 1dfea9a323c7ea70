' Edits one workflow transition in a modal dialog: the caller sets obj and lstSteps before showing
' it, Load copies obj into the controls, and OK writes them back into that same object and returns
' DialogResult.OK, while Cancel changes nothing.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Workflow
Public Class WFTransitionFrm
    Public obj As Transition
    Public lstSteps As BindingList(Of WFStep)
    Private Sub WFTransitionFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtTransitionName.Text = obj.TransitionName
        ' Both lists leave out deleted steps, so a step id in obj that points to a deleted step is
        ' not among the choices.
        ddlSourceStepId.Properties.DataSource = lstSteps.Where(Function(x) Not x.IsDeleted)
        ddlSourceStepId.Properties.ValueMember = "StepId"
        ddlSourceStepId.Properties.DisplayMember = "StepName"
        ddlDestStepId.Properties.DataSource = lstSteps.Where(Function(x) Not x.IsDeleted)
        ddlDestStepId.Properties.ValueMember = "StepId"
        ddlDestStepId.Properties.DisplayMember = "StepName"

        ddlSourceStepId.EditValue = obj.SourceStepId
        ddlDestStepId.EditValue = obj.DestStepId
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        obj.TransitionName = txtTransitionName.Text
        obj.SourceStepId = ddlSourceStepId.EditValue
        obj.DestStepId = ddlDestStepId.EditValue
        ' The step names come from the lookups' displayed text, so they stay paired with the ids
        ' just chosen.
        obj.SourceStepName = ddlSourceStepId.Text
        obj.DestStepName = ddlDestStepId.Text
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
