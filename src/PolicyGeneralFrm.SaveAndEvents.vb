' Copies the policy editor's controls into a PolicyGeneral model and sends it to a WCF service. It
' also handles the details bar's load, record-change, save and duplicate events. Load and
' record-change both end in BindDataRow after _RecordId is set. Save writes into the existing obj
' without checking it, so obj must be set before any save. Reset and Duplicate set the policy id
' and every child row id in the three grids to -1 but keep the row contents, and two dropdowns
' toggle their fixed-day fields.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports LORSAZO.PublicMdl
Imports LORSAZO.WCFReference
Imports DevExpress.XtraEditors

Partial Public Class PolicyGeneralFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Id of the policy being edited; Reset and Duplicate set it to -1, and Save copies it into
    ''' obj.PolicyId.
    ''' </summary>
    Public _RecordId As Integer
    Public lControl As ListCtl
    ''' <summary>
    ''' Save fills this instance in place instead of building a new one, so anything not read back
    ''' from a control keeps its earlier value.
    ''' </summary>
    Private obj As Model.HR.PolicyGeneral

    Private Function Save() As Boolean
        Try
            ' Validation runs first, so a blank name returns False before any field of obj is
            ' overwritten.
            If Not IsValidForm() Then Return False
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.PolicyId = _RecordId
            obj.PolicyName = txtName.Text
            ' An exception from any of these conversions lands in the Catch below, so the user
            ' sees the message and Save returns False.
            obj.ContractSubTypeId = CInt(ddlContractSubType.EditValue)
            obj.ImageIndex = CInt(ddlImage.EditValue)
            obj.OpeningDate = dtpOpeningDate.DateTime
            obj.LeaveDayDivisionBy = CInt(txtLeaveDayDivisionBy.EditValue)
            obj.WorkingDaysCalendarCalcMethodId = CInt(ddlWorkDaysCalendarCalcMethod.EditValue)
            obj.WorkingDaysCalendarFixed = CInt(txtWorkingDaysCalendarFixed.EditValue)

            obj.ADCalcMethodId = CInt(ddlADCalcMethod.EditValue)
            obj.ADFixedDays = CInt(txtADFixedDays.EditValue)
            obj.MaxAllowedNegativeLeaveBalance = CInt(txtMaxAllowedNegativeLeaveBalance.EditValue)

            obj.AnnualLeaveDays = txtAnnualLeaveDays.Value
            obj.AnnualLeaveDueMonths = txtAnnualLeaveDueMonths.Value
            obj.AnnualLeaveDueDaysInDischarge = txtAnnualLeaveDueDaysDischarge.Value
            obj.MaternityDays = txtMaternityDays.Value
            obj.AutoHoldOnLeave = chkAutoHoldOnLeave.Checked
            obj.AutoHoldOnDischarge = chkAutoHoldOnDischarge.Checked
            obj.AutoHoldOnLeaveSalary = chkAutoHoldOnLeaveSalary.Checked
            obj.IncludeInAdvanceInPayroll = chkIncludeInAdvanceInPayroll.Checked
            obj.MaxIndemnityMonths = txtMaximumIndemnityMonths.Value
            ' The percentage is typed as a whole number and stored as a fraction; for example, 15
            ' becomes 0.15.
            obj.MaxMonthlyDeductionPerc = txtMaxMonthlyDeductionPerc.Value / 100
            obj.MinBankTransfer = txtMinBankTransfer.Value
            obj.ShortLeaveHours = txtShortLeaveHours.Value
            obj.SickPaid0 = txtSickPaid0.Value
            obj.SickPaid100 = txtSickPaid100.Value
            obj.SickPaid25 = txtSickPaid25.Value
            obj.SickPaid50 = txtSickPaid50.Value
            obj.SickPaid75 = txtSickPaid75.Value
            obj.MaxAllowedVacationAccum = txtMaxAllowedVacationAccum.Value
            obj.VacationBackward = txtVacationBackward.Value
            obj.VacationForward = txtVacationForward.Value
            obj.ShowConflictWithColleagues = chkShowConflictWithColleagues.Checked
            obj.NSSCompanyPerc = txtNSSCompanyPerc.Value
            obj.NSSEmployeePerc = txtNSSEmployeePerc.Value
            obj.NSSMinimumSalary = txtNSSMinimumSalary.Value
            obj.MinDaysToIncludePrevWorkingDays = txtMinDaysToIncludePrevWorkingDays.Value
            obj.LeaveCanStartOrEndByWeekend = chkLeaveCanStartOrEndByWeekend.Checked
            obj.ProbationPeriodDays = txtProbationPeriodDays.Value
            obj.ResignationNoticeMonths = txtResignationNoticeMonths.Value
            obj.TerminationNoticeMonths = txtTerminationNoticeMonths.Value
            obj.WeekendOverridesUnpaid = chkWeekendOverridesUnpaid.Checked
            obj.PayASAPDays = txtPayASAPDays.Value
            obj.AllowPastLeaves = chkAllowPastLeaves.Checked
            obj.AllowFutureLeaves = chkAllowFutureLeaves.Checked

            ' The three grids' data sources become the child lists, which are the lists that Reset
            ' and Duplicate later walk through obj.
            obj.IndemnityPolicy = grdIndemnity.DataSource
            obj.ResignationPolicy = grdResignation.DataSource
            obj.LeavePolicy = grdPolicyLeave.DataSource

            ' The provider is disposed right after the single call; a service failure is caught
            ' below like any other error.
            Using CR As New WCFServiceProvider
                CR.channel.PolicyGeneralSave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first so a problem already corrected cannot block this attempt;
        ' only the name is checked.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField"))
        Return Not err.HasErrors
    End Function

