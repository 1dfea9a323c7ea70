' Edits the links between users, roles and OUs that belong to one fixed user, role or OU.
' ReferType hides that side's column, and ReferId copies its id into the matching filter field.
' BindData loads rows from the WCF service by the three filter ids. SaveData stamps ReferId onto
' each non-deleted row, sends the whole list back and reloads. Delete only marks a row IsDeleted
' and the row filter hides it, while F1 on a cell opens a browse dialog and copies the chosen id
' and text into the focused row.
Imports System.ComponentModel
Imports LORSAZO.Model.Common

Public Class UserRoleOUCtl

    Private lst As BindingList(Of UserRoleOU)

    ''' <summary>
    ''' All three filter ids start at -1, and only the one matching ReferType is changed, through
    ''' ReferId. BindData passes all three to UserRoleOUList.
    ''' </summary>
    Private UserId As Integer = -1
    Private RoleId As Integer = -1
    Private OUId As Integer = -1

    Enum RefType
        None
        User
        Role
        OU
    End Enum

    Private _ReferType As RefType
    Private _ReferId As Integer = -1
    Private FocusedRow As UserRoleOU

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            LocalizeMe()
        End If
    End Sub

    Private Sub LocalizeMe()
        colRoleName.SetRes("Role", "")
        colUserName.SetRes("User", "")
        colOUName.SetRes("OU", "")

        Me.SetRTL()
    End Sub

    ''' <summary>
    ''' The setter shows every column first and then hides only the fixed side's column, so
    ''' switching types never leaves two columns hidden. Set this before ReferId, because ReferId's
    ''' setter picks the filter field from ReferType.
    ''' </summary>
    Public Property ReferType As RefType
        Get
            Return _ReferType
        End Get
        Set(value As RefType)
            _ReferType = value
            colUserName.Visible = True
            colRoleName.Visible = True
            colOUName.Visible = True
            Select Case ReferType
                Case RefType.User
                    colUserName.Visible = False
                Case RefType.Role
                    colRoleName.Visible = False
                Case RefType.OU
                    colOUName.Visible = False
            End Select
        End Set
    End Property

    Public Property ReferId As Integer
        Get
            Return _ReferId
        End Get
        Set(value As Integer)
            _ReferId = value
            ' A value of -1 is stored as -2, so the stored id never equals the filters' starting
            ' value. For example, Reset passes -1, and the matching filter id becomes -2.
            If _ReferId = -1 Then _ReferId = -2
            Select Case ReferType
                Case RefType.User
                    UserId = ReferId
                Case RefType.Role
                    RoleId = ReferId
                Case RefType.OU
                    OUId = ReferId
            End Select
        End Set
    End Property

    Public Sub BindData()
        Try
            Using channel As New WCFReference.WCFServiceProvider
                ' lst is replaced by the service result and becomes the grid source. SaveData and
                ' Reset work on lst directly, so they expect BindData to have run first.
                lst = channel.channel.UserRoleOUList(UserId, RoleId, OUId)
            End Using

            grdData.DataSource = lst

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Public Sub SaveData()
        Try

            Select Case ReferType
                Case RefType.User
                    ' Deleted rows keep their old ids and are sent as they are, with IsDeleted
                    ' set.
                    For Each roleou In lst
                        If Not roleou.IsDeleted Then
                            roleou.UserId = ReferId
                        End If
                    Next
                Case RefType.Role
                    For Each roleou In lst
                        If Not roleou.IsDeleted Then
                            roleou.RoleId = ReferId
                        End If
                    Next
                Case RefType.OU
                    For Each roleou In lst
                        If Not roleou.IsDeleted Then
                            roleou.OUId = ReferId
                        End If
                    Next
            End Select

            Using channel As New WCFReference.WCFServiceProvider
                ' The full list goes to the service with the current user's id, deleted rows
                ' included. The BindData call below then reloads from the service.
                channel.channel.UserRoleOUSave(lst, CurrentUser.UserId)
            End Using

            BindData()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Sub Reset()
        lst.Clear()
        grdData.DataSource = lst
        grdData.RefreshDataSource()
        ' This stores -2 and also writes -2 into the filter id that matches ReferType.
        ReferId = -1
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' The list-source index is mapped back to the bound UserRoleOU. Only rows marked IsDeleted
        ' are hidden; every other row keeps the default filtering.
        Dim rmenu As UserRoleOU = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), UserRoleOU)

        If rmenu IsNot Nothing AndAlso rmenu.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            ' FocusedRow may end up Nothing when no data row is focused, and KeyDown checks for
            ' that.
            FocusedRow = CType(grdView.GetRow(grdView.FocusedRowHandle), UserRoleOU)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        ' With no row focused, a key press appends an empty row to the bound list and rereads the
        ' focus, so the key can act on that row.
        If IsNothing(FocusedRow) Then
            CType(grdData.DataSource, BindingList(Of UserRoleOU)).Add(New UserRoleOU)
            RefreshFocusedRow()
        End If

        If Not FocusedRow Is Nothing Then
            If e.KeyCode = Keys.F1 Then
                Dim BrowseResult As QBrowseResult
                ' The focused column decides which browse runs: users and roles use a list view,
                ' and OUs use a tree view. A Nothing result leaves the row unchanged.
                Select Case grdView.FocusedColumn.Name
                    Case colUserName.Name
                        BrowseResult = QBrowse.ShowListView(ListType.User, -1, -1, -1, -1, True)
                        If BrowseResult IsNot Nothing Then
                            FocusedRow.UserId = BrowseResult.QValue
                            FocusedRow.UserName = BrowseResult.QText
                            grdView.RefreshData()
                        End If
                    Case colRoleName.Name
                        BrowseResult = QBrowse.ShowListView(ListType.Role, -1, -1, -1, -1, True)
                        If BrowseResult IsNot Nothing Then
                            FocusedRow.RoleId = BrowseResult.QValue
                            FocusedRow.RoleName = BrowseResult.QText
                            grdView.RefreshData()
                        End If
                    Case colOUName.Name
                        BrowseResult = QBrowse.ShowTreeView(ListType.OU, -1, -1)
                        If BrowseResult IsNot Nothing Then
                            FocusedRow.OUId = BrowseResult.QValue
                            FocusedRow.OUName = BrowseResult.QText
                            grdView.RefreshData()
                        End If
                End Select
            ElseIf e.KeyCode = Keys.Delete Then
                ' The row stays in lst. RefreshData reruns CustomRowFilter, which hides the row,
                ' and SaveData still sends it with IsDeleted set.
                FocusedRow.IsDeleted = True
                grdView.RefreshData()
            End If
        End If

    End Sub

End Class
