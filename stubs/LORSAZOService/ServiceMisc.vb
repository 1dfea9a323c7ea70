' Part of the replacement for the LORSAZO application server (the real one can't be had here): amounts in words, the
' salaries an employment contract prints, the employee card and the job offer, the letterhead of a report and the
' DMS integration of a table.
Imports LORSAZO.Model.Common

Partial Public Class Service

#Region "Amounts in words"

    Private Shared ReadOnly ArOnes() As String = {"", "واحد", "اثنان", "ثلاثة", "أربعة", "خمسة", "ستة", "سبعة", "ثمانية", "تسعة", "عشرة",
        "أحد عشر", "اثنا عشر", "ثلاثة عشر", "أربعة عشر", "خمسة عشر", "ستة عشر", "سبعة عشر", "ثمانية عشر", "تسعة عشر"}
    Private Shared ReadOnly ArTens() As String = {"", "", "عشرون", "ثلاثون", "أربعون", "خمسون", "ستون", "سبعون", "ثمانون", "تسعون"}
    Private Shared ReadOnly ArHundreds() As String = {"", "مائة", "مائتان", "ثلاثمائة", "أربعمائة", "خمسمائة", "ستمائة", "سبعمائة", "ثمانمائة", "تسعمائة"}
    ''' <summary>Thousand, million, billion, trillion: one, two, three to ten (plural).</summary>
    Private Shared ReadOnly ArScales()() As String = {New String() {"ألف", "ألفان", "آلاف"}, New String() {"مليون", "مليونان", "ملايين"},
        New String() {"مليار", "ملياران", "مليارات"}, New String() {"تريليون", "تريليونان", "تريليونات"}}

    Private Shared Function ArGroup(n As Integer) As String
        Dim parts As New List(Of String)
        If n >= 100 Then parts.Add(ArHundreds(n \ 100))
        n = n Mod 100
        If n >= 20 Then
            parts.Add(If(n Mod 10 > 0, ArOnes(n Mod 10) & " و" & ArTens(n \ 10), ArTens(n \ 10)))
        ElseIf n > 0 Then
            parts.Add(ArOnes(n))
        End If
        Return String.Join(" و", parts)
    End Function

    ''' <summary>A whole number in Arabic words, its groups of thousands joined by "و" (1250: ألف ومائتان وخمسون).</summary>
    Private Shared Function ArWords(n As Decimal) As String
        If n = 0 Then Return "صفر"
        Dim parts As New List(Of String)
        Dim scale As Integer = 0
        While n > 0
            Dim g As Integer = CInt(n Mod 1000)
            If g > 0 Then
                If scale = 0 Then
                    parts.Insert(0, ArGroup(g))
                Else
                    Dim s = ArScales(scale - 1)
                    parts.Insert(0, If(g = 1, s(0), If(g = 2, s(1), ArGroup(g) & " " & If(g <= 10, s(2), s(0)))))
                End If
            End If
            n = Decimal.Truncate(n / 1000)
            scale += 1
        End While
        Return String.Join(" و", parts)
    End Function

    ''' <summary>
    ''' The amount in words in the currency (its places and name): in English as the client's payroll writes it
    ''' ("One Thousand Two Hundred Fifty Kuwaiti Dinar and 500/1000 Only"), in Arabic (En = 2) with the currency's
    ''' Arabic name ("فقط ألف ومائتان وخمسون دينار كويتي و 500/1000 لا غير").
    ''' </summary>
    Public Function CurrencyNumToWordsByCurrencyId(LCCurrencyId As Integer, BasicSalary As Decimal, En As Integer) As String Implements ISCOBALService.CurrencyNumToWordsByCurrencyId
        Dim cur = Store.List(Of Currency)(Function(c) c.CurrencyId = LCCurrencyId).FirstOrDefault()
        If En <> Utility.LanguageEnum.Ar Then Return New NumToWords(BasicSalary, cur).ConvertToEnglish()
        Dim places As Integer = If(cur Is Nothing, 2, cur.DecimalPlaces)
        Dim value As Decimal = Math.Round(Math.Abs(BasicSalary), places, MidpointRounding.AwayFromZero)
        Dim whole As Decimal = Decimal.Truncate(value)
        Dim unit As Long = CLng(10 ^ places)
        Dim fraction As Long = CLng((value - whole) * unit)
        Dim words = If(BasicSalary < 0, "سالب ", "") & ArWords(whole)
        Dim name = If(cur Is Nothing, "", If(String.IsNullOrEmpty(cur.AltCurrencyName), cur.CurrencyName, cur.AltCurrencyName))
        If Not String.IsNullOrEmpty(name) Then words &= " " & name
        If fraction > 0 Then words &= String.Format(" و {0}/{1}", fraction.ToString.PadLeft(places, "0"c), unit)
        Return "فقط " & words & " لا غير"
    End Function

#End Region

#Region "Employment contract"

    ''' <summary>
    ''' The employee that a contract prints, with the salaries of the contract: the basic (its first line) and the gross
    ''' (all its lines). With no such employee, the candidate whose draft contract it is, with the offer's basic salary
    ''' and, with the allowances, its gross. Nothing when neither is stored.
    ''' </summary>
    Public Function EmployeeContractPrint(EmployeeId As Integer, JobOfferId As Integer, CandidateId As Integer) As HR.EmployeeMini Implements ISCOBALService.EmployeeContractPrint
        Dim e = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = EmployeeId).FirstOrDefault()
        If e Is Nothing Then
            Dim c = Store.List(Of HR.Candidate)(Function(x) x.CandidateId = CandidateId).FirstOrDefault()
            If c Is Nothing Then Return Nothing
            Dim offer = Copy(Of HR.EmployeeMini)(CandidateAsEmployee(c))
            offer.BasicSalary = c.BasicSalary
            offer.GrossBasicSalary = c.BasicSalary + c.Allowances
            Return offer
        End If
        Dim lines = If(e.Contracts, New List(Of HR.EmployeeContract))
        Dim mini = Copy(Of HR.EmployeeMini)(e)
        mini.BasicSalary = If(lines.Count = 0, 0D, lines(0).Amount)
        mini.GrossBasicSalary = lines.Sum(Function(c) c.Amount)
        Return mini
    End Function

    ''' <summary>The candidate under the employee's member names, its name as the employee's.</summary>
    Private Shared Function CandidateAsEmployee(c As HR.Candidate) As HR.Employee
        Dim e = Copy(Of HR.Employee)(c)
        e.EmployeeName = c.CandidateName
        Return e
    End Function

    ''' <summary>
    ''' The employee that a contract template's report prints (parameter EmployeeId), as its Employee table; with no such
    ''' employee, the candidate of the draft contract (parameter CandidateId).
    ''' </summary>
    Private Shared Function ContractEmployee(EmployeeId As String, CandidateId As String) As DataTable
        Dim emps = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = CInt(Val(EmployeeId)))
        If emps.Count = 0 Then emps = Store.List(Of HR.Candidate)(Function(x) x.CandidateId = CInt(Val(CandidateId))).Select(AddressOf CandidateAsEmployee).ToList()
        Return RecordsTable(emps)
    End Function

    ''' <summary>
    ''' The employee's card (parameter EmployeeId): its members, the names of its position and unit, and a line with the
    ''' contract's gross salary only when WithSalary is "True".
    ''' </summary>
    Private Shared Function EmployeeCard(EmployeeId As String, WithSalary As String) As DataTable
        Dim emps = Store.List(Of HR.Employee)(Function(x) x.EmployeeId = CInt(Val(EmployeeId)))
        Dim dt = RecordsTable(emps)
        For Each c In {"PositionName", "OUName", "SalaryLine"}
            dt.Columns.Add(c, GetType(String))
        Next
        For i = 0 To emps.Count - 1
            Dim e = emps(i)
            dt.Rows(i)("PositionName") = Store.List(Of HR.Position)(Function(p) p.PositionId = e.PositionId).Select(Function(p) p.PositionName).FirstOrDefault()
            dt.Rows(i)("OUName") = Store.List(Of OU)(Function(o) o.OUId = e.OUId).Select(Function(o) o.OUName).FirstOrDefault()
            If String.Equals(WithSalary, "True", StringComparison.OrdinalIgnoreCase) Then
                dt.Rows(i)("SalaryLine") = "Salary: " & If(e.Contracts, New List(Of HR.EmployeeContract)).Sum(Function(c) c.Amount).ToString("N3")
            End If
        Next
        Return dt
    End Function

    ''' <summary>The candidate's job offer (parameter CandidateId): its members, with the offering company's and the signatory's names.</summary>
    Private Shared Function JobOffer(CandidateId As String) As DataTable
        Dim cands = Store.List(Of HR.Candidate)(Function(x) x.CandidateId = CInt(Val(CandidateId)))
        Dim dt = RecordsTable(cands)
        dt.Columns.Add("CompanyName", GetType(String))
        dt.Columns.Add("SignatoryName", GetType(String))
        For i = 0 To cands.Count - 1
            Dim c = cands(i)
            dt.Rows(i)("CompanyName") = Store.List(Of Company)(Function(x) x.CompanyId = c.OfferCompanyId).Select(Function(x) x.CompanyName).FirstOrDefault()
            dt.Rows(i)("SignatoryName") = Store.List(Of HR.Signatory)(Function(x) x.SignatoryId = c.SignatoryId).Select(Function(x) x.SignatoryName).FirstOrDefault()
        Next
        Return dt
    End Function

