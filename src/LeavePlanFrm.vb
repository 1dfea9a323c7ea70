Imports LORSAZO.WCFReference
''' <summary>
''' Edits one leave plan (an employee, a date range and a status) held in obj and read from and
''' saved to the service. On load, InitializeControls runs first, then BindDataRow fills the fields
''' from the stored plan or starts a new one for the current company dated today. Save validates,
''' copies the fields into obj and keeps the id the service returns, so the next save after it goes
''' to the same plan.
''' </summary>
Public Class LeavePlanFrm
    ''' <summary>
    ''' -1 opens a new plan; the leave planner sets the plan's id to edit one.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Set by BindDataRow or Reset; Save writes the fields into it, so one of them must have run
    ''' before a save.
    ''' </summary>
    Private obj As Model.HR.LeavePlan = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblEmployee.SetRes("Employee", ":")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblStatus.SetRes("Status", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.LoadControl(_RecordId)
            dtpFrom.FormatAsDate()
            dtpTo.FormatAsDate()
            FillLookup(ddlStatus, Model.Common.LookupTypeEnum.LeaveStatus, False, "", True, True, -1, -1, "")
            qbEmployee.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using s As New WCFServiceProvider
                    ' When the service returns no row, the fields keep their starting values and
                    ' obj stays Nothing.
                    obj = s.channel.LeavePlanRow(_RecordId)
                End Using
                If obj IsNot Nothing Then
                    qbEmployee.EditValue = obj.EmployeeId
                    dtpFrom.DateTime = obj.FromDate
                    dtpTo.DateTime = obj.ToDate
                    ddlStatus.EditValue = obj.StatusId
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.EmployeeName
                End If
            Else
                obj = New Model.HR.LeavePlan With {.CompanyId = CurrentUser.CurrentCompany.CompanyId}
                dtpFrom.DateTime = Today
                dtpTo.DateTime = Today
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            ' The held id goes out with the plan and is then replaced by the id the service
            ' returns.
            obj.LeavePlanId = _RecordId
            obj.EmployeeId = qbEmployee.EditValue
            ' Date drops the time of day, so the stored range is whole days.
            obj.FromDate = dtpFrom.DateTime.Date
            obj.ToDate = dtpTo.DateTime.Date
            obj.StatusId = CInt(ddlStatus.EditValue)
            Using s As New WCFServiceProvider
                _RecordId = s.channel.LeavePlanSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If qbEmployee.EditValue <= 0 Then err.SetError(qbEmployee, Res.GetRes("RequiredField", ""))
        ' Equal dates pass, so a one-day plan is valid; From 10th with To 9th sets the error.
        If dtpTo.DateTime.Date < dtpFrom.DateTime.Date Then err.SetError(dtpTo, Res.GetRes("InvalidDateRange", ""))
        ' Both checks run before this, so both errors can show at once.
        Return Not err.HasErrors
    End Function

#Region "Form Events/Handles"
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        ' Controls and the status lookup are set up first, so the bound values have somewhere to
        ' go.
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Only a successful save and new resets; a plain save keeps the saved plan open.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The employee and dates carry over into the next plan; the next save stores a new one.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        obj = New Model.HR.LeavePlan With {.CompanyId = CurrentUser.CurrentCompany.CompanyId}
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class
