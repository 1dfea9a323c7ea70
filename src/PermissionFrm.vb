' Edits one permission record in a form whose _RecordId selects the record, with -1 meaning a new
' one. On load, InitializeControls wires the details bar and fills the module lookup, then
' BindDataRow reads the row through the WCF service and copies it into the editors. When the
' details bar asks to save, Save validates through IsValidForm, sends the editor values to the
' service and stores the returned id, so later saves update that record. The bar's record
' navigation and save-and-new both change _RecordId, which all these methods share.
Imports DevExpress.XtraEditors

Public Class PermissionFrm
    ''' <summary>
    ''' A value of -1 marks an unsaved record: BindDataRow then only sets the "[New]" title, and
    ''' Save sends -1 as PermissionId.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        Me.tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
        Me.lblDescription.SetRes("Description", ":")
        Me.lblGroup.SetRes("Group", ":")
        Me.lblModule.SetRes("Module", ":")
        Me.lblPermissionCode.SetRes("PermissionCode", ":")
        Me.lblPermissionName.SetRes("PermissionName", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.ListName = "utPermission"
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ' The lookup is filled here, before BindDataRow runs, so that setting EditValue to the
            ' stored ModuleId can match a lookup item.
            ddlModule.FillLookup(Model.Common.LookupTypeEnum.Module, False, "", True, True, -1, -1, "")
            ddlModule.SetReqField()
            txtCode.SetReqField()
            txtName.SetReqField()
            txtGroup.SetReqField()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim oRow As Model.Utility.Permission = Nothing
                Using srv As New WCFReference.WCFServiceProvider
                    oRow = srv.channel.PermissionRow(_RecordId)
                End Using

                ' If the service returns no row, the editors and title keep whatever they held
                ' before.
                If Not oRow Is Nothing Then
                    txtName.Text = oRow.PermissionName
                    txtCode.Text = oRow.PermissionCode
                    ddlModule.EditValue = oRow.ModuleId
                    txtGroup.Text = oRow.GroupName
                    txtDescription.Text = oRow.Description
                    DetailsBarCtl1.RecordInfo = oRow.RecordInfo
                    Me.Text = oRow.PermissionName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try

            If Not IsValidForm() Then Return False

            Dim oPermission As New Model.Utility.Permission
            oPermission.PermissionId = _RecordId
            oPermission.PermissionName = txtName.Text
            oPermission.PermissionCode = txtCode.Text
            ' IsValidForm has already rejected a Nothing module, so this conversion only sees a
            ' selected value.
            oPermission.ModuleId = CInt(ddlModule.EditValue)
            oPermission.Description = txtDescription.Text
            oPermission.GroupName = txtGroup.Text
            Using srv As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so a record saved as new is updated on the
                ' next save.
                _RecordId = srv.channel.PermissionSave(oPermission, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try

    End Function
    Private Function IsValidForm() As Boolean
        ' Errors are cleared first so that errors from an earlier attempt don't fail this one, and
        ' every empty field is flagged, not just the first.
        err.ClearErrors()

        If IsNothing(ddlModule.EditValue) Then
            err.SetError(ddlModule, Res.GetRes("RequiredField", ""))
        End If
        If txtCode.Text = "" Then
            err.SetError(txtCode, Res.GetRes("RequiredField", ""))
        End If
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        If txtGroup.Text = "" Then
            err.SetError(txtGroup, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset clears only the id and title while the editor text stays, so the next save creates
        ' a new record from the same values.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class
