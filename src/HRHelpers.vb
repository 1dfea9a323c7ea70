' Helpers for HR screens. One prints an employment contract: it fetches the template file name and
' the employee's contract data from the service, turns the basic and gross salaries into words in
' English and Arabic, and passes everything to the report as text parameters. Others ask the
' service whether a payroll month is locked, for an employee or for a company. The last refills a
' lookup with the contract templates that fit a contract type. Each helper opens its own service
' proxy and disposes it after its calls.
Imports LORSAZO.Model.Utility

Module HRHelpers

#Region "Print"
    ''' <summary>
    ''' All service calls share one proxy, and the report is shown after it is disposed. Any
    ''' exception, from the service or the report, is shown through SMessage and not rethrown, so
    ''' callers cannot see that the print failed.
    ''' </summary>
    Public Sub EmployeeContractPrint(ContractTemplateId As Integer, EmployeeId As Integer, JobOfferId As Integer, CandidateId As Integer)
        Try
            Dim CTemplateFileName As String = ""
            Dim CBasicSalaryEn As String = ""
            Dim CBasicSalaryAr As String = ""
            Dim CGrossBasicSalaryEn As String = ""
            Dim CGrossBasicSalaryAr As String = ""

            Using proxy As New WCFReference.WCFServiceProvider
                CTemplateFileName = proxy.channel.ContractTemplateRow(ContractTemplateId).FileName
                Dim mini As LORSAZO.Model.HR.EmployeeMini = proxy.channel.EmployeeContractPrint(EmployeeId, JobOfferId, CandidateId)
                ' The salary is formatted to three decimals with thousands separators before
                ' conversion, so 1234.5 is sent as "1,234.500". The currency is always the current
                ' company's LCCurrencyId.
                CBasicSalaryEn = proxy.channel.CurrencyNumToWordsByCurrencyId(PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId, Format(mini.BasicSalary, "###,###.000"), LanguageEnum.En)
                CBasicSalaryAr = proxy.channel.CurrencyNumToWordsByCurrencyId(PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId, Format(mini.BasicSalary, "###,###.000"), LanguageEnum.Ar)
                CGrossBasicSalaryEn = proxy.channel.CurrencyNumToWordsByCurrencyId(PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId, Format(mini.GrossBasicSalary, "###,###.000"), LanguageEnum.En)
                CGrossBasicSalaryAr = proxy.channel.CurrencyNumToWordsByCurrencyId(PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId, Format(mini.GrossBasicSalary, "###,###.000"), LanguageEnum.Ar)
            End Using


            ' Every parameter value is a string; the ids are sent as their ToString text.
            Dim rpt_par_list As New List(Of Model.Common.ReportParameter)

            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "EmployeeId", .ParameterValue = EmployeeId.ToString})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "JobOfferId", .ParameterValue = JobOfferId.ToString})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "CandidateId", .ParameterValue = CandidateId.ToString})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "PrintedBy", .ParameterValue = PublicMdl.CurrentUser.DisplayName})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "BasicSalaryEn", .ParameterValue = CBasicSalaryEn})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "BasicSalaryAr", .ParameterValue = CBasicSalaryAr})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "GrossBasicSalaryEn", .ParameterValue = CGrossBasicSalaryEn})
            rpt_par_list.Add(New Model.Common.ReportParameter With {.ParameterName = "GrossBasicSalaryAr", .ParameterValue = CGrossBasicSalaryAr})
            FReport.Show("Employment Contract", CTemplateFileName, rpt_par_list, FReport.ReportDestination.PrintPreview, "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

#Region "Payroll month"
    ''' <summary>
    ''' Whether the month picked in dtp is locked for the employee's payroll.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsPayrollMonthLocked(dtp As DevExpress.XtraEditors.DateEdit, EmployeeId As Integer) As Boolean
        ' Delegates to the Date overload, so only the year and month of the picked date count.
        Return dtp.DateTime.IsPayrollMonthLocked(EmployeeId)
    End Function

    ''' <summary>
    ''' Whether the month of the date is locked for the employee's payroll.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsPayrollMonthLocked(Month As Date, EmployeeId As Integer) As Boolean
        Using wcf As New WCFReference.WCFServiceProvider
            ' Passes -1 as the company id and looks the row up by year and month only, so any day
            ' of the same month gives the same answer.
            Return wcf.channel.PayrollMonthRow(-1, EmployeeId, Month.Year, Month.Month).IsLocked
        End Using
    End Function

    ''' <summary>
    ''' Whether the month picked in dtp is locked for the company's payroll.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsPayrollMonthLockedByCompany(dtp As DevExpress.XtraEditors.DateEdit, CompanyId As Integer) As Boolean
        Using wcf As New WCFReference.WCFServiceProvider
            ' Mirrors the employee overload with the roles swapped: -1 goes in the employee slot
            ' and the company id is passed.
            Return wcf.channel.PayrollMonthRow(CompanyId, -1, dtp.DateTime.Year, dtp.DateTime.Month).IsLocked
        End Using
    End Function
#End Region

#Region "Contract templates"
    ''' <summary>
    ''' Fills the editor with the company's contract templates that serve the contract type: those that name it among
    ''' their types, or name none; all of them while no type is chosen. A chosen template that doesn't serve is cleared.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Sub FillContractTemplates(ddl As DevExpress.XtraEditors.LookUpEdit, ContractTypeId As Integer)
        Dim lst As WCFInterface.ObjectList
        Using wcf As New WCFReference.WCFServiceProvider
            lst = wcf.channel.ContractTemplateList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False)
        End Using
        ' A template's ContractTypeIds is split on commas and each entry is trimmed and compared
        ' whole with the id's text. For "2, 5", id 5 matches through " 5" becoming "5", while id
        ' 25 matches neither entry.
        Dim fits = lst.Cast(Of Model.HR.ContractTemplate)().Where(Function(t) ContractTypeId <= 0 OrElse String.IsNullOrWhiteSpace(t.ContractTypeIds) OrElse
                                                                     t.ContractTypeIds.Split(","c).Any(Function(x) x.Trim() = CStr(ContractTypeId))).ToList()
        ' The selection is read before the refill so it can be checked against the new list.
        Dim chosen = ddl.EditValueInt
        ddl.FillLookupManual(fits, "TemplateId", "TemplateName")
        ' The old selection is kept only if a fitting template still has that TemplateId.
        If Not fits.Any(Function(t) t.TemplateId = chosen) Then ddl.EditValue = Nothing
    End Sub
#End Region

End Module
