Imports LORSAZO.WCFReference

''' <summary>
''' Who may use a record (RefName, RefId): every user, or the users of the roles ticked. Setting
''' RefId loads the record's access; SaveData stores it.
''' </summary>
Public Class AccessCtl

    Public Enum SelectType
        RadioButtons
    End Enum

    Public Event HasChanges()

    Public Property RefName As String = ""
    Public Property SelectionType As SelectType = SelectType.RadioButtons

    Private _RefId As Integer = -1
    Private _Loading As Boolean

    Public Sub New()
        InitializeComponent()
        rdoAccess.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, ResText("AllUsers", "All users")))
        rdoAccess.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, ResText("SelectedRoles", "Selected roles")))
        rdoAccess.EditValue = 0
        Me.SetRTL()
    End Sub

    Private Shared Function ResText(ResKey As String, Current As String) As String
        Return If(Res Is Nothing, Current, Res.GetRes(ResKey))
    End Function

    Public Property RefId As Integer
        Get
            Return _RefId
        End Get
        Set(value As Integer)
            _RefId = value
            LoadData()
        End Set
    End Property

    ''' <summary>
    ''' Nothing is read before login (the designer sets RefId while the form is built).
    ''' </summary>
    Private Sub LoadData()
        If CurrentUser Is Nothing Then Exit Sub
        _Loading = True
        Try
            Dim RoleIds As String = ""
            Using wcf As New WCFServiceProvider
                If chkRoles.DataSource Is Nothing Then
                    chkRoles.DataSource = wcf.channel.RoleList(False)
                    chkRoles.ValueMember = "RoleId"
                    chkRoles.DisplayMember = "RoleName"
                End If
                If _RefId <> -1 Then RoleIds = wcf.channel.AccessRoleIds(RefName, _RefId)
            End Using
            chkRoles.UnCheckAll()
            chkRoles.CheckIds(RoleIds)
            rdoAccess.EditValue = If(RoleIds = "", 0, 1)
            chkRoles.Enabled = RoleIds <> ""
        Catch ex As Exception
            ex.Show()
        Finally
            _Loading = False
        End Try
    End Sub

    ''' <summary>
    ''' "All users" stores no role, which the server reads as open to everyone.
    ''' </summary>
    Public Sub SaveData(RecordId As Integer)
        _RefId = RecordId
        Dim RoleIds As String = If(CInt(rdoAccess.EditValue) = 0, "", chkRoles.GetCheckIds())
        Using wcf As New WCFServiceProvider
            wcf.channel.AccessSave(RefName, RecordId, RoleIds, CurrentUser.UserId)
        End Using
    End Sub

    Private Sub rdoAccess_EditValueChanged(sender As Object, e As EventArgs) Handles rdoAccess.EditValueChanged
        chkRoles.Enabled = CInt(rdoAccess.EditValue) = 1
        If Not _Loading Then RaiseEvent HasChanges()
    End Sub

    Private Sub chkRoles_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles chkRoles.ItemCheck
        If Not _Loading Then RaiseEvent HasChanges()
    End Sub

End Class
