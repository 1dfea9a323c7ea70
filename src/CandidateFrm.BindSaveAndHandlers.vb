Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFInterface

Partial Public Class CandidateFrm

#Region " Custom Functions "
    ''' <summary>
    ''' Fills every lookup before BindDataRow sets their values, so it must run first; the current
    ''' company id is read once and used both for the company-specific lists and as the default
    ''' offer company.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            Dim CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ddlTitle.FillLookup(LookupTypeEnum.Title)
            ddlNationality.FillLookup(LookupTypeEnum.Nationality)
            ddlIdType.FillLookup(LookupTypeEnum.CivilIdType)
            ddlCountry.FillLookup(LookupTypeEnum.Country)
            ddlCompany.FillLookup(LookupTypeEnum.Company)
            ' A new candidate, or one with no offer company, keeps this default, since BindDataRow
            ' only overrides it with a positive OfferCompanyId.
            ddlCompany.EditValue = CompanyId
            ddlContractType.FillLookup(LookupTypeEnum.ContractType)
            ddlPolicy.FillLookup(LookupTypeEnum.PayrollPolicy)
            ddlShift.FillLookup(LookupTypeEnum.WorkingShift)
            ' One service connection serves the three company-specific lists; each list is cast to
            ' its model type and bound by its id and display field.
            Using s As New WCFReference.WCFServiceProvider
                ddlJobPost.FillLookupManual(s.channel.JobPostList(CompanyId, False).Cast(Of JobPost).ToList(), "JobPostId", "JobPostTitle")
                ddlSignatory.FillLookupManual(s.channel.SignatoryList(CompanyId, False).Cast(Of Signatory).ToList(), "SignatoryId", "SignatoryName")
                ddlContractTemplate.FillLookupManual(s.channel.ContractTemplateList(CompanyId, False).Cast(Of ContractTemplate).ToList(), "TemplateId", "TemplateName")
            End Using
            ' Candidates' documents are filed under this reference name, and Save later sends
            ' pending ones under it with the stored id.
            DocumentsCtrl1.RefName = "hrCandidate"
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(RecordId)
            ' Only the name is coloured as mandatory, matching the single check in IsValidForm.
            txtCandidateName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the candidate for RecordId from the service, or starts a blank one, and copies every
    ''' field into its editor; Save reads the same editors back in the same groups (personal and
    ''' interview details, offer, contract).
    ''' </summary>
    Private Sub BindDataRow()
        Try
            ' Cleared first so a candidate from an earlier record is never shown when RecordId is
            ' -1 or the service returns nothing.
            obj = Nothing
            If RecordId <> -1 Then
                Using s As New WCFReference.WCFServiceProvider
                    obj = s.channel.CandidateRow(RecordId)
                End Using
            End If
            If obj Is Nothing Then
                ' Defaults for a new record: id -1 marks it unsaved, the offer is dated today,
                ' language 1 is chosen and annual leave days are inherited, which makes the leave
                ' days field read-only through its CheckedChanged handler.
                obj = New Candidate With {.CandidateId = -1, .OfferDate = Today, .LanguageId = 1, .InheritAnnualLeaveDays = True}
                Text = Res.GetRes("[New]", "")
            Else
                Text = obj.CandidateName
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
            End If
            ddlTitle.EditValue = obj.TitleId
            txtCandidateName.Text = obj.CandidateName
            txtFullNameAlt.Text = obj.AltCandidateName
            rdoGender.EditValue = obj.GenderId
            ' Date.MinValue stands for no date, so the editor is left empty instead of showing
            ' that minimum; the scheduled, interviewed, offer and joining dates follow the same
            ' rule.
            dtpDOB.EditValue = If(obj.DOB = Date.MinValue, Nothing, CObj(obj.DOB))
            ddlNationality.EditValue = obj.NationalityId
            ddlIdType.EditValue = obj.IdTypeId
            txtIdNumber.Text = obj.IdNumber
            txtMobileNo.Text = obj.MobileNo
            txtAltMobileNo.Text = obj.AltMobileNo
            txtEmail.Text = obj.Email
            txtAddress.Text = obj.Address
            chkHasCar.Checked = obj.HasCar
            chkHasDrivinglicense.Checked = obj.HasDrivingLicense
            txtTags.Text = obj.Tags
            txtSkills.Text = obj.Skills
            txtSource.Text = obj.Source
            dtpScheduled.EditValue = If(obj.ScheduledOn = Date.MinValue, Nothing, CObj(obj.ScheduledOn))
            dtpInterviewed.EditValue = If(obj.InterviewedOn = Date.MinValue, Nothing, CObj(obj.InterviewedOn))
            txtInterviewedBy.Text = obj.InterviewedBy
            chkIsWorking.Checked = obj.IsWorking
            txtAppliedFor.Text = obj.AppliedFor
            txtLastSalary.Value = obj.LastSalary
            ddlCandidateStatus.EditValue = obj.StatusId
            ddlRate.EditValue = obj.RateId
            txtAssessment.Text = obj.Assessment
            txtBatchNo.Text = obj.BatchNo
            txtFileBoxNo.Value = obj.FileBoxNo
            ddlJobPost.EditValue = obj.JobPostId

            ddlCountry.EditValue = obj.CountryId
            If obj.OfferCompanyId > 0 Then ddlCompany.EditValue = obj.OfferCompanyId
            ddlSignatory.EditValue = obj.SignatoryId
            txtPosition.Text = obj.OfferPosition
            rdoLanguage.EditValue = obj.LanguageId
            dtpIssueDate.EditValue = If(obj.OfferDate = Date.MinValue, Nothing, CObj(obj.OfferDate))
            ddlJobOfferStatus.EditValue = obj.JobOfferStatusId
            dtpJoiningDate.EditValue = If(obj.JoiningDate = Date.MinValue, Nothing, CObj(obj.JoiningDate))
            txtBasicSalary.Value = obj.BasicSalary
            txtAllowances.Value = obj.Allowances
            txtBonus.Value = obj.Bonus
            txtValidity.Value = obj.OfferValidity
            ddlMedicalInsurance.EditValue = obj.MedicalInsuranceId
            txtAnnualLeaveDays.Value = obj.AnnualLeaveDays
            chkInheritAnnualLeaveDays.Checked = obj.InheritAnnualLeaveDays
            txtNote.Text = obj.Note

            ' Setting the contract type fires ddlContractType_EditValueChanged, which refills the
            ' template list for that type, so the template is set after it.
            ddlContractType.EditValue = obj.ContractTypeId
            ddlContractTemplate.EditValue = obj.ContractTemplateId
            ddlShift.EditValue = obj.ShiftId
            ddlPolicy.EditValue = obj.PolicyId
            ' Ids of zero or less become -1, the empty value these browse fields are given when
            ' nothing is picked.
            qbOUId.EditValue = If(obj.OUId > 0, obj.OUId, -1)
            qbPosition.EditValue = If(obj.PositionId > 0, obj.PositionId, -1)
            qbJobRole.EditValue = If(obj.JobRoleId > 0, obj.JobRoleId, -1)
            txtAttSalary.Value = obj.AttSalary
            txtAchSalary.Value = obj.AchSalary
            ' A candidate is converted once; the employee it became is kept on it.
            btnConvertToEmployee.Enabled = RecordId <> -1 AndAlso obj.EmployeeId <= 0

            ' For a new record RefId is -1, so BindData only empties the document list, and files
            ' added now stay pending until Save.
            DocumentsCtrl1.RefId = RecordId
            DocumentsCtrl1.BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The name is the only required field; a blank or whitespace-only name sets the error and
    ''' stops the save.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtCandidateName.Text.Trim = "" Then err.SetError(txtCandidateName, Res.GetRes("RequiredField"))
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Copies the editors back into obj, which keeps fields the form doesn't write such as
    ''' EmployeeId, sends it to the service and then files pending documents; any exception is shown
    ''' and reported as False, so callers stop.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            ' -1 for a new candidate; the id the service returns replaces it below.
            obj.CandidateId = RecordId
            obj.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' Lookups with nothing picked are stored as -1, the value EditValueInt returns for an
            ' empty editor.
            obj.TitleId = ddlTitle.EditValueInt
            obj.CandidateName = txtCandidateName.Text.Trim
            obj.AltCandidateName = txtFullNameAlt.Text
            obj.GenderId = rdoGender.EditValueInt
            obj.DOB = dtpDOB.DateTime
            obj.NationalityId = ddlNationality.EditValueInt
            obj.IdTypeId = ddlIdType.EditValueInt
            obj.IdNumber = txtIdNumber.Text.Trim
            obj.MobileNo = txtMobileNo.Text
            obj.AltMobileNo = txtAltMobileNo.Text
            obj.Email = txtEmail.Text
            obj.Address = txtAddress.Text
            obj.HasCar = chkHasCar.Checked
            obj.HasDrivingLicense = chkHasDrivinglicense.Checked
            obj.Tags = txtTags.Text
            obj.Skills = txtSkills.Text
            obj.Source = txtSource.Text
            obj.ScheduledOn = dtpScheduled.DateTime
            obj.InterviewedOn = dtpInterviewed.DateTime
            obj.InterviewedBy = txtInterviewedBy.Text
            obj.IsWorking = chkIsWorking.Checked
            obj.AppliedFor = txtAppliedFor.Text
            obj.LastSalary = txtLastSalary.Value
            obj.StatusId = ddlCandidateStatus.EditValueInt
            obj.RateId = ddlRate.EditValueInt
            obj.Assessment = txtAssessment.Text
            obj.BatchNo = txtBatchNo.Text
            obj.FileBoxNo = txtFileBoxNo.Value
            obj.JobPostId = ddlJobPost.EditValueInt

            obj.CountryId = ddlCountry.EditValueInt
            obj.OfferCompanyId = ddlCompany.EditValueInt
            obj.SignatoryId = ddlSignatory.EditValueInt
            obj.OfferPosition = txtPosition.Text
            obj.LanguageId = rdoLanguage.EditValueInt
            obj.OfferDate = dtpIssueDate.DateTime
            obj.JobOfferStatusId = ddlJobOfferStatus.EditValueInt
            obj.JoiningDate = dtpJoiningDate.DateTime
            obj.BasicSalary = txtBasicSalary.Value
            obj.Allowances = txtAllowances.Value
            obj.Bonus = txtBonus.Value
            obj.OfferValidity = txtValidity.Value
            obj.MedicalInsuranceId = ddlMedicalInsurance.EditValueInt
            obj.AnnualLeaveDays = txtAnnualLeaveDays.Value
            obj.InheritAnnualLeaveDays = chkInheritAnnualLeaveDays.Checked
            obj.Note = txtNote.Text

            obj.ContractTypeId = ddlContractType.EditValueInt
            obj.ContractTemplateId = ddlContractTemplate.EditValueInt
            obj.ShiftId = ddlShift.EditValueInt
            obj.PolicyId = ddlPolicy.EditValueInt
            obj.OUId = qbOUId.EditValue
            obj.PositionId = qbPosition.EditValue
            obj.JobRoleId = qbJobRole.EditValue
            obj.AttSalary = txtAttSalary.Value
            obj.AchSalary = txtAchSalary.Value

            Using s As New WCFReference.WCFServiceProvider
                ' The returned id becomes RecordId, so a first save turns the form into an edit of
                ' the stored row, and later saves, documents and prints use it.
                RecordId = s.channel.CandidateSave(obj, PublicMdl.CurrentUser.UserId)
            End Using
            ' Must follow the save: pending documents need the stored id to be attached to.
            DocumentsCtrl1.SaveDocs(RecordId)
            ' The convert button turns on after the first save of a new candidate, as long as no
            ' employee is linked yet.
            btnConvertToEmployee.Enabled = obj.EmployeeId <= 0
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
#End Region

