' Part of the replacement for the LORSAZO application server (the real one can't be had here): HR payments and the
' in-advance items that are still to be paid.
Partial Public Class Service

    Public Function HRPaymentRow(Id As Integer) As HR.HRPayment Implements ISCOBALService.HRPaymentRow
        Return XRow(Of HR.HRPayment)("HRPaymentRow", Id)
    End Function

    ''' <summary>Stores the payment with its employee's name, for the list.</summary>
    Public Function HRPaymentSave(Obj As HR.HRPayment, UserId As Integer) As Integer Implements ISCOBALService.HRPaymentSave
        Obj.EmployeeName = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = Obj.EmployeeId).Select(Function(x) x.EmployeeName).FirstOrDefault()
        Return CInt(XSave("HRPaymentSave", Obj, UserId))
    End Function

    ''' <summary>
    ''' The annual leaves of the company's employees that start in the period, not settled and with no HR payment yet ("hrLeave"):
    ''' their leave salary, the days at the contract's gross salary over 26 working days, to be paid in advance.
    ''' </summary>
    Public Function InAdvancePayments(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date) As List(Of HR.AdditionDeduction) Implements ISCOBALService.InAdvancePayments
        Dim emps = CompanyEmployees(CompanyId)
        Dim paid = Store.List(Of HR.HRPayment)(Function(x) x.RefName = "hrLeave").Select(Function(x) x.RefId).ToList()
        Dim res As New List(Of HR.AdditionDeduction)
        For Each l In Store.List(Of HR.Leave)(Function(x) emps.ContainsKey(x.EmployeeId) AndAlso x.LeaveTypeId = HR.hrLeaveType.AnnualLeave AndAlso
                                                  x.FromDate.Date >= FromDate.Date AndAlso x.FromDate.Date <= ToDate.Date AndAlso Not x.IsPaid AndAlso Not paid.Contains(x.LeaveId))
            Dim e = emps(l.EmployeeId)
            Dim days = CInt((l.ToDate.Date - l.FromDate.Date).TotalDays) + 1
            res.Add(New HR.AdditionDeduction With {.RefName = "hrLeave", .RefId = l.LeaveId, .EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName,
                .EmployeeNo = e.EmployeeNo, .IdNumber = e.IdNumber, .MobileNo = e.MobileNo, .IssueDate = l.FromDate, .TransTypeName = "Leave salary",
                .Amount = Math.Round(If(e.Contracts, New List(Of HR.EmployeeContract)).Sum(Function(c) c.Amount) * days / 26, 3),
                .Description = String.Format("{0:d} - {1:d}", l.FromDate, l.ToDate)})
        Next
        Return res
    End Function

End Class
