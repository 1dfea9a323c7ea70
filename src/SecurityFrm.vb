' Edits access rights for each permission in a chosen module. Picking a module loads its
' permissions from the WCF service into a grouped grid, and focusing a permission row points the
' access control at that permission's id. When the access control reports changes, Apply is
' enabled. Apply and OK save through the access control for its current RefId, and OK then closes
' the form. New and double-click open a details dialog, and the list is reloaded only when that
' dialog returns OK.
Imports LORSAZO.Model

Public Class SecurityFrm

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        LocalizeMe()

        SetRTL(Me)
        SetRTL(Me.SplitContainerControl1)
        SetRTL(Me.SplitContainerControl1.Panel1)
        SetRTL(Me.SplitContainerControl1.Panel2)
    End Sub

    Private Sub LocalizeMe()
        Me.btnCancel.SetRes("Cancel", "")
        Me.btnOK.SetRes("OK", "")
        Me.btnApply.SetRes("Apply", "")
        Me.lblModule.SetRes("Module", ":")
        Me.colPermissionName.SetRes("PermissionName", "")
        Me.colGroupName.SetRes("Group", "")
    End Sub

    Private Sub SecurityFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts with no permission selected, before any module has been chosen.
        AccessCtl1.RefId = -1

        Me.ddlModule.FillLookup(Common.LookupTypeEnum.Permission, False, "", True, True, -1, -1, "")
    End Sub

    Private Sub ddlModule_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlModule.EditValueChanged
        Try
            BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        Try
            ' The control is disabled first, so a group header or an empty focus leaves it
            ' disabled and pointed at -1.
            AccessCtl1.Enabled = False
            If Not grdView.IsGroupRow(e.FocusedRowHandle) AndAlso grdView.GetFocusedRow IsNot Nothing Then
                AccessCtl1.Enabled = True
                AccessCtl1.RefId = DirectCast(grdView.GetFocusedRow, Utility.Permission).PermissionId
            Else
                AccessCtl1.RefId = -1
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindData()
        Dim PermissionList As List(Of Utility.Permission)
        Using wcf As New WCFReference.WCFServiceProvider
            ' The lookup's value is converted to Integer as the module id. Using disposes the
            ' service proxy once the list is fetched.
            PermissionList = wcf.channel.PermissionList(CInt(ddlModule.EditValue), False)
        End Using
        grdPermission.DataSource = PermissionList
        ' Groups are expanded after every rebind so the permissions are visible without extra
        ' clicks.
        grdView.ExpandAllGroups()
    End Sub

    Private Sub Save(ByVal WithClose As Boolean)
        Try
            ' Saves for the focused permission's id. Apply is disabled only after the save
            ' succeeds. On failure the error is shown and the form stays open, even for OK.
            AccessCtl1.SaveData(AccessCtl1.RefId)
            btnApply.Enabled = False

            If WithClose Then
                Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Save(False)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Save(True)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub AccessCtl1_HasChanges() Handles AccessCtl1.HasChanges
        btnApply.Enabled = True
    End Sub

    Private Sub btnNewPermission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPermission.Click
        ' An id of -1 opens the details form for a new permission.
        If ListHelper.OpenDetailsFormOutOfList(Common.ListType.Permission, -1) = DialogResult.OK Then
            BindData()
        End If
    End Sub

    Private Sub grdView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdView.DoubleClick
        If grdView.GetFocusedRow IsNot Nothing Then EditRecord()
    End Sub

    Private Sub EditRecord()
        ' Editing needs exactly one selected row that is not a group header.
        If grdView.SelectedRowsCount <> 1 OrElse grdView.IsGroupRow(grdView.FocusedRowHandle) Then Exit Sub

        Dim id As Integer = CInt(grdView.GetFocusedRowCellValue("PermissionId"))
        ' The handle is captured before rebinding so that the row at the same handle can be
        ' reselected afterwards.
        Dim rh As Integer = grdView.FocusedRowHandle
        If ListHelper.OpenDetailsFormOutOfList(Common.ListType.Permission, id) = DialogResult.OK Then
            BindData()
            grdView.SelectRow(rh)
        End If
    End Sub
End Class
