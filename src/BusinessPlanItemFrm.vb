''' <summary>
''' Dialog for entering a business plan item: a name, a type, a dimension with a value, and an
''' account. The caller may preset the public Id fields before showing it, and Load copies any that
''' are not -1 into the matching controls. OK and Enter in the name box both run the same
''' validation. DialogResult becomes OK only when the name, dimension and dimension value are all
''' filled in.
''' </summary>
Public Class BusinessPlanItemFrm
    ''' <summary>
    ''' A value of -1 means not preset, and Load leaves the matching control unchanged.
    ''' </summary>
    Public ItemTypeId As Integer = -1
    Public DimensionId As Integer = -1
    Public DimensionValueId As Integer = -1
    Public AccountId As Integer = -1
#Region "Form Event Methods"
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' When the form is invalid, DialogResult stays unset, so the dialog stays open with the error
    ''' marks showing.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        If IsValidForm() Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Function IsValidForm() As Boolean
        ' Clear earlier marks first; all three checks then run, so every missing field is flagged
        ' at once.
        err.ClearErrors()
        If txtItemName.Text = "" Then
            err.SetError(txtItemName, PublicMdl.Res.GetRes("RequiredField", ""))
        End If
        If qbDimensionValue.EditValue = -1 Then
            err.SetError(qbDimensionValue.txtQBField, PublicMdl.Res.GetRes("RequiredField", ""))
        End If
        If ddlDimension.EditValueInt = -1 Then
            err.SetError(ddlDimension, PublicMdl.Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub BusinessPlanItemFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rdoType.FillLookup(Model.Common.LookupTypeEnum.eInfoItemType, False, "", True)
        ddlDimension.FillLookup(Model.Common.LookupTypeEnum.ExecInfo_Dimension, False, "", True, True, -1, -1, "")
        If DimensionId <> -1 Then
            ' Set the dimension before its value, so its change handler can update QBParam1 on the
            ' value picker first.
            ddlDimension.EditValue = DimensionId
            qbDimensionValue.EditValue = DimensionValueId
        End If
        If AccountId <> -1 Then
            qbAccountNo.EditValue = AccountId
        End If
        ActiveControl = txtItemName
        If ItemTypeId <> -1 Then
            rdoType.EditValue = ItemTypeId
        End If
    End Sub

    Private Sub txtItemName_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtItemName.EditValueChanged

    End Sub

    Private Sub txtItemName_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtItemName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Passing Nothing is harmless because the OK handler never reads its arguments.
            btnOK_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ddlDimension_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ddlDimension.EditValueChanged
        ' Passes the chosen dimension to the value picker as QBParam1.
        qbDimensionValue.QBParam1 = CInt(ddlDimension.EditValue)
    End Sub

#End Region


End Class
