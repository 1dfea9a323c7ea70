''' <summary>
''' Edits a single job role record, either new or loaded by id, through the WCF service channel. On
''' load it fills the group lookup and connects the details bar, then binds the record's fields, or
''' shows a new-record title when the id is -1. Saving validates the name and sends the fields to
''' the service. The returned id is then passed to the embedded employee job role control, so its
''' data saves against the same record. The details bar drives switching records and saving, and
''' save-and-new resets the form to a new record.
''' </summary>
Public Class PRJobRoleFrm
    ''' <summary>
    ''' The value -1 marks a new, unsaved record; BindDataRow branches on it and Reset sets it back.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Handed to the details bar in InitializeControls, so it must be assigned before the form
    ''' loads.
    ''' </summary>
    Public lControl As LORSAZO.ListCtl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)

    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")

        lblJobRole.SetRes("Name", ":")
        lblGroup.SetRes("Group", ":")

    End Sub

    Private Sub InitializeControls()
        Try

            ddlJobRoleGroup.FillLookup(Model.Common.LookupTypeEnum.JobRoleGroup, True)

            ' The list control is set before LoadControl, so the bar already has it when it loads
            ' the current id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            txtName.SetReqField()


        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try


            If _RecordId <> -1 Then
                Dim row As Model.HR.PRJobRole = Nothing
                Using WCFProvider As New WCFReference.WCFServiceProvider
                    row = WCFProvider.channel.PRJobRoleRow(_RecordId)
                End Using
                If Not row Is Nothing Then
                    txtName.Text = row.JobRoleName
                    ddlJobRoleGroup.EditValue = row.JobRoleGroupId
                    txtDescription.Text = row.JobRoleDescription
                    txtContractMonthlySalary.EditValue = row.ContractMonthlySalary
                    DetailsBarCtl1.RecordInfo = row.RecordInfo
                    Me.Text = row.JobRoleName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
            ' Added after either branch, so a new record reads "Job Role: " followed by the
            ' localized new-record text.
            Me.Text = "Job Role: " & Me.Text

            ' The child control is rebound on every record change, with -1 for a new record.
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            PREmployeeJobRoleCtl1.BindData()


        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim Row = New Model.HR.PRJobRole

            Row.JobRoleId = _RecordId
            Row.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Row.JobRoleName = txtName.Text
            Row.JobRoleDescription = txtDescription.Text
            Row.JobRoleGroupId = CInt(ddlJobRoleGroup.EditValue)
            Row.ContractMonthlySalary = CDec(txtContractMonthlySalary.EditValue)
            Using WCFProvider As New WCFReference.WCFServiceProvider
                ' The service's returned id replaces _RecordId, so a new record gets its assigned
                ' id before the child control saves against it.
                _RecordId = WCFProvider.channel.PRJobRoleSave(Row, CurrentUser.UserId)
            End Using
            PREmployeeJobRoleCtl1.ReferId = _RecordId
            PREmployeeJobRoleCtl1.SaveData()
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Save = False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only the name is required; an empty name sets an error, HasErrors becomes true, and Save
        ' returns False without calling the service.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Controls are initialized first, so the group lookup is filled before a row's group id is
        ' assigned to it.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' A failed save never resets, so the entered values stay for correction.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        ddlJobRoleGroup.EditValue = -1
        txtDescription.Text = ""
        txtContractMonthlySalary.EditValue = 0D
        PREmployeeJobRoleCtl1.ReferId = _RecordId
        PREmployeeJobRoleCtl1.BindData()
        Text = Res.GetRes("[New]")
    End Sub


End Class