#Region "Events"
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    ''' <summary>
    ''' The result goes back to the bar through e, and SaveAndNew resets only after a successful
    ''' save, so a failed save leaves the form as it was.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    ''' <summary>
    ''' Only the name and ids are cleared, so after Save and New the form still holds the saved
    ''' policy's settings and grid rows with -1 ids. obj.PolicyId is left alone because Save
    ''' overwrites it from _RecordId.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        For Each re In obj.IndemnityPolicy
            re.PolicyId = -1
            re.PolicyIndemnityId = -1
        Next
        ' The grids are refreshed so they show the changed ids.
        grdIndemnity.RefreshDataSource()

        For Each re In obj.ResignationPolicy
            re.PolicyId = -1
            re.PolicyResignationId = -1
        Next
        grdResignation.RefreshDataSource()

        For Each re In obj.LeavePolicy
            re.PolicyId = -1
            re.PolicyLeaveId = -1
        Next
        grdPolicyLeave.RefreshDataSource()


        txtName.Text = ""

        Text = Res.GetRes("[New]")
    End Sub

    Private Sub ddlWorkDaysCalendarCalcMethod_EditValueChanged(sender As Object, e As EventArgs) Handles ddlWorkDaysCalendarCalcMethod.EditValueChanged
        ' Method 2 shows and unlocks the fixed-days box; any other method hides it and sets it to
        ' 0, so Save stores 0 for WorkingDaysCalendarFixed.
        If CInt(ddlWorkDaysCalendarCalcMethod.EditValue) = 2 Then
            txtWorkingDaysCalendarFixed.ReadOnly = False
            txtWorkingDaysCalendarFixed.Visible = True
            lblFixedDays.Visible = True
        Else
            txtWorkingDaysCalendarFixed.EditValue = 0
            txtWorkingDaysCalendarFixed.Visible = False
            txtWorkingDaysCalendarFixed.ReadOnly = True
            lblFixedDays.Visible = False
        End If
    End Sub

    Private Sub ddlADCalcMethod_EditValueChanged(sender As Object, e As EventArgs) Handles ddlADCalcMethod.EditValueChanged
        ' Method 1 hides the field and stores -1, while method 2 shows it and replaces any earlier
        ' value with 26. Any other method leaves the field unchanged.
        Select Case CInt(ddlADCalcMethod.EditValue)
            Case 1
                txtADFixedDays.EditValue = -1
                txtADFixedDays.Visible = False
                lblFixedDays3.Visible = False
            Case 2
                txtADFixedDays.EditValue = 26
                txtADFixedDays.Visible = True
                lblFixedDays3.Visible = True
        End Select
    End Sub

    Private Sub DetailsBarCtl1_Duplicate() Handles DetailsBarCtl1.Duplicate
        ' Nothing happens until a record has been loaded into obj.
        If Not obj Is Nothing Then
            _RecordId = -1
            obj.PolicyId = -1
            txtName.Text = ""
            For Each re In obj.IndemnityPolicy
                re.PolicyIndemnityId = -1
                re.PolicyId = -1
            Next
            For Each re In obj.ResignationPolicy
                re.PolicyResignationId = -1
                re.PolicyId = -1
            Next
            For Each re In obj.LeavePolicy
                re.PolicyLeaveId = -1
                re.PolicyId = -1
            Next

            ' Unlike Reset, this does not refresh the grids; it marks the bar as Changed so the
            ' copy counts as unsaved.
            DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
            XtraMessageBox.Show("Policy has been duplicated successfully, but not saved yet.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

End Class
