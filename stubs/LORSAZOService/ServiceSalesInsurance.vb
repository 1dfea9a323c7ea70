' Part of the replacement for the LORSAZO application server (the real one can't be had here): monthly sales
' incentives and the sales insurance that the project's rules collect from them and from the salary, and pay back
' once the employee leaves the project.
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>The employee with the ID number, when assigned to the project (any project when none is given); Nothing when none.</summary>
    Public Function PRSalesIncentiveItemValidate(IdNumber As String, ProjectId As Integer) As HR.EmployeeMini Implements ISCOBALService.PRSalesIncentiveItemValidate
        Dim e = Store.List(Of HR.Employee)(Function(x) String.Equals(x.IdNumber, IdNumber, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()
        If e Is Nothing Then Return Nothing
        Dim role = Store.List(Of HR.PREmployeeJobRole)(Function(r) r.EmployeeId = e.EmployeeId AndAlso (ProjectId <= 0 OrElse r.ProjectId = ProjectId)).FirstOrDefault()
        If ProjectId > 0 AndAlso role Is Nothing Then Return Nothing
        Return New HR.EmployeeMini With {.EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName, .IdNumber = e.IdNumber, .JoiningDate = e.JoiningDate,
            .PrimaryJobRoleId = If(role Is Nothing, 0, role.JobRoleId), .JobRoleName = If(role Is Nothing, "", role.JobRoleName)}
    End Function

    ''' <summary>The ids of the incentives each stored insurance other than the one given covers.</summary>
    Private Shared Function CoveredIncentives(ExceptInsuranceId As Integer) As HashSet(Of Integer)
        Return New HashSet(Of Integer)(Store.List(Of HR.PRSalesInsurance)(Function(x) x.SalesInsuranceId <> ExceptInsuranceId AndAlso x.SalesIncentives IsNot Nothing).
            SelectMany(Function(x) x.SalesIncentives.Where(Function(i) i.IsAssociated).Select(Function(i) i.SalesIncentiveId)))
    End Function

    ''' <summary>The company's incentives no other insurance covers; those this insurance covers come ticked.</summary>
    Public Function PRSalesIncentiveListPending(CompanyId As Integer, SalesInsuranceId As Integer) As List(Of HR.PRSalesIncentive) Implements ISCOBALService.PRSalesIncentiveListPending
        Dim others = CoveredIncentives(SalesInsuranceId)
        Dim mine = CoveredIncentives(-1)
        mine.ExceptWith(others)
        Return Store.List(Of HR.PRSalesIncentive)(Function(x) x.CompanyId = CompanyId AndAlso Not others.Contains(x.SalesIncentiveId)).
            Select(Function(x)
                       x.IsAssociated = mine.Contains(x.SalesIncentiveId)
                       Return x
                   End Function).OrderBy(Function(x) x.IncentiveDate).ToList()
    End Function

    ''' <summary>Whether another insurance is stored for the month.</summary>
    Public Function PRSalesInsuranceIsExists(SalesInsuranceId As Integer, Year As Integer, Month As Integer) As Boolean Implements ISCOBALService.PRSalesInsuranceIsExists
        Return Store.List(Of HR.PRSalesInsurance)(Function(x) x.SalesInsuranceId <> SalesInsuranceId AndAlso x.WKYear = Year AndAlso x.WKMonth = Month).Any()
    End Function

    Public Sub PRSalesInsuranceUnPost(Id As Integer, UserId As Integer) Implements ISCOBALService.PRSalesInsuranceUnPost
        Dim ins = XRow(Of HR.PRSalesInsurance)("PRSalesInsuranceRow", Id)
        If ins Is Nothing Then Throw New FaultException("No sales insurance " & Id)
        ins.IsPosted = False
        SaveRecord(ins, UserId)
    End Sub

    ''' <summary>The employee's incentive lines, each with its incentive's date, project and note.</summary>
    Public Function PRSalesIncentiveItemByEmployee(CompanyId As Integer, EmployeeId As Integer) As List(Of HR.PRSalesIncentiveItem) Implements ISCOBALService.PRSalesIncentiveItemByEmployee
        Dim projects = Store.List(Of HR.PRProject)().ToDictionary(Function(p) p.ProjectId, Function(p) p.ProjectName)
        Dim res As New List(Of HR.PRSalesIncentiveItem)
        For Each inc In Store.List(Of HR.PRSalesIncentive)(Function(x) x.CompanyId = CompanyId AndAlso x.SalesIncentiveItems IsNot Nothing)
            For Each i In inc.SalesIncentiveItems.Where(Function(x) x.EmployeeId = EmployeeId)
                i.IncentiveDate = inc.IncentiveDate
                i.SalesIncentiveNote = inc.Note
                i.ProjectName = If(projects.ContainsKey(inc.ProjectId), projects(inc.ProjectId), "")
                res.Add(i)
            Next
        Next
        Return res.OrderBy(Function(x) x.IncentiveDate).ToList()
    End Function

    ''' <summary>
    ''' The insurance of each employee in the chosen incentives for the month, by the project's rules: the required
    ''' insurance less what earlier insurances collected is what remains; the month's incentives pay it first, then
    ''' the salary (the month's saved net, else the contract's gross) up to the project's deduction percentage.
    ''' </summary>
    Public Function PRSalesInsuranceItemCalculate(CompanyId As Integer, SalesIncentiveIds As String, Year As Integer, Month As Integer) As List(Of HR.PRSalesInsuranceItem) Implements ISCOBALService.PRSalesInsuranceItemCalculate
        Dim ids = If(SalesIncentiveIds, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) CInt(x.Trim())).ToList()
        Dim incentives = Store.List(Of HR.PRSalesIncentive)(Function(x) ids.Contains(x.SalesIncentiveId) AndAlso x.SalesIncentiveItems IsNot Nothing)
        Dim period = Year * 12 + Month
        Dim earlier = Store.List(Of HR.PRSalesInsurance)(Function(x) x.CompanyId = CompanyId AndAlso x.WKYear * 12 + x.WKMonth < period AndAlso x.SalesInsuranceItems IsNot Nothing).
            SelectMany(Function(x) x.SalesInsuranceItems).ToList()
        Dim res As New List(Of HR.PRSalesInsuranceItem)
        For Each g In incentives.SelectMany(Function(inc) inc.SalesIncentiveItems.Select(Function(i) New With {inc.ProjectId, .Item = i})).GroupBy(Function(x) New With {Key x.ProjectId, Key x.Item.EmployeeId})
            Dim project = Store.List(Of HR.PRProject)(Function(p) p.ProjectId = g.Key.ProjectId).FirstOrDefault()
            Dim e = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = g.Key.EmployeeId).FirstOrDefault()
            Dim first = g.First().Item
            Dim collected = earlier.Where(Function(x) x.EmployeeId = g.Key.EmployeeId).Sum(Function(x) x.CurrentMonthPayment)
            Dim saved = PayrollListOfEmployee(0, g.Key.EmployeeId, Year, Month)
            Dim r As New HR.PRSalesInsuranceItem With {.EmployeeId = g.Key.EmployeeId, .EmployeeName = first.EmployeeName, .IdNumber = first.IdNumber,
                .JobRoleName = first.JobRoleName, .EndDate = first.EndDate, .JoiningDate = If(e Is Nothing, first.JoiningDate, e.JoiningDate),
                .ProjectName = If(project Is Nothing, "", project.ProjectName), .Required = If(project Is Nothing, 0D, project.SalesInsuranceRequired),
                .PreviousPeriod = collected.ToString("0.000"), .SalaryDeductionPerc = If(project Is Nothing, 0D, project.SalesInsuranceMaxSalaryDeductionPerc),
                .CurrentMonthIncentive = g.Sum(Function(x) x.Item.Amount),
                .CurrentMonthSalary = If(saved IsNot Nothing, saved.NetSalary, If(e Is Nothing OrElse e.Contracts Is Nothing, 0D, e.Contracts.Sum(Function(c) c.Amount)))}
            r.Remaining = Math.Max(0D, r.Required - collected)
            r.CurrentMonthDeduction = Math.Min(r.Remaining, r.CurrentMonthIncentive)
            r.CurrentMonthSalaryDeduction = Math.Min(r.Remaining - r.CurrentMonthDeduction, Math.Round(r.CurrentMonthSalary * r.SalaryDeductionPerc / 100, 3))
            r.CurrentMonthPayment = r.CurrentMonthDeduction + r.CurrentMonthSalaryDeduction
            res.Add(r)
        Next
        Return res.OrderBy(Function(x) x.EmployeeName).ToList()
    End Function

    ''' <summary>
    ''' The sales insurance that each employee paid in each project (the payments of the company's posted insurances) and
    ''' that is due back at the date, or paid back already: due once the employee is discharged (a settlement whose last
    ''' working date has come) or once every job role of the employee in the project has ended and the project's payback
    ''' days have passed. A paid one names the payroll month of its addition.
    ''' </summary>
    Private Shared Function InsuranceBack(CompanyId As Integer, AtDate As Date) As List(Of HR.PRSalesInsuranceItem)
        Dim projects = Store.List(Of HR.PRProject)(Function(p) p.CompanyId = CompanyId)
        Dim paid = Store.List(Of HR.AdditionDeduction)(Function(x) x.RefName = SalesInsuranceRef)
        Dim res As New List(Of HR.PRSalesInsuranceItem)
        For Each g In Store.List(Of HR.PRSalesInsurance)(Function(x) x.CompanyId = CompanyId AndAlso x.IsPosted AndAlso x.SalesInsuranceItems IsNot Nothing).
                SelectMany(Function(x) x.SalesInsuranceItems).GroupBy(Function(i) New With {Key i.EmployeeId, Key i.ProjectName})
            Dim emp = g.Key.EmployeeId
            Dim project = If(projects.FirstOrDefault(Function(p) p.ProjectName = g.Key.ProjectName), New HR.PRProject)
            Dim e = If(Store.List(Of HR.Employee)(Function(x) x.EmployeeId = emp).FirstOrDefault(), New HR.Employee With {.EmployeeName = g.First().EmployeeName})
            Dim roles = Store.List(Of HR.PREmployeeJobRole)(Function(r) Not r.IsDeleted AndAlso r.EmployeeId = emp AndAlso r.ProjectId = project.ProjectId)
            Dim ended = If(roles.Count > 0 AndAlso roles.All(Function(r) r.ToDate > Date.MinValue), roles.Max(Function(r) r.ToDate).Date, Date.MinValue)
            Dim settlement = Store.List(Of HR.HRSettlement)(Function(s) s.EmployeeId = emp AndAlso s.LastWorkingDate.Date <= AtDate.Date).OrderByDescending(Function(s) s.LastWorkingDate).FirstOrDefault()
            Dim post = paid.FirstOrDefault(Function(a) a.EmployeeId = emp AndAlso a.RefId = project.ProjectId)
            If post Is Nothing AndAlso settlement Is Nothing AndAlso (ended = Date.MinValue OrElse ended.AddDays(CDbl(project.SalesInsurancePaybackDays)) > AtDate.Date) Then Continue For
            Dim collected = g.Sum(Function(i) i.CurrentMonthPayment)
            res.Add(New HR.PRSalesInsuranceItem With {.EmployeeId = emp, .EmployeeName = e.EmployeeName, .IdNumber = e.IdNumber, .JoiningDate = e.JoiningDate,
                .ProjectName = g.Key.ProjectName, .JobRoleName = g.Last().JobRoleName, .JobRoleEndDate = ended, .EndDate = ended, .IsDischarged = settlement IsNot Nothing,
                .SettlementStatusId = If(settlement Is Nothing, 0, settlement.StatusId), .PreviousPeriod = collected.ToString("0.000"), .Required = project.SalesInsuranceRequired,
                .Remaining = Math.Max(0D, project.SalesInsuranceRequired - collected), .CurrentMonthPayment = collected, .IsPaid = post IsNot Nothing,
                .PayrollMonthName = If(post Is Nothing, "", post.IssueDate.ToString("MMM yyyy"))})
        Next
        Return res.OrderBy(Function(x) x.EmployeeName).ToList()
    End Function

    ''' <summary>The RefName of the additions that pay sales insurance back (RefId: the project).</summary>
    Private Const SalesInsuranceRef As String = "hrSalesInsurance"

    ''' <summary>The sales insurance due back at the date, with those paid back already when asked.</summary>
    Public Function PRSalesInsuranceItemDue(CompanyId As Integer, AtDate As Date, WithPosted As Boolean) As List(Of HR.PRSalesInsuranceItem) Implements ISCOBALService.PRSalesInsuranceItemDue
        Return InsuranceBack(CompanyId, AtDate).Where(Function(x) WithPosted OrElse Not x.IsPaid).ToList()
    End Function

    ''' <summary>
    ''' Pays back the employees' sales insurance due and not yet paid: an addition of the payroll month for each project,
    ''' which the additions and deductions list shows.
    ''' </summary>
    Public Sub PRSalesInsuranceItemPost(SelectedIds As String, Year As Integer, Month As Integer) Implements ISCOBALService.PRSalesInsuranceItemPost
        For Each emp In IdList(SelectedIds)
            Dim e = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = emp).FirstOrDefault()
            If e Is Nothing Then Continue For
            Dim ou = Store.List(Of Common.OU)(Function(o) o.OUId = e.OUId).Select(Function(o) o.OUName).FirstOrDefault()
            Dim position = Store.List(Of HR.Position)(Function(p) p.PositionId = e.PositionId).Select(Function(p) p.PositionName).FirstOrDefault()
            For Each r In InsuranceBack(e.CompanyId, Date.MaxValue).Where(Function(x) x.EmployeeId = emp AndAlso Not x.IsPaid)
                Dim name = r.ProjectName
                Store.Save(New HR.AdditionDeduction With {.RefName = SalesInsuranceRef, .RefId = Store.List(Of HR.PRProject)(Function(p) p.CompanyId = e.CompanyId AndAlso p.ProjectName = name).Select(Function(p) p.ProjectId).FirstOrDefault(),
                    .EmployeeId = emp, .EmployeeName = e.EmployeeName, .EmployeeNo = e.EmployeeNo, .IdNumber = e.IdNumber, .MobileNo = e.MobileNo, .OUName = ou,
                    .PositionName = position, .PDTypeId = 1, .IssueDate = New Date(Year, Month, 1), .Amount = r.CurrentMonthPayment, .TransTypeName = "Sales insurance",
                    .Description = "Sales insurance paid back: " & name})
            Next
        Next
    End Sub

    ''' <summary>Reverses the employees' sales insurance paid back: their additions go.</summary>
    Public Sub PRSalesInsuranceItemUnPost(SelectedIds As String) Implements ISCOBALService.PRSalesInsuranceItemUnPost
        Dim ids = IdList(SelectedIds)
        For Each a In Store.List(Of HR.AdditionDeduction)(Function(x) x.RefName = SalesInsuranceRef AndAlso ids.Contains(x.EmployeeId))
            Store.Delete(GetType(HR.AdditionDeduction), a.AdditionDeductionId)
        Next
    End Sub

End Class
