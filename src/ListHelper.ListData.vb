Partial Friend Class ListHelper

    ''' <summary>
    ''' Maps one ListType to exactly one service call and returns what that call yields. There is no
    ''' Case Else, so a ListType without a branch here returns Nothing rather than an empty
    ''' sequence. Callers must check for Nothing before binding or enumerating. Exceptions thrown by
    ''' a service call are not caught here and reach the caller.
    ''' </summary>
    Public Shared Function GetListData(ByVal e As ListArgs) As IEnumerable(Of Object)
        ' List is assigned at most once per call, because Select Case runs only the first Case
        ' that matches e.ListType. If a ListType value were added to two Case clauses, only the
        ' earlier clause would ever run and the later request would never be sent. When the code
        ' reaches End Select, List holds either the result of the single matching service call or
        ' its starting value.
        Dim List As IEnumerable(Of Object) = Nothing

        ' Many Case clauses list more than one ListType value, such as Customer, Customers and
        ' coCustomer, or the eight account values further down. Those values share one request, so
        ' grids opened with different values from the same clause get the same rows for the same
        ' ListArgs. Adding an alias only means adding its value to the matching clause. No new
        ' branch or provider is needed.
        Select Case e.ListType
            ' UserList, like the other lists that take only WithDeleted (Company, Country,
            ' Currency, Role, UOM, Area and similar), sends no company or user. e.CompanyId has no
            ' effect on these requests.
            Case Model.Common.ListType.User, Model.Common.ListType.LKP_USER
                ' Each branch builds its own provider inside Using, so Dispose runs when the
                ' branch ends, even if the service call throws. No provider instance is kept
                ' between calls to this method.
                Using svModel As New WCFReference.WCFServiceProvider
                    ' User and LKP_USER both end up in this single call. WithDeleted is the only
                    ' ListArgs field read, so any ActiveOnly, date range or Param value the caller
                    ' sets is ignored for user lists.
                    List = svModel.channel.UserList(e.WithDeleted)
                End Using
            ' Four ListType values share this branch. Only CompanyId and WithDeleted come from
            ' ListArgs, and the remaining three arguments are constants. Switching a grid between
            ' these four values therefore never changes the request.
            Case Model.Common.ListType.BankAccount, Model.Common.ListType.FinBanks, Model.Common.ListType.Banks, Model.Common.ListType.Bank
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.BankAccountList(e.CompanyId, -1, -1, False, e.WithDeleted)
                End Using
            ' This is the only bank-account branch that reads e.Param1 and e.ActiveOnly. A caller
            ' that needs either of them must use this ListType rather than one of the four values
            ' in the clause above.
            Case Model.Common.ListType.BankAccountByCurrency
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Param1 goes in as the third argument, after the constant 3, and ActiveOnly
                    ' is passed through. The plain BankAccount list above sends -1, -1 and False
                    ' in those places instead, so Param1 and ActiveOnly have no effect there.
                    List = svModel.channel.BankAccountList(e.CompanyId, 3, e.Param1, e.ActiveOnly, e.WithDeleted)
                End Using
            ' Branch shares CompanyList with Company, and no company id is sent. A Branch list is
            ' therefore not narrowed by e.CompanyId in this method, and both values produce the
            ' same request for the same WithDeleted.
            Case Model.Common.ListType.Company, Model.Common.ListType.Branch
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CompanyList(e.WithDeleted)
                End Using
            ' Country, like Currency below, sends only WithDeleted. Nothing is read from PublicMdl
            ' for these lists, so they do not depend on CurrentUser or CurrentLanguage being set.
            Case Model.Common.ListType.Country
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CountryList(e.WithDeleted)
                End Using
            ' This has the same shape as Country: one flag, no company and no PublicMdl access.
            Case Model.Common.ListType.Currency
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CurrencyList(e.WithDeleted)
                End Using
            ' ExchangeList takes only the company and WithDeleted. e.FromDate and e.ToDate are not
            ' sent, so a date range set in ListArgs does not limit the rates fetched here.
            Case Model.Common.ListType.ExchangeRate
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ExchangeList(e.CompanyId, e.WithDeleted)
                End Using
            ' Three ListType values share CustomerList. e.ActiveOnly is forwarded here, as it is
            ' for the Vendor and OU branches, but no date range is sent, so FromDate and ToDate
            ' have no effect on customer lists.
            Case Model.Common.ListType.Customer, Model.Common.ListType.Customers, Model.Common.ListType.coCustomer
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Customer, OU and many record lists below send PublicMdl.CurrentUser.UserId
                    ' along with the company. CurrentUser must be set before any of them is
                    ' requested, or the access throws NullReferenceException.
                    List = svModel.channel.CustomerList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.ActiveOnly, e.WithDeleted)
                End Using
            ' DeleteOrRestoreRecord also takes a LookupTypeId, which defaults to -1, and forwards
            ' it to DeleteOrRestoreRow. A lookup grid can therefore pass the same type id it uses
            ' here for filtering when it deletes or restores rows.
            Case Model.Common.ListType.Lookup
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Lookup is the only list filtered by e.LookupTypeId, and no company is sent.
                    List = svModel.channel.LookupList(e.LookupTypeId, e.WithDeleted)
                End Using
            ' Vendor sends the same company, ActiveOnly and WithDeleted values as Customer, but no
            ' user id. Unlike the Customer branch, it does not touch PublicMdl.CurrentUser, so it
            ' does not throw when no user is set.
            Case Model.Common.ListType.Vendor, Model.Common.ListType.VendorsCRM, Model.Common.ListType.coVendor
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.VendorList(e.CompanyId, e.ActiveOnly, e.WithDeleted)
                End Using
            ' OU and OrgUnit share this call. Its arguments follow CustomerList in order: company,
            ' current user id, ActiveOnly, WithDeleted.
            Case Model.Common.ListType.OU, Model.Common.ListType.OrgUnit
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.OUList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.ActiveOnly, e.WithDeleted)
                End Using
            ' Role sends only WithDeleted. No company, user or language is read for it.
            Case Model.Common.ListType.Role
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.RoleList(e.WithDeleted)
                End Using
            ' Apart from the company taken from CurrentUser, the second argument is a constant -1,
            ' so WithDeleted is the only ListArgs field this branch reads.
            Case Model.Common.ListType.DashboardWidget
                Using svModel As New WCFReference.WCFServiceProvider
                    ' This branch, and JobPost, Candidate, JobOffer, AppointmentWeek and
                    ' ProspectList, take the company from PublicMdl.CurrentUser.CurrentCompany,
                    ' not from e.CompanyId. Setting e.CompanyId therefore has no effect on them.
                    ' CurrentUser and its CurrentCompany must both be non-Nothing, or the member
                    ' access throws NullReferenceException.
                    List = svModel.channel.DashboardWidgetList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, -1, e.WithDeleted)
                End Using
            ' With WithDeleted replaced by a constant, this branch reads no field of e at all, so
            ' every caller sends the same request for the image list.
            Case Model.Common.ListType.Image
                Using svModel As New WCFReference.WCFServiceProvider
                    ' ImageList receives a constant False, so e.WithDeleted has no effect on this
                    ' list.
                    List = svModel.channel.ImageList(False)
                End Using
            ' LogTable and tblTables share this one call. Because the call takes no arguments,
            ' both values give the same request every time.
            Case Model.Common.ListType.LogTable, Model.Common.ListType.tblTables
                Using svModel As New WCFReference.WCFServiceProvider
                    ' LogTableList takes no arguments, so no ListArgs filter applies to this list.
                    List = svModel.channel.LogTableList()
                End Using
            ' Report, like the four published-list branches after it, passes FromDate and ToDate
            ' to the service as they stand. No default range is filled in here, so whatever the
            ' caller left in ListArgs is sent unchanged.
            Case Model.Common.ListType.Report
                Using svModel As New WCFReference.WCFServiceProvider
                    ' The five published lists (Report, Design, Workflow, Webform, Dashboard)
                    ' share PublishList and differ only by the PubllishSource value. The enum is
                    ' referenced by that exact name.
                    List = svModel.channel.PublishList(e.CompanyId, Model.Common.PubllishSource.Report, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Design sends the same company, date range and WithDeleted as Report. Only the
            ' PubllishSource value differs.
            Case Model.Common.ListType.Design
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PublishList(e.CompanyId, Model.Common.PubllishSource.Design, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Workflow uses the shared PublishList shape with PubllishSource.Workflow.
            Case Model.Common.ListType.Workflow
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PublishList(e.CompanyId, Model.Common.PubllishSource.Workflow, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Webform uses the shared PublishList shape with PubllishSource.Webform.
            Case Model.Common.ListType.Webform
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PublishList(e.CompanyId, Model.Common.PubllishSource.Webform, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Dashboard uses the shared PublishList shape with PubllishSource.Dashboard. This is
            ' separate from the DashboardWidget branch, which calls DashboardWidgetList and takes
            ' its company from CurrentUser.
            Case Model.Common.ListType.Dashboard
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PublishList(e.CompanyId, Model.Common.PubllishSource.Dashboard, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' UOM sends only WithDeleted, so the unit list request is the same whatever company is
            ' set in ListArgs.
            Case Model.Common.ListType.UOM
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.UOMList(e.WithDeleted)
                End Using
            ' Cheque books are fetched per company with no date range. Compare ChequePrint below,
            ' which also sends FromDate and ToDate.
            Case Model.Common.ListType.ChequeBook
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ChequeBookList(e.CompanyId, e.WithDeleted)
                End Using
            ' ChequeDesign sends only the company and WithDeleted.
            Case Model.Common.ListType.ChequeDesign
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ChequeDesignList(e.CompanyId, e.WithDeleted)
                End Using
            ' ChequePrint is the only cheque list here that passes e.FromDate and e.ToDate, so it
            ' is the only one where the caller's date range affects the request.
            Case Model.Common.ListType.ChequePrint
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ChequePrintList(e.CompanyId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' LetterHead is company-scoped and sends no user id, so CurrentUser is not read.
            Case Model.Common.ListType.LetterHead
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LetterHeadList(e.CompanyId, e.WithDeleted)
                End Using
            ' Area sends only WithDeleted and is not filtered by company in this method.
            Case Model.Common.ListType.Area
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AreaList(e.WithDeleted)
                End Using
            ' AreaGroup uses the same single-flag call shape as Area.
            Case Model.Common.ListType.AreaGroup
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AreaGroupList(e.WithDeleted)
                End Using
            ' DefaultValueList is scoped only by e.CompanyId and WithDeleted. No user or date
            ' filter is sent.
            Case Model.Common.ListType.Default
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DefaultValueList(e.CompanyId, e.WithDeleted)
                End Using
            ' EmailSetting sends only WithDeleted, so the same request goes out for every company
            ' in ListArgs.
            Case Model.Common.ListType.EmailSetting
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.EmailSettingList(e.WithDeleted)
                End Using
            ' Document calls DocumentListGeneral with the current user id and the date range.
            ' CurrentUser must be set, and DocumentListGeneral is the only document call this
            ' method makes.
            Case Model.Common.ListType.Document
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DocumentListGeneral(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' DocType sends only WithDeleted.
            Case Model.Common.ListType.DocType
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DocTypeList(e.WithDeleted)
                End Using
            ' JobPost sends CurrentCompany's id and WithDeleted but no user id.
            ' CurrentUser.CurrentCompany is therefore the only thing read from PublicMdl here.
            Case Model.Common.ListType.JobPost
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.JobPostList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, e.WithDeleted)
                End Using
            ' Candidate reads both CurrentCompany.CompanyId and UserId from PublicMdl and the date
            ' range from ListArgs. e.CompanyId is not used, so a caller cannot point this list at
            ' another company through ListArgs.
            Case Model.Common.ListType.Candidate
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CandidateList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Holiday sends only WithDeleted, with no company.
            Case Model.Common.ListType.Holiday
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.HolidayList(e.WithDeleted)
                End Using
            Case Model.Common.ListType.AdditionDeduction
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Besides the date range, this list uses RefId and ShowAll from ListArgs.
                    ' HRPayment and HRSettlement also take ShowAll, but not RefId.
                    List = svModel.channel.AdditionDeductionList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.RefId, e.ShowAll, e.WithDeleted)
                End Using
            ' Warning sends the company, the current user id and the date range. Most HR record
            ' lists in this method use this same shape, and all of them need CurrentUser to be
            ' set.
            Case Model.Common.ListType.Warning
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.WarningList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Position and EmpPosition share this company-scoped call, with no user id and no date
            ' range.
            Case Model.Common.ListType.Position, Model.Common.ListType.EmpPosition
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PositionList(e.CompanyId, e.WithDeleted)
                End Using
            ' Each of the seven leave ListType values maps to exactly one hrLeaveType value, here
            ' AnnualLeave. A new kind of leave needs both a Case here and its own hrLeaveType
            ' value.
            Case Model.Common.ListType.AnnualLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.AnnualLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Sick leave differs from the annual branch only in the hrLeaveType value sent.
            Case Model.Common.ListType.SickLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.SickLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Life-insurance leave passes hrLeaveType.LifeInsuranceLeave with the same company,
            ' user and date arguments.
            Case Model.Common.ListType.LifeInsuranceLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.LifeInsuranceLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Paternal leave passes hrLeaveType.PaternalLeave with the same company, user and date
            ' arguments.
            Case Model.Common.ListType.PaternalLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.PaternalLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Maternal leave passes hrLeaveType.MaternalLeave with the same company, user and date
            ' arguments.
            Case Model.Common.ListType.MaternalLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.MaternalLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.AllLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    ' AllLeave passes hrLeaveType.None instead of a specific leave type. Every
                    ' other leave branch passes its own type with the same remaining arguments.
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.None, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' ListType.UnPaidLeave maps to hrLeaveType.UnpaidLeave. Visual Basic identifiers
            ' ignore case, so the different capitals do not matter here.
            Case Model.Common.ListType.UnPaidLeave
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeaveList(e.CompanyId, PublicMdl.CurrentUser.UserId, Model.HR.hrLeaveType.UnpaidLeave, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' ResumeDuty uses the company, current user and date-range shape, so CurrentUser must
            ' be set.
            Case Model.Common.ListType.ResumeDuty
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ResumeDutyList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' In this call ShowAll sits between ToDate and WithDeleted, as it does in
            ' HRSettlement.
            Case Model.Common.ListType.HRPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.HRPaymentList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.ShowAll, e.WithDeleted)
                End Using
            ' GForm sends the company, the current user id and the date range.
            Case Model.Common.ListType.GForm
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.GFormList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' MgrpAllowance is company-scoped with no user id or date range.
            Case Model.Common.ListType.MgrpAllowance
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.MGRPAllowanceList(e.CompanyId, e.WithDeleted)
                End Using
            ' PRSalesIncentive sends only the company and WithDeleted.
            Case Model.Common.ListType.PRSalesIncentive
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PRSalesIncentiveList(e.CompanyId, e.WithDeleted)
                End Using
            ' PRSalesInsurance sends only the company and WithDeleted, like PRSalesIncentive.
            Case Model.Common.ListType.PRSalesInsurance
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PRSalesInsuranceList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.Employee, Model.Common.ListType.EmployeeSimplified
                Using svModel As New WCFReference.WCFServiceProvider
                    ' IIf returns Object, so the Boolean reaches EmployeeList through implicit
                    ' conversion. Only a Param1 of exactly 1 gives True; 0, -1 or any other value
                    ' gives False. The third argument is 0 here, 2 for EmployeeReport and 3 for
                    ' EmployeeReportEditableOnly. Those constants are the only difference between
                    ' the three employee lists.
                    List = svModel.channel.EmployeeList(e.CompanyId, PublicMdl.CurrentUser.UserId, 0, IIf(e.Param1 = 1, True, False), e.WithDeleted)
                End Using
            Case Model.Common.ListType.EmployeeReport
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.EmployeeList(e.CompanyId, PublicMdl.CurrentUser.UserId, 2, IIf(e.Param1 = 1, True, False), e.WithDeleted)
                End Using
            Case Model.Common.ListType.EmployeeReportEditableOnly
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.EmployeeList(e.CompanyId, PublicMdl.CurrentUser.UserId, 3, IIf(e.Param1 = 1, True, False), e.WithDeleted)
                End Using
            ' Loan sends the company, the current user id and the date range.
            Case Model.Common.ListType.Loan
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LoanList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' AttendanceStatus sends only WithDeleted and is not filtered by company.
            Case Model.Common.ListType.AttendanceStatus
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AttendanceStatusList(e.WithDeleted)
                End Using
            ' PunchEnrollment is company-scoped with no user or date filter.
            Case Model.Common.ListType.PunchEnrollment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PunchEnrollmentList(e.CompanyId, e.WithDeleted)
                End Using
            ' Shift is company-scoped with no user or date filter.
            Case Model.Common.ListType.Shift
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ShiftList(e.CompanyId, e.WithDeleted)
                End Using
            ' ShiftEmployee sends the date range but no user id, so CurrentUser is not read in
            ' this branch.
            Case Model.Common.ListType.ShiftEmployee
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ShiftEmployeeList(e.CompanyId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.PRTransType
                Using svModel As New WCFReference.WCFServiceProvider
                    ' TransTypeList also takes PublicMdl.CurrentLanguage.LanguageId, so
                    ' CurrentLanguage must be set before this list is requested.
                    List = svModel.channel.TransTypeList(e.CompanyId, PublicMdl.CurrentLanguage.LanguageId, e.WithDeleted)
                End Using
            ' HRForm sends the company, the current user id and the date range.
            Case Model.Common.ListType.HRForm
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.HRFormList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Signatory sends only the company and WithDeleted.
            Case Model.Common.ListType.Signatory
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.SignatoryList(e.CompanyId, e.WithDeleted)
                End Using
            ' Like JobPost, JobOffer takes the company from CurrentUser.CurrentCompany, so
            ' e.CompanyId has no effect and only WithDeleted comes from ListArgs.
            Case Model.Common.ListType.JobOffer
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.JobOfferList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, e.WithDeleted)
                End Using
            ' PRProject sends the current user id but no date range, so FromDate and ToDate are
            ' ignored.
            Case Model.Common.ListType.PRProject
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PRProjectList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.PRJobRole, Model.Common.ListType.lstHRJobRole
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Param1 is sent between company and WithDeleted, as in the Product list.
                    List = svModel.channel.PRJobRoleList(e.CompanyId, e.Param1, e.WithDeleted)
                End Using
            ' ContractTemplate is company-scoped with no user or date filter.
            Case Model.Common.ListType.ContractTemplate
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ContractTemplateList(e.CompanyId, e.WithDeleted)
                End Using
            ' ProvisionAdjustment sends the company, the current user id and the date range.
            Case Model.Common.ListType.ProvisionAdjustment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ProvisionAdjustmentList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' EvalTemplate sends only the company and WithDeleted.
            Case Model.Common.ListType.EvalTemplate
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.EvalTemplateList(e.CompanyId, e.WithDeleted)
                End Using
            ' EmployeeEval sends the current user id but no date range.
            Case Model.Common.ListType.EmployeeEval
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.EmployeeEvalList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.WithDeleted)
                End Using
            ' CompanyLicense is filtered by e.CompanyId and WithDeleted only.
            Case Model.Common.ListType.CompanyLicense
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CompanyLicenseList(e.CompanyId, e.WithDeleted)
                End Using
            ' Extension is filtered by e.CompanyId and WithDeleted only.
            Case Model.Common.ListType.Extension
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ExtensionList(e.CompanyId, e.WithDeleted)
                End Using
            ' PolicyGeneral is filtered by e.CompanyId and WithDeleted only.
            Case Model.Common.ListType.PolicyGeneral
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PolicyGeneralList(e.CompanyId, e.WithDeleted)
                End Using
            ' ViolationType is a company-scoped setup list, while Violation below also sends the
            ' user id and the date range.
            Case Model.Common.ListType.ViolationType
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ViolationTypeList(e.CompanyId, e.WithDeleted)
                End Using
            ' Violation sends the company, the current user id and the date range.
            Case Model.Common.ListType.Violation
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ViolationList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' PassportTrans sends the company, the current user id and the date range.
            Case Model.Common.ListType.PassportTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PassportTransList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' HRSettlement uses the same argument order as HRPayment, with the date range followed
            ' by ShowAll and WithDeleted.
            Case Model.Common.ListType.HRSettlement
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.HRSettlementList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.ShowAll, e.WithDeleted)
                End Using
            Case Model.Common.ListType.HRFormType
                Using svModel As New WCFReference.WCFServiceProvider
                    ' A constant False is sent ahead of WithDeleted, so only WithDeleted comes
                    ' from ListArgs.
                    List = svModel.channel.HRFormTypeList(False, e.WithDeleted)
                End Using
            ' VHR sends the company, the current user id and the date range, but not SecuredOnly,
            ' unlike VhrType below.
            Case Model.Common.ListType.VHR
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.VhrList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Eight ListType values share this branch, so every account picker or chart opened
            ' with any of them sends the same request for the same ListArgs.
            Case Model.Common.ListType.Account, Model.Common.ListType.GLAccountList, Model.Common.ListType.GLChartAccounts, Model.Common.ListType.GLCashBox,
                 Model.Common.ListType.LedgerAccounts, Model.Common.ListType.Ledger_Account, Model.Common.ListType.Accounts, Model.Common.ListType.GLAccount
                Using svModel As New WCFReference.WCFServiceProvider
                    ' The Account list sends the constant 5 followed by Param1 and Param2. The
                    ' AllAccount variants below send -1 in all three places and fix ActiveOnly at
                    ' False. All three account lists send SecuredOnly, the current user and the
                    ' current language, so PublicMdl.CurrentLanguage must be set as well as
                    ' CurrentUser.
                    List = svModel.channel.AccountList(e.CompanyId,
                                                       5,
                                                       e.Param1, e.Param2, e.ActiveOnly, e.SecuredOnly,
                                                       PublicMdl.CurrentUser.UserId, PublicMdl.CurrentLanguage.LanguageId, e.WithDeleted)
                End Using
            ' e.CompanyId, e.SecuredOnly and e.WithDeleted are the only ListArgs values still
            ' forwarded in this branch.
            Case Model.Common.ListType.AllAccount
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AccountList(e.CompanyId,
                                                       -1,
                                                       -1, -1,
                                                       False, e.SecuredOnly,
                                                       PublicMdl.CurrentUser.UserId, PublicMdl.CurrentLanguage.LanguageId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.AllAccountNoCompany
                Using svModel As New WCFReference.WCFServiceProvider
                    ' -1 is sent in place of e.CompanyId, so the company in ListArgs is never sent
                    ' for this list. That is the only difference from AllAccount. As in
                    ' AllAccount, ActiveOnly is fixed at False and Param1 and Param2 are not used.
                    List = svModel.channel.AccountList(-1,
                                                       -1,
                                                       -1, -1,
                                                       False, e.SecuredOnly,
                                                       PublicMdl.CurrentUser.UserId, PublicMdl.CurrentLanguage.LanguageId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.AccountConsolidation
                Using svModel As New WCFReference.WCFServiceProvider
                    ' The consolidation chart, which belongs to no company.
                    List = svModel.channel.AccountConsolidationList(-1)
                End Using
            ' SubAccount sends the company, ActiveOnly and WithDeleted. No user or language is
            ' read, unlike the account lists above.
            Case Model.Common.ListType.SubAccount
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.SubAccountList(e.CompanyId, e.ActiveOnly, e.WithDeleted)
                End Using
            ' Dimension is company-scoped, while the dimension-value list below is keyed by Param1
            ' instead.
            Case Model.Common.ListType.Dimension
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DimensionList(e.CompanyId, e.WithDeleted)
                End Using
            ' Ledger_Dimension_Value sends neither a company nor WithDeleted. e.Param1 and
            ' e.ActiveOnly are its only inputs, so toggling deleted rows has no effect on this
            ' list.
            Case Model.Common.ListType.Ledger_Dimension_Value
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DimensionValueList(e.Param1, e.ActiveOnly)
                End Using
            ' FiscalYear sends only the company and WithDeleted.
            Case Model.Common.ListType.FiscalYear
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FiscalYearList(e.CompanyId, e.WithDeleted)
                End Using
            ' Label sends only the company and WithDeleted.
            Case Model.Common.ListType.Label
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LabelList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.VhrType
                Using svModel As New WCFReference.WCFServiceProvider
                    ' SecuredOnly is sent before the user id, and ActiveOnly is not sent for this
                    ' list.
                    List = svModel.channel.VhrTypeList(e.CompanyId, e.SecuredOnly, PublicMdl.CurrentUser.UserId, e.WithDeleted)
                End Using
            ' BusinessPlan is company-scoped with no date range.
            Case Model.Common.ListType.BusinessPlan
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.BusinessPlanList(e.CompanyId, e.WithDeleted)
                End Using
            ' CashFlow is company-scoped with no date range.
            Case Model.Common.ListType.CashFlow
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CashFlowList(e.CompanyId, e.WithDeleted)
                End Using
            ' Tax is company-scoped with no date range.
            Case Model.Common.ListType.Tax
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TaxList(e.CompanyId, e.WithDeleted)
                End Using
            ' AgingProfile is company-scoped with no date range.
            Case Model.Common.ListType.AgingProfile
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AgingProfileList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ARInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Invoice-type values (ARInv, ARCR, APInv, APCR, SalesInv, PurchaseInv,
                    ' ReturnCriteria, ReturnSales, ReturnPurchase) go through InvoiceList.
                    ' Payment-type values (ARPmt, APPmt, Bank_Pmt, SalesPmt, PurchasePmt) go
                    ' through PaymentList. A new transaction list has to pick the matching method
                    ' as well as the fnTransType value.
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.ARInv, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Like every InvoiceList and PaymentList branch here, this sends the company and date
            ' range but no user id, so CurrentUser is not read for finance transaction lists.
            Case Model.Common.ListType.ARCNInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.ARCR, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' ARPayment goes through PaymentList, not InvoiceList, with fnTransType.ARPmt.
            Case Model.Common.ListType.ARPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PaymentList(e.CompanyId, Model.Finance.fnTransType.ARPmt, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' APInvoice passes fnTransType.APInv to InvoiceList.
            Case Model.Common.ListType.APInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.APInv, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' APPayment passes fnTransType.APPmt to PaymentList.
            Case Model.Common.ListType.APPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PaymentList(e.CompanyId, Model.Finance.fnTransType.APPmt, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.TransferMoney
                Using svModel As New WCFReference.WCFServiceProvider
                    ' TransferMoney is fetched through PaymentList with fnTransType.Bank_Pmt.
                    List = svModel.channel.PaymentList(e.CompanyId, Model.Finance.fnTransType.Bank_Pmt, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.SalesInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.SalesInv, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.PurchaseInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.PurchaseInv, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ReturnCriteria
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.ReturnCriteria, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ReturnSales
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.ReturnSales, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ReturnPurchase
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.ReturnPurchase, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' APCNInvoice passes fnTransType.APCR, which pairs with ARCR in the ARCNInvoice
            ' branch.
            Case Model.Common.ListType.APCNInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.InvoiceList(e.CompanyId, Model.Finance.fnTransType.APCR, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.SalesPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PaymentList(e.CompanyId, Model.Finance.fnTransType.SalesPmt, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.PurchasePayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PaymentList(e.CompanyId, Model.Finance.fnTransType.PurchasePmt, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' APPRStatus sends only WithDeleted, with no company.
            Case Model.Common.ListType.APPRStatus
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PRStatusList(e.WithDeleted)
                End Using
            Case Model.Common.ListType.APPRRegister
                Using svModel As New WCFReference.WCFServiceProvider
                    ' APPRRegister and APPRPayment share PRTransList and differ only by the
                    ' fnPRTransType value.
                    List = svModel.channel.PRTransList(e.CompanyId, Model.Finance.fnPRTransType.AP, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.APPRPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PRTransList(e.CompanyId, Model.Finance.fnPRTransType.APPayment, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.FAItem
                Using svModel As New WCFReference.WCFServiceProvider
                    ' FAItemList takes WithDeleted before Param1 and Param2, unlike most calls
                    ' here, where WithDeleted comes last. Keep this order when editing the call.
                    List = svModel.channel.FAItemList(e.CompanyId, e.WithDeleted, e.Param1, e.Param2)
                End Using
            ' The fixed-asset setup lists (category, location, posting profile and custodian) are
            ' company-scoped with no date range. FATrans is the only fixed-asset list here that
            ' sends one.
            Case Model.Common.ListType.FACategory
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FACategoryList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.FALocation
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FALocationList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.FAPostProfile
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FAPostProfileList(e.CompanyId, e.WithDeleted)
                End Using
            ' FATrans sends the date range but no user id.
            Case Model.Common.ListType.FATrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FATransList(e.CompanyId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.FACustodian
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FACustodianList(e.CompanyId, e.WithDeleted)
                End Using
            ' Category sends only the company and WithDeleted.
            Case Model.Common.ListType.Category
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CategoryList(e.CompanyId, e.WithDeleted)
                End Using
            ' Product sends e.Param1 between company and WithDeleted, and e.ActiveOnly is not
            ' passed.
            Case Model.Common.ListType.Product
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ProductList(e.CompanyId, e.Param1, e.WithDeleted)
                End Using
            ' Attribute sends only the company and WithDeleted.
            Case Model.Common.ListType.Attribute
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AttributeList(e.CompanyId, e.WithDeleted)
                End Using
            ' AttributeSet sends only the company and WithDeleted.
            Case Model.Common.ListType.AttributeSet
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AttributeSetList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.Warehouse, Model.Common.ListType.StoreHouse
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Argument order here is company, ActiveOnly, SecuredOnly, user, language,
                    ' WithDeleted. It needs both CurrentUser and CurrentLanguage.
                    List = svModel.channel.WarehouseList(e.CompanyId, e.ActiveOnly, e.SecuredOnly, PublicMdl.CurrentUser.UserId, PublicMdl.CurrentLanguage.LanguageId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ReceiveTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    ' All inventory transaction lists share TransList and differ only by
                    ' inTransType. They send company and date range, but no user id.
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Receive, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' Each of the twelve inventory transaction ListType values maps to exactly one
            ' inTransType value, so a new kind of transaction needs a Case here plus its enum
            ' value.
            Case Model.Common.ListType.TransferTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Transfer, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.IssueTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Issue, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.AdjustTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Adjust, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.StockAvailTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.StockAvail, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.OIR
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.OIR, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.HoldTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Hold, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ReturnTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Return, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.RejectTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Reject, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ProductionTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Production, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.ConsumptionTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Consumption, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.DisposeTrans
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.TransList(e.CompanyId, Model.Inventory.inTransType.Dispose, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' PriceList is company-scoped with no date range, unlike the transaction lists above.
            Case Model.Common.ListType.PriceList
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.PriceListList(e.CompanyId, e.WithDeleted)
                End Using
            ' CountSheet is company-scoped with no date range.
            Case Model.Common.ListType.CountSheet
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CountSheetList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.POSSalesInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    ' POSInvoiceList is called with 1 for sales and 3 for sales returns, and
                    ' POSPaymentList with 2 and 4. Each POS list type keeps its own constant, so a
                    ' new POS list needs its own value as well as the right method.
                    List = svModel.channel.POSInvoiceList(e.CompanyId, 1, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.POSSalesPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.POSPaymentList(e.CompanyId, 2, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.POSSalesReturnInvoice
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.POSInvoiceList(e.CompanyId, 3, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.POSSalesReturnPayment
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.POSPaymentList(e.CompanyId, 4, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' POSLocation sends only the company and WithDeleted.
            Case Model.Common.ListType.POSLocation
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.POSLocationList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.POSSession
                Using svModel As New WCFReference.WCFServiceProvider
                    ' WithDeleted is the sixth of seven arguments here, between the constant True
                    ' and the constant False. -1 is passed as the fourth argument. Only company,
                    ' date range and WithDeleted come from ListArgs.
                    List = svModel.channel.POSSessionList(e.CompanyId, e.FromDate, e.ToDate, -1, True, e.WithDeleted, False)
                End Using
            ' AppointmentStatus sends only WithDeleted.
            Case Model.Common.ListType.AppointmentStatus
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AppointmentStatusList(e.WithDeleted)
                End Using
            ' Lead and crLead share this call. It sends the company, the current user id and the
            ' date range, but no RefTypeId or RefId, unlike Activity below.
            Case Model.Common.ListType.Lead, Model.Common.ListType.crLead
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.LeadList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            Case Model.Common.ListType.Activity
                Using svModel As New WCFReference.WCFServiceProvider
                    ' In ActivityList, OpportunityList and QuotationList, WithDeleted comes before
                    ' RefTypeId and RefId. All three also send the current user's id.
                    List = svModel.channel.ActivityList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted, e.RefTypeId, e.RefId)
                End Using
            ' Campaign sends only the company and WithDeleted.
            Case Model.Common.ListType.Campaign
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CampaignList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.Ticket
                Using svModel As New WCFReference.WCFServiceProvider
                    ' TicketList gets no company id and no user id, only the date range, a
                    ' constant True and WithDeleted. e.CompanyId has no effect here.
                    List = svModel.channel.TicketList(e.FromDate, e.ToDate, True, e.WithDeleted)
                End Using
            Case Model.Common.ListType.TicketCategory, Model.Common.ListType.CRMTicketCategory
                Using svModel As New WCFReference.WCFServiceProvider
                    ' Two constant False flags come before the user id. Only e.CompanyId and
                    ' e.WithDeleted come from ListArgs.
                    List = svModel.channel.TicketCategoryList(e.CompanyId, False, False, PublicMdl.CurrentUser.UserId, e.WithDeleted)
                End Using
            ' Competitor sends only the company and WithDeleted.
            Case Model.Common.ListType.Competitor
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.CompetitorList(e.CompanyId, e.WithDeleted)
                End Using
            Case Model.Common.ListType.Opportunity
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.OpportunityList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted, e.RefTypeId, e.RefId)
                End Using
            Case Model.Common.ListType.Quotation
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.QuotationList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted, e.RefTypeId, e.RefId)
                End Using
            Case Model.Common.ListType.SalesOrder
                Using svModel As New WCFReference.WCFServiceProvider
                    ' SalesOrderList receives RefId but not RefTypeId. SalesOrder and SalesReturn
                    ' differ only by the crTransType value.
                    List = svModel.channel.SalesOrderList(e.CompanyId, Model.CRM.crTransType.SalesOrder, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted, e.RefId)
                End Using
            Case Model.Common.ListType.SalesReturn
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.SalesOrderList(e.CompanyId, Model.CRM.crTransType.SalesReturn, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted, e.RefId)
                End Using

            ' DeliveryAgent is company-scoped with no user or date filter.
            Case Model.Common.ListType.DeliveryAgent
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DeliveryAgentList(e.CompanyId, e.WithDeleted)
                End Using
            ' DeliveryOrder is the only delivery list here that sends the current user id and the
            ' date range.
            Case Model.Common.ListType.DeliveryOrder
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DeliveryOrderList(e.CompanyId, PublicMdl.CurrentUser.UserId, e.FromDate, e.ToDate, e.WithDeleted)
                End Using
            ' DeliverySlot sends only the company and WithDeleted.
            Case Model.Common.ListType.DeliverySlot
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DeliverySlotList(e.CompanyId, e.WithDeleted)
                End Using
            ' DeliveryStatus sends only WithDeleted.
            Case Model.Common.ListType.DeliveryStatus
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.DeliveryStatusList(e.WithDeleted)
                End Using
            ' Only WithDeleted comes from ListArgs here, and the company is read from
            ' CurrentUser.CurrentCompany.
            Case Model.Common.ListType.AppointmentWeek
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.AppointmentWeekList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, e.WithDeleted)
                End Using
            ' ProspectList and crProspect share this call, which takes the company from
            ' CurrentUser.CurrentCompany.
            Case Model.Common.ListType.ProspectList, Model.Common.ListType.crProspect
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ProspectList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, e.WithDeleted)
                End Using
            ' Form and AllFormList share FormList and send only WithDeleted, so in this method
            ' AllFormList requests exactly what Form requests.
            Case Model.Common.ListType.Form, Model.Common.ListType.AllFormList
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FormList(e.WithDeleted)
                End Using
            ' FormDrawer and FormsPackageList share FormDrawerList and send only WithDeleted.
            Case Model.Common.ListType.FormDrawer, Model.Common.ListType.FormsPackageList
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.FormDrawerList(e.WithDeleted)
                End Using
            Case Model.Common.ListType.Permission
                Using svModel As New WCFReference.WCFServiceProvider
                    ' -1 is sent as the first argument, and ListArgs supplies only WithDeleted.
                    List = svModel.channel.PermissionList(-1, e.WithDeleted)
                End Using
            ' Job sends only WithDeleted.
            Case Model.Common.ListType.Job
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.JobList(e.WithDeleted)
                End Using
            ' NotfPlan sends only WithDeleted.
            Case Model.Common.ListType.NotfPlan
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.NotfPlanList(e.WithDeleted)
                End Using
            ' Process is the last clause. It sends only WithDeleted, and after it control reaches
            ' End Select with List unchanged when no clause matched.
            Case Model.Common.ListType.Process
                Using svModel As New WCFReference.WCFServiceProvider
                    List = svModel.channel.ProcessList(e.WithDeleted)
                End Using
        End Select


        ' Return runs after the End Using of the chosen branch, so the provider has already been
        ' disposed when the caller gets the list. Whatever is returned has to be usable without an
        ' open channel.
        Return List
    End Function

End Class
