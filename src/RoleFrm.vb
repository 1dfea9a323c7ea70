' Edits one role. On load it wires the details bar to the list control and fills the role type
' lookup, then loads the record through the WCF service. Saving validates the name, sends the role
' to RoleSave, then has UserRoleOUCtl1 save its data under the returned id. The details bar drives
' navigation and saving through its events, and a _RecordId of -1 marks a new, unsaved role.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports LORSAZO.SLists
Imports LORSAZO.Model.Common
Imports DevExpress.XtraLayout
Imports LORSAZO.WCFReference

Public Class RoleFrm

    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Must be set before the form loads, since InitializeControls hands it to the details bar.
    ''' </summary>
    Public lControl As ListCtl
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()

        tabGeneral.SetRes("General")

        lblRoleName.SetRes("RoleName", ":")

    End Sub


    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlRoleType.FillLookup(LookupTypeEnum.Role)

            txtRoleName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try

            ' -1 means a new role, so nothing is fetched and only the caption changes.
            If _RecordId <> -1 Then
                Dim roleObj As Role
                Using proxy As New WCFServiceProvider
                    roleObj = proxy.channel.RoleRow(_RecordId)
                End Using

                If roleObj IsNot Nothing Then
                    txtRoleName.Text = roleObj.RoleName
                    ddlRoleType.EditValue = roleObj.TypeId
                    chkRequiresComplexPassword.Checked = roleObj.RequiresComplexPassword

                    DetailsBarCtl1.RecordInfo = roleObj.RecordInfo

                    Me.Text = roleObj.RoleName
                End If
            Else
                Me.Text = Res.GetRes("[New]")

            End If
            ' The child control is rebound on every load, including with -1 for a new role.
            UserRoleOUCtl1.ReferId = _RecordId
            UserRoleOUCtl1.BindData()

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean

        Try
            If IsValidForm() = False Then Return False

            Dim roleObj As New Role

            roleObj.RoleId = _RecordId
            roleObj.RoleName = txtRoleName.Text
            roleObj.RequiresComplexPassword = chkRequiresComplexPassword.Checked
            roleObj.TypeId = ddlRoleType.EditValue

            Using proxy As New WCFServiceProvider
                ' RoleSave's returned id replaces _RecordId, so after a new role's first save,
                ' later saves send the stored id instead of -1.
                _RecordId = proxy.channel.RoleSave(roleObj, CurrentUser.UserId)
            End Using

            ' The child data is saved after the role so that it is tied to the id just returned.
            UserRoleOUCtl1.ReferId = _RecordId
            UserRoleOUCtl1.SaveData()

            Return True

        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean

        err.ClearErrors()

        If txtRoleName.Text = "" Then err.SetError(txtRoleName, Res.GetRes("RequiredField"))

        Return Not err.HasErrors
    End Function

#Region "Events"

    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared for a new entry only when the save succeeded and the user chose
        ' save-and-new.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

#End Region

#Region "Reset"

    Private Sub Reset()
        _RecordId = -1
        txtRoleName.Text = ""
        ddlRoleType.FillLookup(LookupTypeEnum.Role)
        chkRequiresComplexPassword.Checked = False
        UserRoleOUCtl1.Reset()

        Me.Text = Res.GetRes("[New]")
    End Sub

#End Region

End Class