#Region " Subs "
    ''' <summary>
    ''' Controls are filled before the record is bound so that each lookup holds the value it is
    ''' given.
    ''' </summary>
    Private Sub CandidateFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Picking another record in the details bar reloads the whole form for that id.
    ''' </summary>
    Private Sub DetailsBarCtl1_SelectedRecordChanged(Id As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        RecordId = Id
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Save and New clears the form only after a successful save; a failed save keeps the user's
    ''' values for correction.
    ''' </summary>
    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded AndAlso e.SaveAndNew Then
            RecordId = -1
            BindDataRow()
        End If
    End Sub

    ''' <summary>
    ''' While leave days are inherited, the candidate's own value can't be typed.
    ''' </summary>
    Private Sub chkInheritAnnualLeaveDays_CheckedChanged(sender As Object, e As EventArgs) Handles chkInheritAnnualLeaveDays.CheckedChanged
        txtAnnualLeaveDays.Properties.ReadOnly = chkInheritAnnualLeaveDays.Checked
    End Sub

    ''' <summary>
    ''' Saves the candidate, then opens a new employee filled from it; once that employee is saved, the candidate keeps
    ''' the employee's id and can't be converted again.
    ''' </summary>
    Private Sub btnConvertToEmployee_Click(sender As Object, e As EventArgs) Handles btnConvertToEmployee.Click
        ' The candidate is saved first so obj holds the current values and a stored id before the
        ' employee form copies from it; a failed save stops the conversion.
        If Not Save() Then Return
        Using frm As New EmployeeFrm
            frm.ConvertFrom(obj)
            ' Opened from no list, the bar takes its permissions from the employees' list.
            frm.DetailsBarCtl1.ListName = ListType.Employee.ToString()
            frm.ShowDialog()
        End Using
        If obj.EmployeeId > 0 Then
            Using s As New WCFReference.WCFServiceProvider
                s.channel.CandidateSave(obj, PublicMdl.CurrentUser.UserId)
            End Using
            btnConvertToEmployee.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the template list to the chosen contract type; with no type picked the value passed is
    ''' -1.
    ''' </summary>
    Private Sub ddlContractType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlContractType.EditValueChanged
        ddlContractTemplate.FillContractTemplates(ddlContractType.EditValueInt)
    End Sub

    ''' <summary>The draft contract: the stored candidate's offer in the chosen template.</summary>
    Private Sub btnContractPrint_Click(sender As Object, e As EventArgs) Handles btnContractPrint.Click
        ' An unsaved candidate prints nothing, and edits made since the last save are not in the
        ' print.
        If RecordId = -1 Then Exit Sub
        ' With no template picked the error is flagged on the template list and nothing prints.
        If ddlContractTemplate.EditValueInt <= 0 Then err.SetError(ddlContractTemplate, Res.GetRes("RequiredField")) : Exit Sub
        HRHelpers.EmployeeContractPrint(ddlContractTemplate.EditValueInt, -1, -1, RecordId)
    End Sub

    Private Sub btnPrintJobOffer_Click(sender As Object, e As EventArgs) Handles btnPrintJobOffer.Click
        JobOfferPrint(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>
    ''' The details bar's Print sends the offer letter straight to the printer, while its preview
    ''' and the form's own button show it on screen first.
    ''' </summary>
    Private Sub DetailsBarCtl1_Print() Handles DetailsBarCtl1.Print
        JobOfferPrint(FReport.ReportDestination.PrintToPrinter)
    End Sub

    Private Sub DetailsBarCtl1_PrintPreview() Handles DetailsBarCtl1.PrintPreview
        JobOfferPrint(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>The stored candidate's job offer letter.</summary>
    Private Sub JobOfferPrint(dest As FReport.ReportDestination)
        ' The report gets the candidate id as text in its CandidateId parameter, and the form's
        ' caption is passed with it.
        If RecordId = -1 Then Exit Sub
        Dim Para As New List(Of ReportParameter) From {New ReportParameter With {.ParameterName = "CandidateId", .ParameterValue = RecordId.ToString}}
        FReport.Show(Text, "hrJobOfferRpt", Para, dest, "")
    End Sub
#End Region

End Class
