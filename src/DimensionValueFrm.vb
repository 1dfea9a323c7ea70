' Lets the user pick one value of a dimension from a tree. The caller sets DimensionId, and
' optionally AllowAnySelect, before showing the form. On load, the values come from the WCF
' service and are bound as a hierarchy. OK, double-click and Enter all run the same check, which
' fills SelectedValue and SelectedText and closes with OK.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Nodes.Operations

Public Class DimensionValueFrm
    Public Property DimensionId As Integer
    ''' <summary>
    ''' Stays -1 if the dialog is cancelled, unless the caller set it beforehand.
    ''' </summary>
    Public Property SelectedValue As Integer = -1
    Public Property SelectedText As String
    Public Property AllowAnySelect As Boolean = False

    Private Sub DimensionValueFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        trvValues.InitiateTreeList()
        Dim oValues As BindingList(Of Model.Finance.FDimensionValue)
        Using wcf As New WCFReference.WCFServiceProvider
            ' The service channel is disposed straight after this call.
            oValues = wcf.channel.DimensionValueList(DimensionId, True)
        End Using

        With trvValues
            ' The tree builds its hierarchy from these key and parent fields of the flat list.
            .KeyFieldName = "DimensionValueId"
            .ParentFieldName = "ParentId"
            .ImageIndexFieldName = "ImageIndex"
            .DataSource = oValues
            .ExpandAll()
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With no focused node, the click does nothing and the dialog stays open.
        If trvValues.FocusedNode IsNot Nothing Then
            ' The compare is against the deepest level in the whole tree, so a leaf on a shorter
            ' branch is refused. For example, if the deepest level is 2, a leaf at level 1 shows
            ' the warning.
            If AllowAnySelect OrElse trvValues.FocusedNode.Level = GetMaxLevel(trvValues) Then
                SelectedValue = CInt(trvValues.FocusedNode.GetValue("DimensionValueId"))
                SelectedText = trvValues.FocusedNode.GetValue("Value").ToString
                DialogResult = DialogResult.OK
                Close()
            Else
                XtraMessageBox.Show(Res.GetRes("LastLevelValuesCanBeSelected"), ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub txtFind_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.EditValueChanged
        trvValues.ApplyFindFilter(txtFind.Text)
    End Sub

    Private Sub trvValues_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvValues.DoubleClick
        ' Reuses the OK logic, which never reads its arguments.
        btnOK_Click(Nothing, Nothing)
    End Sub


    Private Sub trvValues_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trvValues.KeyDown
        If e.KeyCode = Keys.Enter Then btnOK_Click(Nothing, Nothing)
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Function GetMaxLevel(ByVal trv As DevExpress.XtraTreeList.TreeList) As Integer
        Dim oMaxLevel As New TreeListMaxLevel
        trv.NodesIterator.DoOperation(oMaxLevel)
        Return oMaxLevel.MaxLevel
    End Function

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        ' Moves focus into the tree, so Enter can then confirm the choice.
        If e.KeyCode = Keys.Down Then trvValues.Focus()
    End Sub
End Class