#End Region

#Region "Letterheads and DMS"

    ''' <summary>
    ''' The company's letterhead of the report (its file name: the letterhead's report name, or the name of the
    ''' Reports lookup value the letterhead chose); -1 when there is none.
    ''' </summary>
    Public Function LetterHeadIdByReportName(ReportFileName As String, CompanyId As Integer) As Integer Implements ISCOBALService.LetterHeadIdByReportName
        Dim same = Function(a As String) String.Equals(If(a, "").Trim(), If(ReportFileName, "").Trim(), StringComparison.OrdinalIgnoreCase)
        Dim reportIds = LookupValues(LookupTypeEnum.Reports, False).Where(Function(v) same(v.LookupName) OrElse same(v.RefName)).Select(Function(v) v.LookupId).ToList()
        Dim lh = Store.List(Of LetterHead)(Function(x) x.CompanyId = CompanyId AndAlso (same(x.ReportName) OrElse reportIds.Contains(x.ReportId))).FirstOrDefault()
        Return If(lh Is Nothing, -1, lh.LetterHeadId)
    End Function

    ''' <summary>The company's DMS integration of the table; Nothing when it has none.</summary>
    Public Function DMSIntgConfig(CompanyId As Integer, RefName As String) As DMS.DMSIntgConfig Implements ISCOBALService.DMSIntgConfig
        Return Store.List(Of DMS.DMSIntgConfig)(Function(x) x.CompanyId = CompanyId AndAlso String.Equals(x.TableName, RefName, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()
    End Function

#End Region

End Class
