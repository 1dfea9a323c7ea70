' Edits one PRProject record in a Windows form. Loading asks the service for the record with
' _RecordId and copies it into the header fields, the job-role grid, the dimensions control, the
' employee control and the security control; an id of -1 starts a blank PRProject instead. Saving
' builds a fresh PRProject from the controls and sends it to the service. It keeps the returned id
' in _RecordId and only then saves employees and security under that id. FocusedRow holds the grid
' row that the key and edit handlers act on, and deleted rows stay in the list but are hidden by a
' row filter.
Imports LORSAZO.Model.HR
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Public Class PRProjectFrm

    ''' <summary>
    ''' -1 marks a new, unsaved record. BindDataRow, Save and Reset branch on or write this value,
    ''' and the child controls receive it as their reference id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Object last loaded by BindDataRow; its JobRoles list becomes the grid's data source. Save
    ''' declares its own local obj and never reads this field.
    ''' </summary>
    Dim obj As PRProject = Nothing
    ''' <summary>Item that is currently focused in the list.</summary>
    Dim FocusedRow As PRProjectJobRole

#Region " Events "
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        'Localize Me
        LocalizeMe()

        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(tabDimensions)
        SetRTL(tabEmployees)
        SetRTL(tabSecurity)
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabDimensions.SetRes("Dimensions", "")
        tabEmployees.SetRes("Employees", "")
        tabSecurity.SetRes("Security", "")
        lblProjectName.SetRes("ProjectName", ":")
        lblHeadOfMonth.SetRes("HeadOfMonth", ":")

        'Grid
        bndAchievement.SetRes("Achievement", "")
        bndAttendance.SetRes("Attendance", "")
        bndJobRole.SetRes("JobRole", "")
        bndTarget.SetRes("Target", "")
        colAchievementSalary.SetRes("UnitSalary", "")
        colAttendanceSalary.SetRes("UnitSalary", "")
        colDefaultAttendanceStatusId.SetRes("Default", "")
        colDefaultTargetValue.SetRes("Default", "")
        colEmployeesCount.SetRes("Count", "")
        colJobRoleName.SetRes("JobRole", "")
        colMonthlySalary.SetRes("MonthlySalary", "")
        colTargetReq.SetRes("ReqTarget", "")
        colTargetSalary.SetRes("UnitSalary", "")
    End Sub

    Private Sub InitializeControls()
        ' Runs once on load, before BindDataRow. If a step throws, the error is shown to the user
        ' and the remaining setup steps are skipped.
        Try
            'Lookups
            ddlAttendanceStatus.FillLookup(77, False, "", "", "LookupName")

            'Create Tool bar
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            'Required fields
            txtName.SetReqField()

            'Numerics
            colAchievementSalary.FormatAsDecimal(False, True, -1)
            colTargetSalary.FormatAsDecimal(False, True, -1)
            colAttendanceSalary.FormatAsDecimal(False, True, -1)
            colMonthlySalary.FormatAsDecimal(False, True, -1)
            txtMaxSalaryDeductionPerc.FormatAsDecimal(False, False, -1)
            txtSalesInsuranceRequired.FormatAsDecimal(False, False, -1)
            txtPaybackDays.FormatAsInteger(False)

            'Theme Colors
            txtName.SetColor(Model.Common.ThemeColorType.HeaderField)
            colJobRoleName.SetColor(Model.Common.ThemeColorType.GridJobRole)
            colEmployeesCount.SetColor(Model.Common.ThemeColorType.GridEmployeeCount)
            colMonthlySalary.SetColor(Model.Common.ThemeColorType.GridMonthSalary)
            colAttendanceSalary.SetColor(Model.Common.ThemeColorType.GridAttendance)
            colTargetSalary.SetColor(Model.Common.ThemeColorType.GridTarget)
            colAchievementSalary.SetColor(Model.Common.ThemeColorType.GridAchieve)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' There are three outcomes: a returned record fills the fields; an id with no record
            ' returned gets a blank PRProject and an empty caption; and -1 gets a blank PRProject
            ' with the localized New caption. For example, _RecordId 5 with a Nothing reply ends
            ' with the caption "Project: ".
            If _RecordId <> -1 Then
                Using s As New WCFReference.WCFServiceProvider
                    obj = s.channel.PRProjectRow(_RecordId)
                End Using

                If Not obj Is Nothing Then
                    'General
                    txtName.Text = obj.ProjectName
                    txtHeadOfMonth.EditValue = obj.HeadOfMonth
                    chkIsActive.Checked = obj.IsActive
                    txtSalesInsuranceRequired.Value = obj.SalesInsuranceRequired
                    txtMaxSalaryDeductionPerc.Value = obj.SalesInsuranceMaxSalaryDeductionPerc
                    txtPaybackDays.Value = obj.SalesInsurancePaybackDays
                    chkMustAssignEmployeeToJobRole.Checked = obj.MustAssignEmployeeToJobRole

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.ProjectName
                Else
                    obj = New PRProject
                    Me.Text = ""
                End If
            Else
                obj = New PRProject
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' The prefix is added after all branches, so it appears even when the record name is
            ' empty.
            Me.Text = "Project: " & Me.Text

            'Job Roles
            grdProjectJobRole.DataSource = obj.JobRoles

            'Employees 
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            ' The employee control loads from ReferId rather than from obj, so it follows
            ' _RecordId even when no record was returned.
            PREmployeeJobRoleCtl1.BindData()

            'Dimentions
            DimensionsCtrl1.DimensionValues = obj.Dimensions
            DimensionsCtrl1.BindData()

            'Security
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then
                Return False
            End If

            ' A new object is built instead of reusing the loaded one, so only the values read
            ' from the controls below are sent.
            Dim obj As New PRProject

            'Primary Keys
            obj.ProjectId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId

            'General
            obj.ProjectName = txtName.Text
            obj.HeadOfMonth = txtHeadOfMonth.EditValue
            obj.SalesInsuranceRequired = txtSalesInsuranceRequired.Value
            obj.SalesInsuranceMaxSalaryDeductionPerc = txtMaxSalaryDeductionPerc.Value
            obj.SalesInsurancePaybackDays = txtPaybackDays.Value
            obj.IsActive = chkIsActive.Checked
            obj.MustAssignEmployeeToJobRole = chkMustAssignEmployeeToJobRole.Checked

            'JobRoles
            obj.JobRoles = grdProjectJobRole.DataSource

            'Dimensions
            obj.Dimensions = DimensionsCtrl1.GetData()

            'Save 
            Using s As New WCFReference.WCFServiceProvider
                ' The id must come back before the employee and security controls save, because
                ' both are given _RecordId as their reference.
                _RecordId = s.channel.PRProjectSave(obj, CurrentUser.UserId)
            End Using

            'Job Roles
            grdProjectJobRole.DataSource = obj.JobRoles

            'Employees
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            PREmployeeJobRoleCtl1.SaveData()

            'Security
            AccessCtl1.SaveData(_RecordId)

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Errors are cleared first so a field fixed since the last attempt no longer blocks
        ' saving. Only an empty name is checked.
        err.ClearErrors()

        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        InitializeControls()
        BindDataRow()

    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' A failed save leaves the form unchanged; only a successful save-and-new calls Reset.
        e.Succeded = Save()

        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Clears only the id, the name, the security reference, the employee control and the caption.
    ''' The other header fields and the job-role grid keep their previous values.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""

        AccessCtl1.RefId = -1

        'Employees
        PREmployeeJobRoleCtl1.Reset()

        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub BindObjItems()
        grdView.RefreshData()
    End Sub

    ''' <summary>Occurs when a row is filtered.</summary>
    Private Sub grdView_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Rows flagged IsDeleted are hidden but stay in the bound list, so Save still sends them.
        ' Other rows leave Handled false, so the grid's normal filtering still applies to them.
        Dim objItem As PRProjectJobRole = CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not objItem Is Nothing AndAlso objItem.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles grdView.InitNewRow
        ' Refreshes FocusedRow when the grid starts a new row, so later key and cell handlers act
        ' on it.
        RefreshFocusedRow()
    End Sub

    ''' <summary>Occurs when another row receives focus.</summary>
    Private Sub grdView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            ' GetRow gives Nothing for a handle that does not map to a list item, so FocusedRow
            ' may be Nothing afterward.
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Occurs when a key is pressed while a control has focus.</summary>
    Private Sub grdView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdView.KeyDown
        Try
            ' With no focused row, any key first appends an empty PRProjectJobRole to the bound
            ' list and re-reads the focus. The Nothing check below covers the case where focus did
            ' not land on a row.
            If IsNothing(FocusedRow) Then
                CType(grdProjectJobRole.DataSource, System.ComponentModel.BindingList(Of PRProjectJobRole)).Add(New PRProjectJobRole) : RefreshFocusedRow()
            End If

            If Not FocusedRow Is Nothing Then
                If e.KeyCode = Keys.Delete Then

                    'Delete record
                    FocusedRow.HasChanged = True
                    FocusedRow.IsDeleted = True
                    BindObjItems()

                ElseIf e.KeyCode = Keys.F1 Then
                    ' F1 opens the job-role list. The chosen value and text are copied into the
                    ' row, and a Nothing result leaves the row untouched.
                    Dim q As QBrowseResult = QBrowse.ShowListView(LORSAZO.Model.Common.ListType.lstHRJobRole, -1, -1, -1, -1, True)
                    If Not q Is Nothing Then
                        FocusedRow.JobRoleId = q.QValue
                        FocusedRow.JobRoleName = q.QText

                        FocusedRow.HasChanged = True
                        grdView.RefreshData()
                    End If

                End If
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Occurs when a cell value is changed.</summary>
    Private Sub grdView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' Any edited cell marks the focused row as changed, so the list that Save sends carries
        ' the edit.
        If Not FocusedRow Is Nothing Then FocusedRow.HasChanged = True
    End Sub
#End Region

End Class
