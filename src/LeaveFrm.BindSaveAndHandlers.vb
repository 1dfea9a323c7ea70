Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Partial Public Class LeaveFrm

    ''' <summary>
    ''' Set while the expenses are being totalled, so the totals it writes don't start it again.
    ''' </summary>
    Private IsTotalling As Boolean = False

    ''' <summary>
    ''' The leave type of the record: the one the form was opened for, or, where it was opened for any type (None,
    ''' hrVacation), the one chosen in ddlLeaveType.
    ''' </summary>
    Private ReadOnly Property CurrentLeaveType As hrLeaveType
        Get
            If LeaveTypeId = hrLeaveType.None OrElse LeaveTypeId = hrLeaveType.hrVacation Then Return OtherLeavesTypeId
            Return LeaveTypeId
        End Get
    End Property

#Region "Load and bind"

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' Opened from no list, the bar takes its permissions from the list of the form's leave type.
            If lControl Is Nothing AndAlso String.IsNullOrEmpty(DetailsBarCtl1.ListName) Then
                Select Case LeaveTypeId
                    Case hrLeaveType.None : DetailsBarCtl1.ListName = ListType.AllLeave.ToString()
                    Case hrLeaveType.UnpaidLeave : DetailsBarCtl1.ListName = ListType.UnPaidLeave.ToString()
                    Case Else : DetailsBarCtl1.ListName = LeaveTypeId.ToString()
                End Select
            End If
            DetailsBarCtl1.LoadControl(_RecordId)
            dtpFrom.FormatAsDate()
            dtpTo.FormatAsDate()
            dtpIssueDate.FormatAsDate()
            Dim types As New List(Of Object)
            For Each t In {hrLeaveType.AnnualLeave, hrLeaveType.SickLeave, hrLeaveType.LifeInsuranceLeave, hrLeaveType.PaternalLeave, hrLeaveType.MaternalLeave, hrLeaveType.UnpaidLeave}
                types.Add(New Lookup With {.LookupId = t, .LookupName = Res.GetRes(t.ToString(), "")})
            Next
            ddlLeaveType.FillLookupManual(types, "LookupId", "LookupName")
            ' A form opened for one leave type keeps it.
            ddlLeaveType.Properties.ReadOnly = CurrentLeaveType = LeaveTypeId
            ddlStatus.FillLookup(LookupTypeEnum.LeaveStatus, False, True, "", False)
            rdoADMethod.FillLookup(LookupTypeEnum.ADCalcMethod, False, "", False)
            ddlAttendanceStatus.FillLookup(LookupTypeEnum.AttendanceStatus)
            Using s As New WCFServiceProvider
                lstStatus = s.channel.AttendanceStatusList(False)
            End Using
            ' The days follow from the dates; they are worked out, not typed.
            txtLeaveDays.Properties.ReadOnly = True
            grdvLeaveDays.OptionsBehavior.Editable = False
            qbEmployee.SetReqField()
            DocumentsCtrl1.RefName = "hrLeave"
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            IsLoading = True
            If _RecordId <> -1 Then
                Using s As New WCFServiceProvider
                    obj = s.channel.LeaveRow(_RecordId)
                End Using
                If obj IsNot Nothing Then
                    If CurrentLeaveType <> LeaveTypeId Then OtherLeavesTypeId = CType(obj.LeaveTypeId, hrLeaveType)
                    ShowLeave()
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.EmployeeName
                End If
            Else
                NewLeave()
                ShowLeave()
            End If
            DocumentsCtrl1.RefId = _RecordId
            DocumentsCtrl1.BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            IsLoading = False
        End Try
    End Sub

    Private Sub NewLeave()
        obj = New Leave With {.LeaveId = -1, .CompanyId = CurrentUser.CurrentCompany.CompanyId, .LeaveTypeId = CurrentLeaveType, .LeaveStatusId = LeaveStatusId,
                              .IssueDate = Today, .FromDate = Today, .ToDate = Today, .IsExtension = IsExtension, .ExtensionToLeaveId = ExtensionToLeaveId}
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub ShowLeave()
        qbEmployee.EditValue = obj.EmployeeId
        ddlLeaveType.EditValue = If(obj.LeaveTypeId < 0, Nothing, CObj(obj.LeaveTypeId))
        dtpFrom.DateTime = obj.FromDate
        dtpTo.DateTime = obj.ToDate
        dtpIssueDate.DateTime = obj.IssueDate
        ddlStatus.EditValue = obj.LeaveStatusId
        qbRelief.EditValue = obj.ReliefEmployeeId
        txtContactInfo.Text = obj.ContactInfo
        rdoOutOfCountry.EditValue = obj.IsOutOfCountry
        chkIsPaid.Checked = obj.IsPaid
        chkIsExtension.Checked = obj.IsExtension
        chkIncludePrevWorkingDays.Checked = obj.IncludePrevWorkingDays
        chkIsResumed.Checked = obj.IsResumed
        chkPayASAP.Checked = obj.PayASAP
        btnPay.Enabled = obj.PayASAP
        chkIsUnPaidLeave.Checked = obj.IsUnPaidLeave
        rdoADMethod.EditValue = obj.ADMethodId
        txtTotalAmount.Value = obj.TotalAmount
        txtNote.Text = obj.Note
        txtResumeNote.Text = obj.ResumeNote
        txtToCity.Text = obj.ToCity
        txtBTLeaveDays.Value = obj.BTLeaveDays
        txtBTPerDiem.Value = obj.BTPerDiem
        txtBTTicket.Value = obj.BTTicket
        txtBTHotel.Value = obj.BTHotel
        txtBTVISA.Value = obj.BTVISA
        txtBTAdvancedPayment.Value = obj.BTAdvancedPayment
        txtBTTotalPerDiem.Value = obj.BTTotalPerDiem
        txtTotalExpenses.Value = obj.TotalExpenses
        ShowDays()
    End Sub

    ''' <summary>
    ''' The worked-out days and balance of obj: the counts, the balance and the days in the list and the calendar.
    ''' </summary>
    Private Sub ShowDays()
        txtLeaveDays.Value = obj.LeaveTotalDays
        txtCalendarDays.Value = obj.LeaveCalendarDays
        txtWeekends.Value = obj.Weekends
        txtRestDays.Value = obj.RestDays
        txtHolidays.Value = obj.Holidays
        txtPaid.Value = obj.PaidDays
        txtUnPaid.Value = obj.UnPaidDays
        txtBalance.Value = obj.Balance
        txtLostBalance.Value = obj.LostBalance
        txtNetBalance.Value = obj.NetBalance
        txtNewBalance.Value = obj.NewBalance
        txtTotalAmount.Value = obj.TotalAmount
        grdLeaveDays.DataSource = If(obj.LeaveDays, New List(Of LeaveDay))
        CalendarControl1.BoldedDates = If(obj.LeaveDays, New List(Of LeaveDay)).Where(Function(x) x.IsNonWorkingDay).Select(Function(x) x.WKDate).ToArray()
        If obj.FromDate > Date.MinValue AndAlso obj.ToDate >= obj.FromDate Then
            ' The count may not drop below the days selected, so the selection shrinks to one day first.
            CalendarControl1.SelectionRange = New SelectionRange(obj.FromDate, obj.FromDate)
            CalendarControl1.MaxSelectionCount = (obj.ToDate.Date - obj.FromDate.Date).Days + 1
            CalendarControl1.SelectionRange = New SelectionRange(obj.FromDate, obj.ToDate)
        End If
    End Sub

    ''' <summary>
    ''' Puts the entries into obj.
    ''' </summary>
    Private Sub ReadForm()
        obj.LeaveId = _RecordId
        obj.EmployeeId = qbEmployee.EditValue
        obj.LeaveTypeId = CInt(ddlLeaveType.EditValue)
        obj.FromDate = dtpFrom.DateTime.Date
        obj.ToDate = dtpTo.DateTime.Date
        obj.IssueDate = dtpIssueDate.DateTime.Date
        obj.LeaveStatusId = CInt(ddlStatus.EditValue)
        obj.ReliefEmployeeId = qbRelief.EditValue
        obj.ContactInfo = txtContactInfo.Text
        obj.IsOutOfCountry = CBool(rdoOutOfCountry.EditValue)
        obj.IsPaid = chkIsPaid.Checked
        obj.IsExtension = chkIsExtension.Checked
        obj.IncludePrevWorkingDays = chkIncludePrevWorkingDays.Checked
        obj.IsResumed = chkIsResumed.Checked
        obj.PayASAP = chkPayASAP.Checked
        obj.IsUnPaidLeave = chkIsUnPaidLeave.Checked
        obj.ADMethodId = CInt(rdoADMethod.EditValue)
        obj.TotalAmount = txtTotalAmount.Value
        obj.Note = txtNote.Text
        obj.ResumeNote = txtResumeNote.Text
        obj.ToCity = txtToCity.Text
        obj.BTLeaveDays = txtBTLeaveDays.Value
        obj.BTPerDiem = txtBTPerDiem.Value
        obj.BTTotalPerDiem = txtBTTotalPerDiem.Value
        obj.BTTicket = txtBTTicket.Value
        obj.BTHotel = txtBTHotel.Value
        obj.BTVISA = txtBTVISA.Value
        obj.BTAdvancedPayment = txtBTAdvancedPayment.Value
        obj.TotalExpenses = txtTotalExpenses.Value
        obj.BTDue = txtBTDue.Value
    End Sub

#End Region

#Region "Days and totals"

    ''' <summary>
    ''' Works out the leave's days and the employee's balance on the server, once an employee, a leave type and a
    ''' period are given.
    ''' </summary>
    Private Sub CalculateDays()
        If IsLoading OrElse obj Is Nothing Then Exit Sub
        Try
            If qbEmployee.EditValue <= 0 OrElse Not LeaveTypeChosen() OrElse dtpTo.DateTime.Date < dtpFrom.DateTime.Date Then Exit Sub
            ReadForm()
            Using s As New WCFServiceProvider
                obj = s.channel.LeaveCalculate(obj)
            End Using
            ShowDays()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Per diem for the days, plus ticket, hotel and visa, make the expenses; less the advance paid, the amount due. A total
    ''' typed in (Changed) stands, and what follows from it is worked out from it.
    ''' </summary>
    Private Sub TotalExpenses(Optional Changed As Object = Nothing)
        If IsTotalling Then Exit Sub
        IsTotalling = True
        If Changed IsNot txtBTTotalPerDiem AndAlso Changed IsNot txtTotalExpenses Then txtBTTotalPerDiem.Value = txtBTLeaveDays.Value * txtBTPerDiem.Value
        If Changed IsNot txtTotalExpenses Then txtTotalExpenses.Value = txtBTTotalPerDiem.Value + txtBTTicket.Value + txtBTHotel.Value + txtBTVISA.Value
        txtBTDue.Value = txtTotalExpenses.Value - txtBTAdvancedPayment.Value
        IsTotalling = False
    End Sub

#End Region

#Region "Save"

    Private Function LeaveTypeChosen() As Boolean
        Return IsNumeric(ddlLeaveType.EditValue) AndAlso CInt(ddlLeaveType.EditValue) >= 0
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If qbEmployee.EditValue <= 0 Then err.SetError(qbEmployee, Res.GetRes("RequiredField", ""))
        If Not LeaveTypeChosen() Then err.SetError(ddlLeaveType, Res.GetRes("RequiredField", ""))
        If dtpTo.DateTime.Date < dtpFrom.DateTime.Date Then err.SetError(dtpTo, Res.GetRes("InvalidDateRange", ""))
        Return Not err.HasErrors
    End Function

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            ReadForm()
            If Not ConfirmLeave() Then Return False
            Using s As New WCFServiceProvider
                _RecordId = s.channel.LeaveSave(obj, CurrentUser.UserId)
            End Using
            obj.LeaveId = _RecordId
            DocumentsCtrl1.SaveDocs(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The leave worked out again for the save: the days that colleagues of the unit are on leave at the same time are
    ''' shown; the employee's future leaves to be recalculated, or earlier leaves still in progress, are asked about.
    ''' </summary>
    Private Function ConfirmLeave() As Boolean
        Using s As New WCFServiceProvider
            obj = s.channel.LeaveCalculate(obj)
        End Using
        If obj.ConflictDays IsNot Nothing AndAlso obj.ConflictDays.Count > 0 Then
            Using frm As New LeaveConflictFrm With {.lstConflict = obj.ConflictDays}
                frm.ShowDialog()
            End Using
        End If
        If (obj.LeavesInFuture Is Nothing OrElse obj.LeavesInFuture.Count = 0) AndAlso (obj.LeavesInPast Is Nothing OrElse obj.LeavesInPast.Count = 0) Then Return True
        Using frm As New LeavesInFutureOrPastFrm With {.obj = obj, .IsPast = obj.LeavesInPast IsNot Nothing AndAlso obj.LeavesInPast.Count > 0}
            Return frm.ShowDialog() = DialogResult.Yes
        End Using
    End Function

    ''' <summary>
    ''' The employee and leave type carry over into the next leave; the next save stores a new one.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        Dim employeeId = obj.EmployeeId
        NewLeave()
        obj.EmployeeId = employeeId
        obj.LeaveTypeId = CInt(ddlLeaveType.EditValue)
        IsLoading = True
        ShowLeave()
        IsLoading = False
        DocumentsCtrl1.Clear()
    End Sub

#End Region

#Region "Form Events/Handles"

    Private Sub LeaveFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub qbEmployee_EditValueChanged() Handles qbEmployee.EditValueChanged
        CalculateDays()
    End Sub

    Private Sub ddlLeaveType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlLeaveType.EditValueChanged
        If LeaveTypeChosen() AndAlso CurrentLeaveType <> LeaveTypeId Then OtherLeavesTypeId = CType(CInt(ddlLeaveType.EditValue), hrLeaveType)
        CalculateDays()
    End Sub

    Private Sub dtpFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dtpFrom.EditValueChanged
        ' A leave that would end before it starts ends on its first day.
        If Not IsLoading AndAlso dtpTo.DateTime.Date < dtpFrom.DateTime.Date Then dtpTo.DateTime = dtpFrom.DateTime.Date
        CalculateDays()
    End Sub

    Private Sub dtpTo_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTo.EditValueChanged, chkIsUnPaidLeave.CheckedChanged, btnCalculate.Click,
        rdoADMethod.SelectedIndexChanged
        CalculateDays()
    End Sub

    Private Sub txtBT_EditValueChanged(sender As Object, e As EventArgs) Handles txtBTLeaveDays.EditValueChanged, txtBTPerDiem.EditValueChanged, txtBTTicket.EditValueChanged,
        txtBTHotel.EditValueChanged, txtBTVISA.EditValueChanged, txtBTAdvancedPayment.EditValueChanged, txtBTTotalPerDiem.EditValueChanged, txtTotalExpenses.EditValueChanged
        TotalExpenses(sender)
    End Sub

    Private Sub tabs_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabs.SelectedPageChanged
        ' The expenses start from the leave's days.
        If e.Page Is tabExpenses AndAlso txtBTLeaveDays.Value = 0 Then txtBTLeaveDays.Value = txtLeaveDays.Value
    End Sub

    ''' <summary>The status cells of the days and of the summary take their status's colours.</summary>
    Private Sub grdvLeaveDays_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdvLeaveDays.CustomDrawCell, grdvSummary.CustomDrawCell
        If (e.Column IsNot colStatusId AndAlso e.Column IsNot colStatusS) OrElse lstStatus Is Nothing OrElse e.CellValue Is Nothing Then Return
        Dim row = lstStatus.FirstOrDefault(Function(x) x.StatusId = CInt(e.CellValue))
        If row Is Nothing Then Return
        ' The stored colours are packed 32-bit ARGB integers.
        If IsNumeric(row.BackColor) Then e.Appearance.BackColor = Drawing.Color.FromArgb(CInt(row.BackColor))
        If IsNumeric(row.ForeColor) Then e.Appearance.ForeColor = Drawing.Color.FromArgb(CInt(row.ForeColor))
    End Sub

#End Region

End Class
