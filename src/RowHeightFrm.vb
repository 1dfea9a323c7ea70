' Dialog that edits two stored settings, a list row height and an icon size; it reads them on load
' and writes them back only when OK is pressed.
Imports System.ComponentModel
Imports DevExpress.Utils

Public Class RowHeightFrm
    ''' <summary>
    ''' Key names passed to Reg; callers can change them before showing the form to edit other
    ''' settings.
    ''' </summary>
    Public ControlHeight As String = "ListRowHeight"
    Public IconSize As String = "DrawerIconSize"

    Public WithIconSize As Boolean = False

    Private Sub RowHeightFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults of -1 and 16 apply when nothing is stored.
        txtRowHeight.Value = CInt(Reg.Get(ControlHeight, "-1"))
        txtIconSize.Value = CInt(Reg.Get(IconSize, "16"))
        ' The icon size stays visible but cannot be edited, and OK still writes its loaded value
        ' back.
        If Not WithIconSize Then

            txtIconSize.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Reg.[Set](ControlHeight, txtRowHeight.Value.ToString)
        Reg.[Set](IconSize, txtIconSize.Value.ToString)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub txtIconSize_EditValueChanged(sender As Object, e As EventArgs) Handles txtIconSize.EditValueChanged
        ' Keeps the preview icon square at the chosen size, so 24 gives 24 by 24.
        lblIcon.ImageOptions.SvgImageSize = New Size(Convert.ToInt32(txtIconSize.Value), Convert.ToInt32(txtIconSize.Value))
    End Sub
End Class
