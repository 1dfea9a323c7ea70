Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' An employee's end-of-service settlement: the dates and reason, the indemnity and leave settlement and the last
''' month's pay calculated by the server, the custodies to return; submitted, rolled back or sent back.
''' </summary>
Public Class HRSettlementFrm
    ''' <summary>
    ''' -1 marks a new settlement; Save replaces it with the id the server returns, and SetStatus
    ''' and the prints use that id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Holds the record as last loaded or calculated. FormToObject writes the controls into this
    ''' same instance, so the fields the form doesn't edit, such as SettlementId, StatusId and the
    ''' settlement items, travel with it to the calculation and the save.
    ''' </summary>
    Private obj As HRSettlement
    ''' <summary>Set while a record is shown, so that its terms don't start a calculation.</summary>
    Private IsLoading As Boolean

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.tabCustodies, "Custodies", "")
        SetRes(Me.lblEmployee, "Employee", ":")
        SetRes(Me.lblJoiningDate, "JoiningDate", ":")
        SetRes(Me.lblLastWorkingDate, "LastWorkingDate", ":")
        SetRes(Me.lblDischDate, "DischargeDate", ":")
        SetRes(Me.lblCalendarDays, "CalendarDays", ":")
        SetRes(Me.lblUnPaidLeaveDays, "UnpaidLeaveDays", ":")
        SetRes(Me.lblIndemnityDays, "IndemnityDays", ":")
        SetRes(Me.lblNetToPay, "NetToPay", ":")
        SetRes(Me.btnCalculate, "Calculate", "")
        SetRes(Me.btnSubmit, "Submit", "")
        SetRes(Me.btnRollback, "Rollback", "")
        SetRes(Me.btnSendBack, "SendBack", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            FillLookup(Me.ddlPaymentMethod, LookupTypeEnum.PaymentMethod, False, "", True, True, -1, -1, "")
            FillLookup(Me.ddlBank, LookupTypeEnum.CompanyBank, False, "", True, True, -1, -1, "")
            dtpSettlementWKMonth.FormatAsPayrollMonth
            colWKMonth.FormatAsPayrollMonth
            colItemFromDate.FormatAsDate
            colItemToDate.FormatAsDate
            colItemAmount.FormatAsDecimal(False, True, -1)
            colFromDate.FormatAsDate
            chkDetailed.Checked = True
            SetReqField(qbEmployee)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' Raised before any control is set and lowered in Finally, so a load that throws still
            ' lets later term changes recalculate.
            IsLoading = True
            ' Cleared first, so a fetch that returns nothing falls back to a new settlement
            ' instead of showing the previous record.
            obj = Nothing
            If _RecordId <> -1 Then
                Using s As New WCFServiceProvider
                    obj = s.channel.HRSettlementRow(_RecordId)
                End Using
            End If
            If obj Is Nothing Then
                ' A new settlement has status 1, every date today and both settlements included.
                ' Its SettlementId of -1 keeps Submit disabled in ShowCalculation until it is
                ' saved.
                obj = New HRSettlement With {.SettlementId = -1, .StatusId = 1, .IssueDate = Today, .LastWorkingDate = Today, .DischargeDate = Today, .NoticeDate = Today,
                    .SettlementWKMonth = Today, .DischargeReasonId = 1, .IncludeIndemnitySettlement = True, .IncludeLeavesSettlement = True}
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            Else
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = obj.EmployeeName
            End If
            qbEmployee.EditValue = obj.EmployeeId
            ' A new record has no employee name, so an empty text is shown instead of a null.
            qbEmployee.QBText = If(obj.EmployeeName, "")
            dtpIssueDate.DateTime = obj.IssueDate
            dtpNoticeDate.DateTime = obj.NoticeDate
            dtpLastWorkingDate.DateTime = obj.LastWorkingDate
            dtpDischargeDate.DateTime = obj.DischargeDate
            dtpSettlementWKMonth.DateTime = obj.SettlementWKMonth
            rdoDischargeReason.EditValue = obj.DischargeReasonId
            ddlSettlementDecision.EditValue = obj.SettlementDecisionId
            txtDischargeNote.Text = obj.DischargeNote
            txtForcedGrossIndemnitySalary.Value = obj.ForcedGrossIndemnitySalary
            txtCashedIndemnity.Value = obj.CashedIndemnity
            chkIncludeIndemnitySettlement.Checked = obj.IncludeIndemnitySettlement
            chkIncludeLeavesSettlement.Checked = obj.IncludeLeavesSettlement
            chkIsFullySettled.Checked = obj.IsFullySettled
            ddlPaymentMethod.EditValue = obj.PaymentMethodId
            ddlBank.EditValue = obj.BankId
            txtChequeNo.Text = obj.ChequeNo
            txtPaid.Value = obj.Paid
            txtRefund.Value = obj.Refund
            ' The stored figures are shown as they are, without recalculating. LoadEmployee fills
            ' the custodies of the employee just set, or clears them when there is none.
            ShowCalculation()
            LoadEmployee()
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            IsLoading = False
        End Try
    End Sub

    ''' <summary>The figures of the last calculation and the status, which decides what can be done.</summary>
    Private Sub ShowCalculation()
        ' Date.MinValue stands for no joining date and shows an empty editor instead of the year
        ' 1.
        dtpJoiningDate.EditValue = If(obj.JoiningDate = Date.MinValue, Nothing, CObj(obj.JoiningDate))
        txtCalendarDays.Value = obj.CalendarDays
        txtUnpaidLeaveDays.Value = obj.UnpaidLeaveDays
        txtNetCalendarDays.Value = obj.NetCalendarDays
        txtActualWorkingDays.Value = obj.ActualWorkingDays
        txtGrossIndemnitySalary.Value = obj.GrossIndemnitySalary
        txtIndemnityDays.Value = obj.IndemnityDays
        txtFullIndemnitySettlement.Value = obj.FullIndemnitySettlement
        txtNetIndemnitySettlement.Value = obj.NetIndemnitySettlement
        txtFinalIndemnitySettlement.Value = obj.FinalIndemnitySettlement
        txtGrossLeavesSalary.Value = obj.GrossLeavesSalary
        txtTotalLeaveDays.Value = obj.TotalLeaveDays
        txtPaidLeaveDays.Value = obj.PaidLeaveDays
        txtLeaveBalanceDays.Value = obj.LeaveBalanceDays
        txtFinalLeavesSettlement.Value = obj.FinalLeavesSettlement
        txtNetToPay.Value = obj.NetToPay
        grdSettlementItem.DataSource = obj.SettlementItems
        ddlStatus.EditValue = obj.StatusId
        ' Status 2 is the submitted settlement: only it can be rolled back or sent back, and it
        ' can't be calculated or submitted again. For example, a saved settlement with status 3
        ' can be calculated and submitted again.
        btnSubmit.Enabled = obj.SettlementId > 0 AndAlso obj.StatusId <> 2
        btnRollback.Enabled = obj.StatusId = 2
        btnSendBack.Enabled = obj.StatusId = 2
        btnCalculate.Enabled = obj.StatusId <> 2
    End Sub

    ''' <summary>The employee's custodies, to be returned before the settlement is paid.</summary>
    Private Sub LoadEmployee()
        ' With no employee the grid is cleared without asking the server.
        If CInt(qbEmployee.EditValue) <= 0 Then
            grdCustody.DataSource = Nothing
            Exit Sub
        End If
        Using s As New WCFServiceProvider
            ' The custodies are looked up by reference type 2 and the employee's id.
            grdCustody.DataSource = s.channel.FAItemCustodyByRefType(2, CInt(qbEmployee.EditValue))
        End Using
    End Sub

    ''' <summary>The record as the form shows it (the calculated figures stay those of the last calculation).</summary>
    Private Function FormToObject() As HRSettlement
        obj.EmployeeId = CInt(qbEmployee.EditValue)
        obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
        obj.IssueDate = dtpIssueDate.DateTime
        obj.NoticeDate = dtpNoticeDate.DateTime
        obj.LastWorkingDate = dtpLastWorkingDate.DateTime
        obj.DischargeDate = dtpDischargeDate.DateTime
        ' Only the month counts: any day picked is stored as the first day of that month.
        obj.SettlementWKMonth = New Date(dtpSettlementWKMonth.DateTime.Year, dtpSettlementWKMonth.DateTime.Month, 1)
        obj.DischargeReasonId = CInt(rdoDischargeReason.EditValue)
        obj.SettlementDecisionId = CInt(ddlSettlementDecision.EditValue)
        obj.DischargeNote = txtDischargeNote.Text
        obj.ForcedGrossIndemnitySalary = txtForcedGrossIndemnitySalary.Value
        obj.CashedIndemnity = txtCashedIndemnity.Value
        obj.IncludeIndemnitySettlement = chkIncludeIndemnitySettlement.Checked
        obj.IncludeLeavesSettlement = chkIncludeLeavesSettlement.Checked
        obj.IsFullySettled = chkIsFullySettled.Checked
        obj.PaymentMethodId = CInt(ddlPaymentMethod.EditValue)
        obj.BankId = CInt(ddlBank.EditValue)
        obj.ChequeNo = txtChequeNo.Text
        obj.Paid = txtPaid.Value
        obj.Refund = txtRefund.Value
        Return obj
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' The employee is the only required field; CInt turns an empty value into 0, which fails
        ' this check.
        If CInt(qbEmployee.EditValue) <= 0 Then err.SetError(qbEmployee, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Function Calculate() As Boolean
        Try
            If Not IsValidForm() Then Return False
            Using s As New WCFServiceProvider
                ' The form's terms go out and the server's calculated settlement comes back as the
                ' new obj, which ShowCalculation then displays. If the call throws, obj keeps the
                ' form's values and the old figures.
                obj = s.channel.HRSettlementCalculate(FormToObject())
            End Using
            ShowCalculation()
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>Saving calculates first, so the stored figures are always those of the saved dates.</summary>
    Private Function Save() As Boolean
        Try
            ' A failed calculation, or a form without an employee, stops the save, so nothing is
            ' stored.
            If Not Calculate() Then Return False
            Using s As New WCFServiceProvider
                ' What is stored is obj as the server just calculated it, not the controls read a
                ' second time.
                _RecordId = s.channel.HRSettlementSave(obj, CurrentUser.UserId)
            End Using
            ' The reload shows the record as stored, with its record info. Now that its
            ' SettlementId is positive, Submit becomes available.
            BindDataRow()
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Sub SetStatus(StatusId As Integer)
        Try
            Using s As New WCFServiceProvider
                ' Only the id and the new status go to the server. Unsaved edits are not sent, and
                ' the reload that follows replaces them with the stored record.
                s.channel.HRSettlementStatusSave(_RecordId, StatusId, CurrentUser.UserId)
            End Using
            BindDataRow()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#Region "Form Events/Handles"
    Private Sub HRSettlementFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Save-and-new clears the form only after a successful save; a failed one leaves the
        ' entries for correcting.
        If e.Succeded AndAlso e.SaveAndNew Then
            _RecordId = -1
            BindDataRow()
        End If
    End Sub

    Private Sub qbEmployee_EditValueChanged() Handles qbEmployee.EditValueChanged
        ' This also runs when BindDataRow sets the employee, so the custodies always follow the
        ' employee shown.
        LoadEmployee()
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        Calculate()
    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' 2 is the status that ShowCalculation treats as submitted; Rollback sends 1, the status
        ' of a new settlement, and Send back sends 3.
        SetStatus(2)
    End Sub

    Private Sub btnRollback_Click(sender As Object, e As EventArgs) Handles btnRollback.Click
        SetStatus(1)
    End Sub

    Private Sub btnSendBack_Click(sender As Object, e As EventArgs) Handles btnSendBack.Click
        SetStatus(3)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Using frm As New HelpFrm
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>A change of the settlement's terms shows its figures again, while it is a draft of a chosen employee.</summary>
    Private Sub Terms_Changed(sender As Object, e As EventArgs) Handles chkIncludeIndemnitySettlement.CheckedChanged, chkIncludeLeavesSettlement.CheckedChanged,
        ddlSettlementDecision.EditValueChanged, dtpDischargeDate.EditValueChanged, dtpLastWorkingDate.EditValueChanged, dtpNoticeDate.EditValueChanged,
        rdoDischargeReason.SelectedIndexChanged, txtForcedGrossIndemnitySalary.EditValueChanged
        ' Loading sets each term control in turn and would otherwise start a calculation for each
        ' one. A submitted settlement is never recalculated. Without an employee, Calculate would
        ' only flag the employee field on every edit.
        If IsLoading OrElse obj Is Nothing OrElse obj.StatusId = 2 OrElse CInt(qbEmployee.EditValue) <= 0 Then Exit Sub
        Calculate()
    End Sub

    ''' <summary>The indemnity calculator, with this settlement's salary, service and unpaid leave.</summary>
    Private Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        Using frm As New IndemnityCalcFrm
            frm.txtGrossBasicSalary.Value = txtGrossIndemnitySalary.Value
            ' The calculator gets the last calculated salary, joining date and unpaid leave days,
            ' with the last working date as the date to calculate to.
            frm.dtpJoiningDate.DateTime = dtpJoiningDate.DateTime
            frm.dtpTillDate.DateTime = dtpLastWorkingDate.DateTime
            frm.txtUnpaidLeaves.Value = txtUnpaidLeaveDays.Value
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>The detailed print lists the last month's lines with their periods and days; the plain one without.</summary>
    Private Sub chkDetailed_CheckedChanged(sender As Object, e As EventArgs) Handles chkDetailed.CheckedChanged
        ' The four period columns are shown or hidden together, and the grid print follows what is
        ' shown.
        For Each c In {colWKMonth, colItemFromDate, colItemToDate, colItemWorkingDays}
            c.Visible = chkDetailed.Checked
        Next
    End Sub
#End Region

#Region "Print"
    ''' <summary>A report of the stored settlement (a new one is saved first), in the language given.</summary>
    Private Sub SettlementPrint(ReportName As String, Optional LangId As Integer = 1)
        Try
            ' An unsaved settlement is saved first, so that the report has a stored id; if that
            ' save fails, nothing is printed. A stored settlement is printed as stored, without
            ' the unsaved edits.
            If _RecordId <= 0 AndAlso Not Save() Then Exit Sub
            FReport.Show(Me.Text, ReportName, New List(Of ReportParameter) From {
                New ReportParameter With {.ParameterName = "SettlementId", .ParameterValue = _RecordId.ToString},
                New ReportParameter With {.ParameterName = "LangId", .ParameterValue = LangId.ToString}}, FReport.ReportDestination.PrintPreview, "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnSettlementPrint_Click(sender As Object, e As EventArgs) Handles btnSettlementPrint.Click
        SettlementPrint("hrSettlementRpt")
    End Sub

    Private Sub btnDetailedPrint_Click(sender As Object, e As EventArgs) Handles btnDetailedPrint.Click
        ' The grid is printed as it stands, so chkDetailed decides whether the period columns
        ' appear.
        ShowPrintPreviewCustom(grdSettlementItem, Me.Text, dtpLastWorkingDate.Text, PrintOrientation.Portrait)
    End Sub

    Private Sub btnClearanceForm_Click(sender As Object, e As EventArgs) Handles btnClearanceForm.Click
        SettlementPrint("hrClearanceFormRpt")
    End Sub

    Private Sub btnPrintClearanceForm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintClearanceForm.ItemClick
        SettlementPrint("hrClearanceFormRpt")
    End Sub

    Private Sub btnPrintSettlementLetterAr_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintSettlementLetterAr.ItemClick
        ' The Arabic letter passes language 2; the other prints use the default of 1.
        SettlementPrint("hrSettlementLetterRpt", 2)
    End Sub

    ''' <summary>The print-outs drop down under the button.</summary>
    Private Sub btnPrintOutSettlement_Click(sender As Object, e As EventArgs) Handles btnPrintOutSettlement.Click
        ' (0, Height) in the button's own coordinates is its bottom-left corner, which is turned
        ' into screen coordinates for the menu.
        PopupMenu1.ShowPopup(btnPrintOutSettlement.PointToScreen(New Point(0, btnPrintOutSettlement.Height)))
    End Sub
#End Region

End Class
