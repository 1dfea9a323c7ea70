' Part of the replacement for the LORSAZO application server (the real one can't be had here): the employees'
' end-of-service provisions at a date (indemnity by the service less unpaid leave, the leave balance) and their
' settlements, calculated, submitted, rolled back or sent back.
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>
    ''' The indemnity days of a service: 15 days a year over the first five years (1825 days), 30 a year after, as the
    ''' client's indemnity calculator reckons them.
    ''' </summary>
    Private Shared Function IndemnityDays(NetDays As Integer) As Decimal
        Return CDec(Math.Min(NetDays, 1825) * 15 / 365 + Math.Max(0, NetDays - 1825) * 30 / 365)
    End Function

    ''' <summary>
    ''' The employee's provisions at the date: the calendar days served, the unpaid leave days, the indemnity days and
    ''' the full indemnity at the gross salary (the contract's, or the one given) over 26 working days (capped at the
    ''' policy's maximum months), the leave days earned (the employee's or the policy's annual days), taken and left,
    ''' the balance's salary and the days beyond the policy's accumulation.
    ''' </summary>
    Private Shared Function Provisions(e As HR.Employee, AtDate As Date, GrossSalary As Decimal) As HR.EmployeeMini
        Dim policy = EmployeePolicy(e)
        Dim gross = If(GrossSalary > 0, GrossSalary, If(e.Contracts, New List(Of HR.EmployeeContract)).Sum(Function(c) c.Amount))
        Dim calDays = CInt((AtDate.Date - e.JoiningDate.Date).TotalDays) + 1
        Dim unpaid = UnpaidDays(e.EmployeeId, e.JoiningDate.Date, AtDate.Date)
        Dim indDays = IndemnityDays(calDays - unpaid)
        Dim indemnity = indDays * gross / 26
        If policy IsNot Nothing AndAlso policy.MaxIndemnityMonths > 0 Then indemnity = Math.Min(indemnity, policy.MaxIndemnityMonths * gross)
        Dim annual As Decimal = If(e.InheritAnnualLeaveDays AndAlso policy IsNot Nothing, policy.AnnualLeaveDays, e.AnnualLeaveDays)
        Dim earned = e.OpeningLeaveBalance + Math.Round(annual * (calDays - unpaid) / 365, 2)
        Dim taken As Decimal = Store.List(Of HR.Leave)(Function(l) l.EmployeeId = e.EmployeeId AndAlso l.LeaveTypeId = HR.hrLeaveType.AnnualLeave AndAlso l.FromDate.Date <= AtDate.Date).
            Sum(Function(l) CInt((If(l.ToDate.Date < AtDate.Date, l.ToDate.Date, AtDate.Date) - l.FromDate.Date).TotalDays) + 1)
        Dim maxAccum As Decimal = If(e.InheritMaxAllowedVacationAccum AndAlso policy IsNot Nothing, policy.MaxAllowedVacationAccum, e.MaxAllowedVacationAccum)
        Dim balance = earned - taken
        Dim lost = If(maxAccum > 0 AndAlso balance > maxAccum, balance - maxAccum, 0D)
        balance -= lost
        Return New HR.EmployeeMini With {.EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName, .EmployeeNo = e.EmployeeNo, .IdNumber = e.IdNumber,
            .JoiningDate = e.JoiningDate, .LastWorkingDate = AtDate.Date, .GrossBasicSalary = gross, .ContractTypeId = e.ContractTypeId,
            .CalendarDays = calDays, .UnPaidLeaveDays = unpaid, .IndemnityDays = CInt(Math.Floor(indDays)), .FullIndemnity = Math.Round(indemnity, 3),
            .LeaveDaysTotal = earned, .LeaveDaysPaid = taken, .LostBalance = lost, .LeaveBalanceDays = CInt(Math.Floor(balance)),
            .LeaveBalanceSalary = Math.Round(balance * gross / 26, 3)}
    End Function

    ''' <summary>
    ''' The provisions of each employee of the company at the date: IsDischarged 0 the active, 1 the discharged (with a
    ''' settlement whose last working date has passed), -1 all.
    ''' </summary>
    Public Function EmployeeSettlementReport(CompanyId As Integer, AtDate As Date, AtDate2 As Date, IsDischarged As Integer) As List(Of HR.EmployeeMini) Implements ISCOBALService.EmployeeSettlementReport
        Dim settled = Store.List(Of HR.HRSettlement)(Function(x) x.LastWorkingDate.Date <= AtDate.Date).Select(Function(x) x.EmployeeId).ToList()
        Return CompanyEmployees(CompanyId).Values.Where(Function(x) x.JoiningDate.Date <= AtDate.Date AndAlso (IsDischarged = -1 OrElse settled.Contains(x.EmployeeId) = (IsDischarged = 1))).
            OrderBy(Function(x) x.EmployeeName).Select(Function(e)
                                                           Dim r = Provisions(e, AtDate, 0)
                                                           r.IsDischarged = settled.Contains(e.EmployeeId)
                                                           Return r
                                                       End Function).ToList()
    End Function

    Public Function HRSettlementRow(Id As Integer) As HR.HRSettlement Implements ISCOBALService.HRSettlementRow
        Return XRow(Of HR.HRSettlement)("HRSettlementRow", Id)
    End Function

    ''' <summary>Stores the settlement (a new one as a draft, status 1), refused once it is submitted.</summary>
    Public Function HRSettlementSave(Obj As HR.HRSettlement, UserId As Integer) As Integer Implements ISCOBALService.HRSettlementSave
        Dim old = If(Obj.SettlementId > 0, HRSettlementRow(Obj.SettlementId), Nothing)
        If old IsNot Nothing AndAlso old.StatusId = 2 Then Throw New FaultException("A submitted settlement can't be changed; roll it back first.")
        Obj.StatusId = If(old Is Nothing, 1, old.StatusId)
        Obj.EmployeeName = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = Obj.EmployeeId).Select(Function(x) x.EmployeeName).FirstOrDefault()
        Return CInt(XSave("HRSettlementSave", Obj, UserId))
    End Function

    ''' <summary>
    ''' The settlement at the last working date: the service less unpaid leave, the indemnity (when included; the forced
    ''' gross salary replaces the contract's), the leave balance's salary (when included), the last month's pay from its
    ''' first day (or joining) to the last working date by the contract lines, and the net to pay less what was cashed.
    ''' </summary>
    Public Function HRSettlementCalculate(Obj As HR.HRSettlement) As HR.HRSettlement Implements ISCOBALService.HRSettlementCalculate
        Dim e = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = Obj.EmployeeId).FirstOrDefault()
        If e Is Nothing Then Throw New FaultException("No employee " & Obj.EmployeeId)
        If Obj.LastWorkingDate.Date < e.JoiningDate.Date Then Throw New FaultException("The last working date is before the joining date.")
        Dim p = Provisions(e, Obj.LastWorkingDate, Obj.ForcedGrossIndemnitySalary)
        Obj.JoiningDate = e.JoiningDate
        Obj.CalendarDays = p.CalendarDays : Obj.UnpaidLeaveDays = p.UnPaidLeaveDays : Obj.NetCalendarDays = p.CalendarDays - p.UnPaidLeaveDays
        Obj.ActualWorkingDays = Obj.NetCalendarDays
        Obj.IndemnityDays = Math.Round(IndemnityDays(Obj.NetCalendarDays), 3)
        Obj.GrossIndemnitySalary = p.GrossBasicSalary
        Obj.FullIndemnitySettlement = p.FullIndemnity
        Obj.NetIndemnitySettlement = If(Obj.IncludeIndemnitySettlement, p.FullIndemnity, 0D)
        Obj.FinalIndemnitySettlement = Obj.NetIndemnitySettlement - Obj.CashedIndemnity
        Obj.GrossLeavesSalary = If(e.Contracts, New List(Of HR.EmployeeContract)).Sum(Function(c) c.Amount)
        Obj.TotalLeaveDays = p.LeaveDaysTotal : Obj.PaidLeaveDays = p.LeaveDaysPaid : Obj.LeaveBalanceDays = p.LeaveDaysTotal - p.LeaveDaysPaid - p.LostBalance
        Obj.FinalLeavesSettlement = If(Obj.IncludeLeavesSettlement, Math.Round(Obj.LeaveBalanceDays * Obj.GrossLeavesSalary / 26, 3), 0D)
        Dim lwd = Obj.LastWorkingDate.Date
        Dim first As New Date(lwd.Year, lwd.Month, 1)
        Dim from = If(e.JoiningDate.Date > first, e.JoiningDate.Date, first)
        Dim days = CInt((lwd - from).TotalDays) + 1
        Dim types = Store.List(Of HR.TransType)().ToDictionary(Function(t) t.TransTypeId)
        Obj.SettlementItems = PayrollItemsOf(e, days, Date.DaysInMonth(lwd.Year, lwd.Month)).Select(Function(i) New HR.HRSettlementItem With {
            .TransTypeId = i.TransTypeId, .Amount = i.Amount, .WKMonth = first, .FromDate = from, .ToDate = lwd, .WorkingDays = days,
            .EffectId = If(types.ContainsKey(i.TransTypeId), types(i.TransTypeId).EffectId, 1),
            .TransTypeName = If(types.ContainsKey(i.TransTypeId), types(i.TransTypeId).TransTypeNameTranslated, "")}).ToList()
        Dim pay = Obj.SettlementItems.Sum(Function(i) If(i.EffectId = 2, -i.Amount, If(i.EffectId = 1, i.Amount, 0D)))
        Obj.NetToPay = Obj.FinalIndemnitySettlement + Obj.FinalLeavesSettlement + pay
        Return Obj
    End Function

    ''' <summary>Submits (2) a draft or sent-back settlement, or rolls back (1) or sends back (3) a submitted one.</summary>
    Public Sub HRSettlementStatusSave(Id As Integer, StatusId As Integer, UserId As Integer) Implements ISCOBALService.HRSettlementStatusSave
        Dim s = HRSettlementRow(Id)
        If s Is Nothing Then Throw New FaultException("No settlement " & Id)
        If (StatusId = 2) = (s.StatusId = 2) Then Throw New FaultException(If(StatusId = 2, "The settlement is submitted already.", "Only a submitted settlement can be rolled back or sent back."))
        s.StatusId = StatusId
        SaveRecord(s, UserId)
    End Sub

End Class
