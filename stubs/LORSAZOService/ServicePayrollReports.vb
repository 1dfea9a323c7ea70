' Part of the replacement for the LORSAZO application server (the real one can't be had here): what is read from a
' month's payroll: the bank letters (from the contracts' pay or from the saved payroll), the employees in the payroll,
' and the month's statistics.
Partial Public Class Service

    Private Shared Function CompanyEmployees(CompanyId As Integer) As Dictionary(Of Integer, HR.Employee)
        Return Store.List(Of HR.Employee)(Function(x) x.CompanyId = CompanyId).ToDictionary(Function(x) x.EmployeeId)
    End Function

    ''' <summary>A bank-letter line of the employee: the bank's code, the IBAN, the amount to transfer and the work-permit salary.</summary>
    Private Shared Function BankLetterLine(e As HR.Employee, NetSalary As Decimal) As HR.EmployeeMini
        Dim bank = LookupValues(Common.LookupTypeEnum.CompanyBank, True).Where(Function(v) v.LookupId = e.BankId).Select(Function(v) v.LookupName).FirstOrDefault()
        Return New HR.EmployeeMini With {.EmployeeId = e.EmployeeId, .EmployeeName = e.EmployeeName, .EmployeeNo = e.EmployeeNo, .IdNumber = e.IdNumber,
            .BankIBAN = If(e.BankIBAN, ""), .BankCode = If(bank, ""), .ContractTypeId = e.ContractTypeId, .IsSponsored = e.IsSponsored, .IsHold = e.IsHold,
            .JoiningDate = e.JoiningDate, .NetSalary = NetSalary, .LegalNetSalary = NetSalary, .WorkPermitSalary = e.WorkPermitSalary}
    End Function

    ''' <summary>
    ''' The salary transfer list of the month from the contracts' pay (as the payroll process generates it), of the
    ''' employees not held; Sponsored -2 takes all, else only the sponsored (1) or the others (0); ContractTypeIds
    ''' (comma-separated) keeps those contract types. MaxMonthlyDeductionApplied marks a pay whose deductions were capped.
    ''' </summary>
    Public Function BankLetter(CompanyId As Integer, UserId As Integer, Year As Integer, Month As Integer, Sponsored As Integer, ContractTypeIds As String) As List(Of HR.EmployeeMini) Implements ISCOBALService.BankLetter
        Dim types = If(ContractTypeIds, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) CInt(x.Trim())).ToList()
        Dim emps = CompanyEmployees(CompanyId)
        Dim res As New List(Of HR.EmployeeMini)
        For Each p In PayrollGenerate(CompanyId, UserId, Year, Month, -1).Where(Function(x) Not x.IsHold)
            Dim e = emps(p.EmployeeId)
            If Sponsored <> -2 AndAlso e.IsSponsored <> (Sponsored = 1) Then Continue For
            If types.Count > 0 AndAlso Not types.Contains(e.ContractTypeId) Then Continue For
            Dim line = BankLetterLine(e, p.NetSalary)
            line.MaxMonthlyDeductionApplied = p.TotalDeduction < p.PayrollItems.Where(Function(i) Store.List(Of HR.TransType)(Function(t) t.TransTypeId = i.TransTypeId AndAlso t.EffectId = 2).Any()).Sum(Function(i) i.Amount)
            res.Add(line)
        Next
        Return res
    End Function

    ''' <summary>The salary transfer list from the month's saved payroll: each employee's net salary, the held left out.</summary>
    Public Function BankLetterFromPayroll(CompanyId As Integer, UserId As Integer, Year As Integer, Month As Integer) As List(Of HR.EmployeeMini) Implements ISCOBALService.BankLetterFromPayroll
        Dim emps = CompanyEmployees(CompanyId)
        Return SavedPayrolls(CompanyId, Year, Month).Where(Function(x) emps.ContainsKey(x.EmployeeId) AndAlso Not x.Payroll.IsHold).
            Select(Function(x) BankLetterLine(emps(x.EmployeeId), x.NetSalary)).OrderBy(Function(x) x.EmployeeName).ToList()
    End Function

    ''' <summary>The company's employees that have a saved payroll.</summary>
    Public Function PayrollEmployees(CompanyId As Integer) As List(Of HR.EmployeeMini) Implements ISCOBALService.PayrollEmployees
        Dim paid = Store.List(Of EmployeePayroll)(Function(x) x.CompanyId = CompanyId).Select(Function(x) x.EmployeeId).Distinct().ToList()
        Return CompanyEmployees(CompanyId).Values.Where(Function(e) paid.Contains(e.EmployeeId)).Select(Function(e) BankLetterLine(e, 0)).ToList()
    End Function

    ''' <summary>The employee's saved payroll, month by month.</summary>
    Public Function EmployeeStatement(EmployeeId As Integer) As List(Of HR.Payroll) Implements ISCOBALService.EmployeeStatement
        Return Store.List(Of EmployeePayroll)(Function(x) x.EmployeeId = EmployeeId).OrderBy(Function(x) x.WKYear * 12 + x.WKMonth).Select(Function(x) x.Payroll).ToList()
    End Function

    ''' <summary>The text of a resource key in the first language, as the client shows it (the key split into words when none is stored).</summary>
    Private Shared Function ResText(Key As String) As String
        Dim r = Store.List(Of LanguageResource)(Function(x) x.LanguageId = 1 AndAlso x.ResKey = Key).FirstOrDefault()
        Return If(r Is Nothing, Text.RegularExpressions.Regex.Replace(Key, "([a-z](?=[A-Z])|[A-Z](?=[A-Z][a-z]))", "$1 "), r.ResValue)
    End Function

    ''' <summary>
    ''' The month's saved payroll counted by contract type, sponsorship, organization unit and project (SType: the
    ''' client's text of each), each with how many of them have an IBAN.
    ''' </summary>
    Public Function PayrollStatistics(CompanyId As Integer, WKYear As Integer, WKMonth As Integer) As List(Of HR.PayrollStatistics) Implements ISCOBALService.PayrollStatistics
        Dim emps = CompanyEmployees(CompanyId)
        Dim rows = SavedPayrolls(CompanyId, WKYear, WKMonth).Where(Function(x) emps.ContainsKey(x.EmployeeId)).Select(Function(x) emps(x.EmployeeId)).ToList()
        Dim ous = Store.List(Of Common.OU)().ToDictionary(Function(o) o.OUId, Function(o) o.OUName)
        Dim contractTypes = LookupValues(Common.LookupTypeEnum.ContractType, True)
        Dim res As New List(Of HR.PayrollStatistics)
        Dim count = Sub(SType As String, Name As Func(Of HR.Employee, String))
                        For Each g In rows.GroupBy(Name).OrderBy(Function(x) x.Key)
                            res.Add(New HR.PayrollStatistics With {.SType = ResText(SType), .EntityName = g.Key, .Total = g.Count(),
                                .WithIBAN = g.Count(Function(e) Not String.IsNullOrEmpty(e.BankIBAN)), .WithoutIBAN = g.Count(Function(e) String.IsNullOrEmpty(e.BankIBAN))})
                        Next
                    End Sub
        count("ContractType", Function(e) If(contractTypes.Where(Function(v) v.LookupId = e.ContractTypeId).Select(Function(v) v.LookupName).FirstOrDefault(), "-"))
        count("Sponsored", Function(e) If(e.IsSponsored, ResText("Yes"), ResText("No")))
        count("OU", Function(e) If(ous.ContainsKey(e.OUId), ous(e.OUId), "-"))
        count("Project", Function(e) If(SavedPayrolls(CompanyId, WKYear, WKMonth).First(Function(x) x.EmployeeId = e.EmployeeId).Payroll.PrimaryProjectName, "-"))
        Return res
    End Function

End Class
