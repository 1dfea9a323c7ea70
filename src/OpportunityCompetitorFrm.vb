''' <summary>
''' A dialog that edits one competitor entry of an opportunity. To edit an existing entry, the
''' caller sets itm; otherwise it leaves itm Nothing and sets OpportunityId and OpportunityName.
''' Load then fills the fields from itm or creates a new entry, and OK validates, writes the fields
''' back into itm and closes with DialogResult.OK, so the caller reads itm afterwards.
''' </summary>
Public Class OpportunityCompetitorFrm
    Public itm As Model.CRM.OpportunityCompetitor
    ''' <summary>
    ''' Copied into the new entry only when itm is Nothing on Load, so it must be set before the
    ''' form is shown.
    ''' </summary>
    Public OpportunityId As Integer = -1
    Public OpportunityName As String = ""

#Region "Form Functions"
    Public Sub New()

        InitializeComponent()
        grpStrengths.SetRes("Strengths")
        grpWeaknesses.SetRes("Weaknesses")
        lblCompetitor.SetRes("Competitor", ":")
        btnCancel.SetRes("Cancel")
        btnOK.SetRes("OK")
        Me.SetRes("CompetitorAnalysis")
        grpStrengths.SetRTL()
        grpWeaknesses.SetRTL()
        Me.SetRTL()

    End Sub

    Private Sub OpportunityCompetitorFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        qbCompetitor.txtQBField.SetReqField()

        If itm IsNot Nothing Then
            qbCompetitor.EditValue = itm.CompetitorId
            txtStrengths.Text = itm.Strengths
            txtWeaknesses.Text = itm.Weaknesses
        Else
            ' Created here so btnOK_Click always has an entry to write into.
            itm = New Model.CRM.OpportunityCompetitor With {.OpportunityCompetitorId = -1, .OpportunityId = Me.OpportunityId, .OpportunityName = Me.OpportunityName}
        End If
    End Sub
#End Region

#Region "Form Buttons"
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If IsValidForm() Then
            ' Runs only after validation, so itm stays unchanged when no competitor is chosen.
            itm.CompetitorId = qbCompetitor.EditValue
            itm.CompetitorName = qbCompetitor.QBText
            itm.Strengths = txtStrengths.Text
            itm.Weaknesses = txtWeaknesses.Text
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' An EditValue of -1 is treated as no competitor chosen.
        If qbCompetitor.EditValue = -1 Then
            err.SetError(qbCompetitor.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        End If

        ' Any error set above makes this False, which keeps the dialog open.
        Return Not (err.HasErrors())
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' itm is left as Load set it, without the edited values.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

End Class
