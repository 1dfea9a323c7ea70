' Copies setup entities from a source company, picked in the dropdown, into a target company. The
' caller must set ToCompanyId and ToCompanyName before the form loads, because Load uses both to
' fill the grid from the service's clone list. Apply sends the selected rows' EntityCode values to
' the service and then closes the form.
Imports LORSAZO.WCFReference

Public Class CompanyCloneFrm
    ''' <summary>
    ''' Stays -1 until the caller sets a target; Load and Apply both pass it to the service
    ''' unchanged.
    ''' </summary>
    Public ToCompanyId As Integer = -1
    Public ToCompanyName As String = ""

    Private Sub CompanyCloneFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ddlFromCompany.FillLookup(Model.Common.LookupTypeEnum.Company, False, "", True, True, -1, -1, "")
            txtToCompany.Text = ToCompanyName

            Dim ods As List(Of LORSAZO.Model.Common.CompanyClone)
            Using _serv As New WCFServiceProvider
                ods = _serv.channel.CompanyCloneList(ToCompanyId)
            End Using
            grdEntity.DataSource = ods
            grdvEntity.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' By this point, SelectionChanged has already removed any selected row whose IsAllowed
            ' is False.
            Dim _ids As String = grdvEntity.GetSelectedIds("EntityCode")
            Using _serv As New WCFServiceProvider
                _serv.channel.CompanyClone(CInt(ddlFromCompany.EditValue), ToCompanyId, _ids)
            End Using
            DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("CompanySetupCopiedSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub grdvEntity_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdvEntity.SelectionChanged
        Dim _selection() As Integer = grdvEntity.GetSelectedRows
        For i As Integer = 0 To _selection.Length - 1
            ' Group rows hold no CompanyClone, so they are skipped before the cast; only data rows
            ' with IsAllowed False get unselected.
            If Not grdvEntity.IsGroupRow(_selection(i)) AndAlso CType(grdvEntity.GetRow(_selection(i)), Model.Common.CompanyClone).IsAllowed = False Then
                grdvEntity.UnselectRow(_selection(i))
            End If
        Next
    End Sub

End Class
