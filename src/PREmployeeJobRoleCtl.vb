' A grid control lists assignments that link an employee, a job role and a project, filtered by
' one reference set through ReferType and then ReferId. BindData loads the rows from the WCF
' service using the three filter ids, and the ReferId setter fills only the one that matches
' ReferType. F1 browses, the Delete key and cell edits change rows in place and flag them
' HasChanged. SaveData stamps the reference id onto live rows, sends the whole list and reloads
' it. The query methods look only at open rows, meaning rows that are not deleted and have no
' ToDate.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR

Public Class PREmployeeJobRoleCtl

    ''' <summary>
    ''' BindData, SaveData, SetEndDate and the query methods all use this list. It stays Nothing
    ''' until BindData succeeds, so those members need BindData to have run first.
    ''' </summary>
    Dim lst As System.ComponentModel.BindingList(Of PREmployeeJobRole)
    ''' <summary>
    ''' These three ids are passed together as the service filter. The ReferId setter changes only
    ''' the one that matches ReferType, and the other two keep their values.
    ''' </summary>
    Private EmployeeId As Integer = -1
    Private JobRoleId As Integer = -1
    Private ProjectId As Integer = -1
    Private _ReferType As RefType
    Private _ReferId As Integer = -1

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            LocalizeMe()
            grdView.InitiateGridView()
            ddlShift.FillLookup(LookupTypeEnum.WorkingShift)
            colFromDate.FormatAsDate
            colToDate.FormatAsDate
            colCCPerc.SetColor(ThemeColorType.Integer)
        End If
    End Sub

    Private Sub LocalizeMe()
        colJobRoleName.SetRes("JobRole")
        colEmployeeName.SetRes("Employee")
        colProjectName.SetRes("Project")
        colFromDate.SetRes("From")
        colToDate.SetRes("To")
        colShiftId.SetRes("WorkingShift")
        colIsPrimary.SetRes("Primary")
        Me.SetRTL
    End Sub

    Public Property ReferType As RefType
        Get
            Return _ReferType
        End Get

        Set(value As RefType)
            ' All three name columns are shown again before one is hidden, so switching the type
            ' never leaves two columns hidden. None hides nothing.
            _ReferType = value
            colEmployeeName.Visible = True
            colJobRoleName.Visible = True
            colProjectName.Visible = True
            Select Case ReferType

                Case RefType.Employee
                    colEmployeeName.Visible = False

                Case RefType.JobRole
                    colJobRoleName.Visible = False

                Case RefType.Project
                    colProjectName.Visible = False
            End Select
        End Set
    End Property

    Property ReferId As Integer
        Get
            Return _ReferId
        End Get

        Set(_value_ As Integer)
            _ReferId = _value_
            ' A value of -1 is stored as -2. For example, with ReferType Project, Reset sets
            ' ReferId to -1, so ProjectId becomes -2 rather than -1.
            If _ReferId = -1 Then
                _ReferId = -2
            End If
            ' The setter switches on ReferType, so ReferType must be set first, or no filter id
            ' changes.
            Select Case ReferType

                Case RefType.Employee
                    EmployeeId = ReferId

                Case RefType.JobRole
                    JobRoleId = ReferId

                Case RefType.Project
                    ProjectId = ReferId
            End Select
        End Set
    End Property

    Public Sub BindData()
        Try
            ' The grid is cleared before the call, so if the service fails it stays empty rather
            ' than showing the previous rows.
            grdData.DataSource = Nothing
            Using proxy = New WCFReference.WCFServiceProvider
                lst = proxy.Channel.PREmployeeJobRoleList(EmployeeId, JobRoleId, ProjectId)
            End Using
            grdData.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every row with no ToDate gets the date, including rows flagged deleted. The change is only
    ''' in memory until SaveData runs.
    ''' </summary>
    Public Sub SetEndDate(LastWorkingdate As Date)
        For Each item In lst
            If IsNothing(item.ToDate) Then
                item.ToDate = LastWorkingdate
                item.HasChanged = True
            End If
        Next
    End Sub
    Public Function SaveData() As Boolean
        Try
            Dim EmployeeJobRoleId As Integer = -1
            ' The reference id is written onto each non-deleted row, so rows added in the grid
            ' carry the owner before they are sent.
            Select Case ReferType
                Case RefType.Employee
                    For Each item In lst
                        If item.IsDeleted = False Then
                            item.EmployeeId = ReferId
                        End If
                    Next

                Case RefType.JobRole
                    For Each item In lst
                        If item.IsDeleted = False Then
                            item.JobRoleId = ReferId
                        End If
                    Next

                Case RefType.Project
                    For Each item In lst
                        If item.IsDeleted = False Then
                            item.ProjectId = ReferId
                        End If
                    Next

            End Select

            lst = grdData.DataSource
            Using proxy = New WCFReference.WCFServiceProvider
                ' The service is given every row, deleted ones included, since deletion is only a
                ' flag.
                EmployeeJobRoleId = proxy.Channel.PREmployeeJobRoleSave(lst, CurrentUser.UserId)
            End Using
            ' A negative result carries a job role id. For example, -7 names the row whose
            ' JobRoleId is 7 in the warning, and the method then returns False.
            If EmployeeJobRoleId < 0 Then
                XtraMessageBox.Show(String.Format(Res.GetRes("EmployeeNotAssigedToProject"), lst.Where(Function(x) x.JobRoleId = -EmployeeJobRoleId).FirstOrDefault.JobRoleName), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' After a successful save, the list is reloaded so the grid shows the server's state.
            BindData()
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Function
    Public Function HasAssignedProjects() As Boolean
        ' This is true when any open row exists, whatever its project.
        Return lst.ToList.Exists(Function(x) (x.IsDeleted = False AndAlso IsNothing(x.ToDate)))
    End Function

    Public Function IsProjectAssigned(PrjId As Integer) As Boolean
        Return lst.ToList.Exists(Function(x) (x.IsDeleted = False AndAlso IsNothing(x.ToDate) AndAlso x.ProjectId = PrjId))
    End Function

    Public Function GetPrimaryProject() As Integer
        ' The result is the project of the open row with the highest CCPerc. For example, rows at
        ' 60 and 40 return the project of the 60 row, a tie keeps list order, and no open rows
        ' gives -1.
        Dim ss = lst.Where(Function(x) (x.IsDeleted = False AndAlso IsNothing(x.ToDate))).ToList
        If ss.Count > 0 Then
            Return ss.OrderByDescending(Function(x) x.CCPerc).ToList(0).ProjectId
        Else
            Return -1
        End If
    End Function
    Public Function IsValidCCPerc() As Boolean
        ' Open rows must add up to exactly 100, so 60 plus 30 fails. With no open rows the check
        ' passes.
        Dim ss = lst.Where(Function(x) (x.IsDeleted = False AndAlso IsNothing(x.ToDate))).ToList
        If ss.Count > 0 Then
            If ss.Sum(Function(x) x.CCPerc) <> 100 Then
                Return False
            End If
        End If
        Return True
    End Function

    Public Sub Reset()
        lst.Clear()
        ' The emptied list is bound again and the grid refreshed so no old rows stay on screen.
        grdData.DataSource = lst
        grdData.RefreshDataSource
        ReferId = -1
    End Sub

    ''' <summary>
    ''' Rows flagged IsDeleted are hidden but stay in lst, so SaveData still sends them with the
    ''' flag.
    ''' </summary>
    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        Dim view As Views.Grid.GridView = CType(sender, Views.Grid.GridView)
        Dim row As PREmployeeJobRole = CType(view.DataController.GetListSourceRow(e.ListSourceRow), PREmployeeJobRole)
        If Not row Is Nothing Then
            If row.IsDeleted = True Then
                e.Visible = False
                e.Handled = True
                Return
            End If
        End If
    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    ''' <summary>
    ''' This holds the focused row, updated on focus change and on a new row. The key and cell
    ''' handlers act on it.
    ''' </summary>
    Private FocusedRow As PREmployeeJobRole
    Private Sub grdView_FocusedRowChanged(sender As Object, e As Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = Me.grdView.GetRow(Me.grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown

        ' With no focused row, a blank row is added on F1 so the browse has a target.
        If IsNothing(FocusedRow) AndAlso e.KeyCode = 112 Then
            CType(grdData.DataSource, System.ComponentModel.BindingList(Of PREmployeeJobRole)).Add(New PREmployeeJobRole)
            RefreshFocusedRow()
        End If
        If FocusedRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = 112 Then
            ' The focused column decides which browse list opens. The chosen id and text are
            ' copied into the row, which is then marked changed. The job role list is narrowed by
            ' the row's ProjectId.
            Select Case grdView.FocusedColumn.Name
                Case Me.colEmployeeName.Name
                    Dim selectedRow = QBrowse.ShowListView(ListType.Employee, , 1, , , True)
                    If selectedRow Is Nothing = False Then
                        FocusedRow.EmployeeId = selectedRow.QValue
                        FocusedRow.EmployeeName = selectedRow.QText
                        FocusedRow.HasChanged = True
                        grdView.RefreshData()
                    End If
                Case Me.colJobRoleName.Name
                    Dim selectedRow = QBrowse.ShowListView(ListType.EmployeeJobRoleAll, , FocusedRow.ProjectId, , , True)
                    If selectedRow Is Nothing = False Then
                        FocusedRow.JobRoleId = selectedRow.QValue
                        FocusedRow.JobRoleName = selectedRow.QText
                        FocusedRow.HasChanged = True
                        grdView.RefreshData()
                    End If

                Case Me.colProjectName.Name
                    Dim selectedRow = QBrowse.ShowListView(ListType.Project, , -1, , , True)
                    If selectedRow Is Nothing = False Then
                        FocusedRow.ProjectId = selectedRow.QValue
                        FocusedRow.ProjectName = selectedRow.QText
                        FocusedRow.HasChanged = True
                        grdView.RefreshData()
                    End If
            End Select
        ElseIf e.KeyCode = 46 Then

            ' Delete only flags the row. The custom row filter then hides it, and the server
            ' receives the flag on save.
            FocusedRow.IsDeleted = True
            FocusedRow.HasChanged = True
            grdView.RefreshData()
        End If

    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' The edit is charged to the focused row, which is assumed to be the one that was edited.
        If Not IsNothing(FocusedRow) Then
            FocusedRow.HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' With None, neither setter's switch matches and SaveData stamps no id.
    ''' </summary>
    Enum RefType
        None
        Employee
        JobRole
        Project
    End Enum


End Class
