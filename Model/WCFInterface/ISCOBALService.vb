Namespace WCFInterface

    ''' <summary>The application server's contract: one operation per call the client makes.</summary>
    <ServiceContract>
    Public Interface ISCOBALService
        ''' <summary>
        ''' AccountConsolidationList and AccountConsolidationSave exchange the same List(Of
        ''' Finance.AccountMini), so a client can load it for one company, edit it and send the
        ''' whole list back. The Sub is still request-reply, so a server fault surfaces at the call.
        ''' </summary>
        <OperationContract>
        Function AccountConsolidationList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Finance.AccountMini)
        <OperationContract>
        Sub AccountConsolidationSave(ByVal MappingList As List(Of LORSAZO.Model.Finance.AccountMini))
        ''' <summary>
        ''' AccountInfo looks up by an account type id and a Decimal QValue and returns a full
        ''' Finance.Account, while AccountList returns an ObjectList.
        ''' </summary>
        <OperationContract>
        Function AccountInfo(ByVal AccountTypeId As Integer, ByVal QValue As Decimal) As LORSAZO.Model.Finance.Account
        ''' <summary>
        ''' Every parameter is part of the operation's message shape. Renaming, adding or reordering
        ''' one, here or in any operation of this interface, requires client and server to be
        ''' rebuilt together.
        ''' </summary>
        <OperationContract>
        Function AccountList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer, ByVal Arg4 As Integer, ByVal ActiveOnly As Boolean, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' ActivityList, OpportunityList and QuotationList take the same seven parameters in the
        ''' same order, ending with RefTypeId and RefId after the date range and WithDeleted.
        ''' </summary>
        <OperationContract>
        Function ActivityList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList
        ''' <summary>
        ''' AdditionDeductionList, HRPaymentList and HRSettlementList place a ShowAll flag just
        ''' before WithDeleted; AdditionDeductionList also takes a RefId ahead of it.
        ''' </summary>
        <OperationContract>
        Function AdditionDeductionList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal RefId As Integer, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' AdhocExecuteSQLStatement returns an untyped DataTable whose columns come from the query
        ''' text, not from a model class; AdhocRow and AdhocSave handle the stored Common.Adhoc
        ''' record.
        ''' </summary>
        <OperationContract>
        Function AdhocExecuteSQLStatement(ByVal Query As String) As DataTable
        <OperationContract>
        Function AdhocRow(ByVal Id As Integer) As LORSAZO.Model.Common.Adhoc
        ''' <summary>
        ''' Save operations of this shape take the model object ByVal plus a UserId and return an
        ''' Integer. Because the server works on a deserialized copy, nothing it sets on the object
        ''' reaches the caller except through that Integer.
        ''' </summary>
        <OperationContract>
        Function AdhocSave(ByVal Obj As LORSAZO.Model.Common.Adhoc, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AgingProfileList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' AppointmentStatusList, AreaGroupList, AreaList, CountryList, CurrencyList,
        ''' DeliveryStatusList, DocTypeList and several others take WithDeleted alone, with no
        ''' CompanyId.
        ''' </summary>
        <OperationContract>
        Function AppointmentStatusList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AppointmentStatusRow(ByVal Id As Integer) As LORSAZO.Model.CRM.AppointmentStatus
        <OperationContract>
        Function AppointmentStatusSave(ByVal ItemInfo As LORSAZO.Model.CRM.AppointmentStatus, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AppointmentWeekList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AppointmentWeekRow(ByVal Id As Integer) As LORSAZO.Model.CRM.AppointmentWeek
        <OperationContract>
        Function AppointmentWeekSave(ByVal Obj As LORSAZO.Model.CRM.AppointmentWeek, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AreaGroupList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AreaGroupRow(ByVal Id As Integer) As LORSAZO.Model.Common.AreaGroup
        <OperationContract>
        Function AreaGroupSave(ByVal Gr As LORSAZO.Model.Common.AreaGroup, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AreaList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AreaRow(ByVal Id As Integer) As LORSAZO.Model.Common.Area
        <OperationContract>
        Function AreaSave(ByVal LData As LORSAZO.Model.Common.Area, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' Takes a list of HR.Attendance, the type AttendanceReport returns, so report rows can be
        ''' posted with a date range; the Integer result is all it reports back.
        ''' </summary>
        <OperationContract>
        Function AttendancePostToPD(ByVal lst As List(Of LORSAZO.Model.HR.Attendance), ByVal FromDate As Date, ByVal ToDate As Date, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AttendanceReport(ByVal CompanyId As Integer, ByVal ReportType As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal EmployeeId As Integer, ByVal OUId As Integer, ByVal PositionId As Integer) As List(Of LORSAZO.Model.HR.Attendance)
        <OperationContract>
        Function AttendanceRow(ByVal Id As Integer) As LORSAZO.Model.HR.Attendance
        <OperationContract>
        Function AttendanceSave(ByVal Obj As LORSAZO.Model.HR.Attendance, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' AttendanceStatusList returns a typed List(Of HR.AttendanceStatus) rather than the
        ''' ObjectList that many other list operations return.
        ''' </summary>
        <OperationContract>
        Function AttendanceStatusList(ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.HR.AttendanceStatus)
        <OperationContract>
        Function AttendanceStatusRow(ByVal Id As Integer) As LORSAZO.Model.HR.AttendanceStatus
        <OperationContract>
        Function AttendanceStatusSave(ByVal ORow As LORSAZO.Model.HR.AttendanceStatus, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AttributeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AttributeRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Attribute
        <OperationContract>
        Function AttributeSave(ByVal Obj As LORSAZO.Model.Inventory.Attribute, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' AttributeSetAttributeList and AttributeValueSave use List(Of Inventory.Attribute), while
        ''' AttributeValueRow returns a product's values as a DataTable, so reading and writing
        ''' attribute values use different shapes.
        ''' </summary>
        <OperationContract>
        Function AttributeSetAttributeList(ByVal AttributeSetId As Integer) As List(Of LORSAZO.Model.Inventory.Attribute)
        <OperationContract>
        Function AttributeSetList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function AttributeSetRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.AttributeSet
        <OperationContract>
        Function AttributeSetSave(ByVal OAttributeSet As LORSAZO.Model.Inventory.AttributeSet, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function AttributeValueRow(ByVal ProductId As Integer) As DataTable
        <OperationContract>
        Sub AttributeValueSave(ByVal ProductId As Integer, ByVal Attributes As List(Of LORSAZO.Model.Inventory.Attribute))
        ''' <summary>
        ''' Authenticate returns a full Common.User from the username, EncPassword, company and
        ''' client details. AuthenticatePinCode needs only PinCode and CompanyId and returns the
        ''' smaller Common.UserMini.
        ''' </summary>
        <OperationContract>
        Function Authenticate(ByVal Username As String, ByVal EncPassword As String, ByVal CompanyId As Integer, ByVal IPAddress As String, ByVal ClientAppCode As String, ByVal ClientVersion As String, ByVal IsMultiSessionAllowed As Boolean, ByVal LangId As Integer) As LORSAZO.Model.Common.User
        <OperationContract>
        Function AuthenticatePinCode(ByVal PinCode As String, ByVal CompanyId As Integer) As LORSAZO.Model.Common.UserMini
        <OperationContract>
        Function AvailableStockValue(ByVal CompanyId As Integer, ByVal AsOfDate As Date, ByVal ByWarehouse As Boolean) As List(Of LORSAZO.Model.Inventory.Item)
        <OperationContract>
        Function BankAccountList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' BankLetter and BankLetterFromPayroll both take a company, user, Year and Month and
        ''' return HR.EmployeeMini lists. Only BankLetter adds Sponsored as an Integer and
        ''' ContractTypeIds as a String rather than a list.
        ''' </summary>
        <OperationContract>
        Function BankLetter(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal Sponsored As Integer, ByVal ContractTypeIds As String) As List(Of LORSAZO.Model.HR.EmployeeMini)
        <OperationContract>
        Function BankLetterFromPayroll(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini)
        ''' <summary>
        ''' BusinessPlanItemCompare takes two Date values, FromMonth and ToMonth, where the payroll
        ''' operations take Year and Month integers.
        ''' </summary>
        <OperationContract>
        Function BusinessPlanItemCompare(ByVal CompanyId As Integer, ByVal FromMonth As Date, ByVal ToMonth As Date) As List(Of LORSAZO.Model.Finance.BusinessPlanItemCompare)
        <OperationContract>
        Function BusinessPlanList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function BusinessPlanRow(ByVal Id As Integer) As LORSAZO.Model.Finance.BusinessPlan
        <OperationContract>
        Function BusinessPlanSave(ByVal Obj As LORSAZO.Model.Finance.BusinessPlan, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CampaignList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CampaignRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Campaign
        <OperationContract>
        Function CampaignSave(ByVal VCampaign As LORSAZO.Model.CRM.Campaign, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CandidateList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CandidateRow(ByVal Id As Integer) As LORSAZO.Model.HR.Candidate
        <OperationContract>
        Function CandidateSave(ByVal Obj As LORSAZO.Model.HR.Candidate, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CashFlowList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' CategoryList returns a typed List(Of Inventory.Category) rather than an ObjectList;
        ''' CategoryRow and CategorySave round-trip a single Category.
        ''' </summary>
        <OperationContract>
        Function CategoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Inventory.Category)
        <OperationContract>
        Function CategoryRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Category
        <OperationContract>
        Function CategorySave(ByVal Cat As LORSAZO.Model.Inventory.Category, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' ChangePassword takes the current, new and confirmation passwords but no user or company
        ''' id. Like EmployeePortalRegister and PasswordRecoveryRequest, it answers with a
        ''' Common.ReturnInfo.
        ''' </summary>
        <OperationContract>
        Function ChangePassword(ByVal CurrentPassword As String, ByVal NewPassword As String, ByVal ConfirmPassword As String) As LORSAZO.Model.Common.ReturnInfo
        ''' <summary>
        ''' UpdateInfo is ByRef, so WCF carries it both ways: the server's value comes back in the
        ''' reply and replaces the caller's variable, alongside the String the function returns.
        ''' </summary>
        <OperationContract>
        Function CheckForUpdates(ByVal LocalVersion As String, ByRef UpdateInfo As String) As String
        ''' <summary>
        ''' ChequeBookItemListAvailable returns Common.ChequeBookItem objects for a company, while
        ''' ChequeBookRow and ChequeBookSave handle a whole Common.ChequeBook.
        ''' </summary>
        <OperationContract>
        Function ChequeBookItemListAvailable(ByVal CompanyId As Integer, ByVal Arg2 As Integer) As List(Of LORSAZO.Model.Common.ChequeBookItem)
        <OperationContract>
        Function ChequeBookList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ChequeBookRow(ByVal Id As Integer) As LORSAZO.Model.Common.ChequeBook
        <OperationContract>
        Function ChequeBookSave(ByVal Obj As LORSAZO.Model.Common.ChequeBook, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function ChequeDepositList(ByVal Currency As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowDeposited As Boolean) As List(Of LORSAZO.Model.Finance.ChequeDeposit)
        ''' <summary>
        ''' Ids is one String rather than a list; ChequePrintSaveStatus, CompanyClone and
        ''' AssociateSave pass their ids the same way.
        ''' </summary>
        <OperationContract>
        Sub ChequeDepositStatusChange(ByVal Ids As String, ByVal IsAccountCredit As Boolean)
        <OperationContract>
        Function ChequeDesignList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ChequeDesignRow(ByVal DesignId As Integer) As LORSAZO.Model.Common.ChequeDesign
        <OperationContract>
        Function ChequeDesignSave(ByVal Obj As LORSAZO.Model.Common.ChequeDesign, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function ChequePrintList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ChequePrintRow(ByVal Id As Integer) As LORSAZO.Model.Common.ChequePrint
        <OperationContract>
        Function ChequePrintSave(ByVal Obj As LORSAZO.Model.Common.ChequePrint, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' ChequePrintSaveStatus takes a single Common.PrintChequeStatus with the Ids String, while
        ''' ChequePrintSave sends a full ChequePrint and returns an Integer.
        ''' </summary>
        <OperationContract>
        Sub ChequePrintSaveStatus(ByVal Ids As String, ByVal PrintChequeStatus As LORSAZO.Model.Common.PrintChequeStatus, ByVal UserId As Integer)
        <OperationContract>
        Sub CompanyClone(ByVal QValue As Integer, ByVal ToCompanyId As Integer, ByVal Ids As String)
        <OperationContract>
        Function CompanyCloneList(ByVal ToCompanyId As Integer) As List(Of LORSAZO.Model.Common.CompanyClone)
        ''' <summary>
        ''' The operation name goes into each message's action, so renaming CompanyeSave, or any
        ''' member here, changes what clients must call.
        ''' </summary>
        <OperationContract>
        Function CompanyeSave(ByVal Obj As LORSAZO.Model.Common.Company, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CompanyLicenseList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CompanyLicenseReport(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Doctype As Integer) As List(Of LORSAZO.Model.HR.CompanyLicense)
        <OperationContract>
        Function CompanyLicenseRow(ByVal Id As Integer) As LORSAZO.Model.HR.CompanyLicense
        <OperationContract>
        Function CompanyLicenseSave(ByVal Obj As LORSAZO.Model.HR.CompanyLicense, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CompanyList(ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' CompanyListByUser returns List(Of Common.CompanyMini) for a UserId, whereas CompanyList
        ''' takes only WithDeleted and returns an ObjectList.
        ''' </summary>
        <OperationContract>
        Function CompanyListByUser(ByVal UserId As Integer) As List(Of LORSAZO.Model.Common.CompanyMini)
        <OperationContract>
        Function CompanyRow(ByVal Id As Integer, ByVal LanguageId As Integer, ByVal Arg3 As Boolean, ByVal Arg4 As Boolean) As LORSAZO.Model.Common.Company
        <OperationContract>
        Function CompetitorList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CompetitorRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Competitor
        <OperationContract>
        Function CompetitorSave(ByVal SatutoryBoard As LORSAZO.Model.CRM.Competitor, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' ConfigList and ConfigSave exchange the whole BindingList(Of Common.Config) for a
        ''' company, while ConfigValue fetches one value as a String by ConfigTypeName and
        ''' CompanyId.
        ''' </summary>
        <OperationContract>
        Function ConfigList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.Config)
        <OperationContract>
        Sub ConfigSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.Config), ByVal UserId As Integer)
        <OperationContract>
        Function ConfigValue(ByVal ConfigTypeName As String, ByVal CompanyId As Integer) As String
        ''' <summary>
        ''' ContactList, crScheduleList, EmailInfo, SignatureRow, SettlementInvoice, ScheduleList
        ''' and AccessRoleIds address a record by a RefName string plus an Integer RefId rather than
        ''' a typed key.
        ''' </summary>
        <OperationContract>
        Function ContactList(ByVal RefName As String, ByVal RefId As Integer, ByVal Arg3 As Boolean) As List(Of LORSAZO.Model.Common.Contact)
        ''' <summary>
        ''' ContactSave sends the whole list with a UserId and returns nothing, so the caller learns
        ''' of a failure only through a fault.
        ''' </summary>
        <OperationContract>
        Sub ContactSave(ByVal Contacts As List(Of LORSAZO.Model.Common.Contact), ByVal UserId As Integer)
        <OperationContract>
        Function ContractTemplateList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ContractTemplateRow(ByVal ContractTemplateId As Integer) As LORSAZO.Model.HR.ContractTemplate
        <OperationContract>
        Function ContractTemplateSave(ByVal Obj As LORSAZO.Model.HR.ContractTemplate, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CountryList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CountryRow(ByVal Id As Integer) As LORSAZO.Model.Common.Country
        <OperationContract>
        Function CountrySave(ByVal Row As LORSAZO.Model.Common.Country, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function CountSheetList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function CountSheetRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.CountSheet
        <OperationContract>
        Function CountSheetSave(ByVal Obj As LORSAZO.Model.Inventory.CountSheet, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' crScheduleList and crScheduleSave use CRM.Schedule, while ScheduleList and ScheduleSave
        ''' use Finance.Schedule; the two types share a short name, and only the full names here
        ''' keep them apart.
        ''' </summary>
        <OperationContract>
        Function crScheduleList(ByVal RefName As String, ByVal RefId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.CRM.Schedule)
        <OperationContract>
        Sub crScheduleSave(ByVal Schedule As System.ComponentModel.BindingList(Of LORSAZO.Model.CRM.Schedule), ByVal UserId As Integer)
        <OperationContract>
        Function CurrencyList(ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' Takes the amount as a Decimal plus an Integer named En, and returns the text as a
        ''' String.
        ''' </summary>
        <OperationContract>
        Function CurrencyNumToWordsByCurrencyId(ByVal LCCurrencyId As Integer, ByVal BasicSalary As Decimal, ByVal En As Integer) As String
        <OperationContract>
        Function CurrencyRow(ByVal LCCurrencyId As Integer) As LORSAZO.Model.Common.Currency
        <OperationContract>
        Function CustomerList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' DashboardList, DashboardRow and DashboardSave carry Common.Dashboard, while
        ''' DashboardWidgetExecute returns an untyped DataTable for one WidgetId, company, user and
        ''' date range.
        ''' </summary>
        <OperationContract>
        Function DashboardList(ByVal UserId As Integer, ByVal Arg2 As Boolean) As List(Of LORSAZO.Model.Common.Dashboard)
        <OperationContract>
        Function DashboardRow(ByVal DashboardId As Integer) As LORSAZO.Model.Common.Dashboard
        <OperationContract>
        Function DashboardSave(ByVal Obj As LORSAZO.Model.Common.Dashboard, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function DashboardWidgetExecute(ByVal WidgetId As Integer, ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable
        <OperationContract>
        Function DashboardWidgetList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Common.DashboardWidget)
        <OperationContract>
        Function DashboardWidgetRow(ByVal WidgetId As Integer) As LORSAZO.Model.Common.DashboardWidget
        <OperationContract>
        Function DefaultValueList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' DefaultValueRow takes two more Integers beside the id, unlike the id-only Row
        ''' operations.
        ''' </summary>
        <OperationContract>
        Function DefaultValueRow(ByVal Id As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer) As LORSAZO.Model.Common.DefaultValue
        <OperationContract>
        Function DefaultValueSave(ByVal Item As LORSAZO.Model.Common.DefaultValue, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' DeleteOrRestoreIsValid answers with a String for a ListType and RecordId.
        ''' DeleteOrRestoreRow also returns a message through the ByRef ValidateMsg alongside its
        ''' Integer, and adds LookupTypeId, PKColumnName and IsDeleted.
        ''' </summary>
        <OperationContract>
        Function DeleteOrRestoreIsValid(ByVal ListType As LORSAZO.Model.Common.ListType, ByVal RecordId As Integer) As String
        <OperationContract>
        Function DeleteOrRestoreRow(ByVal ListType As LORSAZO.Model.Common.ListType, ByVal LookupTypeId As Integer, ByVal PKColumnName As String, ByVal RecordId As Integer, ByRef ValidateMsg As String, ByVal IsDeleted As Boolean) As Integer
        <OperationContract>
        Function DeliveryAgentList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DeliveryAgentRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliveryAgent
        <OperationContract>
        Function DeliveryAgentSave(ByVal ORow As LORSAZO.Model.CRM.DeliveryAgent, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' DeliveryOrderList takes company, user, FromDate, ToDate and WithDeleted in that order,
        ''' the same shape as CandidateList, LeadList, LoanList and VhrList.
        ''' </summary>
        <OperationContract>
        Function DeliveryOrderList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DeliveryOrderRow(ByVal DeliveryOrderId As Integer) As LORSAZO.Model.CRM.DeliveryOrder
        <OperationContract>
        Function DeliverySlotList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DeliverySlotRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliverySlot
        <OperationContract>
        Function DeliverySlotSave(ByVal Row As LORSAZO.Model.CRM.DeliverySlot, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function DeliveryStatusList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DeliveryStatusRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliveryStatus
        <OperationContract>
        Function DeliveryStatusSave(ByVal Ct As LORSAZO.Model.CRM.DeliveryStatus, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' DimensionDetailed and DimensionSummary share the company, Dimension, Currency,
        ''' LCExchRate and date range. Detailed adds NonPosted and GroupBy and returns
        ''' Finance.FDimensionValue; Summary puts a GLLevelEnum before NonPosted and returns
        ''' Finance.AccountBalance.
        ''' </summary>
        <OperationContract>
        Function DimensionDetailed(ByVal CompanyId As Integer, ByVal Dimension As Integer, ByVal Currency As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal NonPosted As Boolean, ByVal GroupBy As Integer) As List(Of LORSAZO.Model.Finance.FDimensionValue)
        <OperationContract>
        Function DimensionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Finance.FDimension)
        ''' <summary>
        ''' Returns a BindingList of Finance.ObjectDimension, the element type
        ''' POSLocation.Dimensions holds, while DimensionList returns Finance.FDimension.
        ''' </summary>
        <OperationContract>
        Function DimensionListEntry(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.ObjectDimension)
        <OperationContract>
        Function DimensionRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FDimension
        <OperationContract>
        Function DimensionSave(ByVal Obj As LORSAZO.Model.Finance.FDimension, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function DimensionSummary(ByVal CompanyId As Integer, ByVal Dimension As Integer, ByVal Currency As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal GLLevel As LORSAZO.Model.Finance.GLLevelEnum, ByVal NonPosted As Boolean) As List(Of LORSAZO.Model.Finance.AccountBalance)
        <OperationContract>
        Function DimensionValueList(ByVal DimensionId As Integer, ByVal Arg2 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.FDimensionValue)
        <OperationContract>
        Function DMSIntgConfig(ByVal CompanyId As Integer, ByVal RefName As String) As LORSAZO.Model.DMS.DMSIntgConfig
        ''' <summary>
        ''' DocNumList and DocNumSave move the whole BindingList(Of Common.DocNum), and the save
        ''' returns nothing. DocNumRow and DocNumSaveRow handle one DocNum and return an Integer.
        ''' </summary>
        <OperationContract>
        Function DocNumList(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.DocNum)
        <OperationContract>
        Sub DocNumSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.DocNum), ByVal UserId As Integer)
        <OperationContract>
        Function DocNumRow(ByVal Id As Integer) As LORSAZO.Model.Common.DocNum
        <OperationContract>
        Function DocNumSaveRow(ByVal Obj As LORSAZO.Model.Common.DocNum, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function DocTypeList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DocTypeRow(ByVal Id As Integer) As LORSAZO.Model.DMS.DocType
        <OperationContract>
        Function DocTypeSave(ByVal Status As LORSAZO.Model.DMS.DocType, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' DocumentFile returns a whole file as one Byte() inside a single message, so its size is
        ''' bounded by the receiving binding's message-size and array limits.
        ''' </summary>
        <OperationContract>
        Function DocumentFile(ByVal DocId As Integer, ByVal CompanyId As Integer, ByVal RefName As String, ByVal DMSId As Integer, ByVal RepPath As String, ByVal DMSFileId As String) As Byte()
        ''' <summary>
        ''' DocumentListBulkDownload takes RefIds as a String with a DocTypeId and returns
        ''' DMS.Document entries.
        ''' </summary>
        <OperationContract>
        Function DocumentListBulkDownload(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal RefName As String, ByVal RefIds As String, ByVal DocTypeId As Integer) As List(Of LORSAZO.Model.DMS.Document)
        <OperationContract>
        Function DocumentListCheckFileExists(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.DMS.Document)
        <OperationContract>
        Function DocumentListGeneral(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function DocumentRow(ByVal DocId As Integer) As LORSAZO.Model.DMS.Document
        ''' <summary>
        ''' DocumentSaveList sends the document tree as a list, the repository and reference
        ''' details, DMS.DMSMetaData tags and ResultStr ByVal; the returned String is the only text
        ''' that comes back.
        ''' </summary>
        <OperationContract>
        Function DocumentSaveList(ByVal TreeList As List(Of LORSAZO.Model.DMS.Document), ByVal RepositoryPath As String, ByVal DMSId As Integer, ByVal CompanyId As Integer, ByVal RefName As String, ByVal RefId As Integer, ByVal ResultStr As String, ByVal Tags As List(Of LORSAZO.Model.DMS.DMSMetaData), ByVal UserId As Integer) As String
        ''' <summary>
        ''' DocumentValidate returns a DMS.Document for a DocTypeId and DocName rather than a
        ''' Boolean.
        ''' </summary>
        <OperationContract>
        Function DocumentValidate(ByVal DocTypeId As Integer, ByVal DocName As String) As LORSAZO.Model.DMS.Document
        <OperationContract>
        Function EmailInfo(ByVal RefName As String, ByVal RefId As Integer) As LORSAZO.Model.Common.Email
        <OperationContract>
        Function EmailSettingList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function EmailValidationList(ByVal CompanyId As Integer, ByVal Arg2 As String) As List(Of LORSAZO.Model.Common.EmailValidation)
        <OperationContract>
        Sub EmailValidationSave(ByVal CompanyId As Integer, ByVal Arg2 As String, ByVal IsValidated As List(Of LORSAZO.Model.Common.EmailValidation))
        ''' <summary>
        ''' EmployeeChangeCompany is a Sub taking the employee, target CompanyId, PositionId, OUId
        ''' and acting UserId, and it returns nothing.
        ''' </summary>
        <OperationContract>
        Sub EmployeeChangeCompany(ByVal EmployeeId As Integer, ByVal CompanyId As Integer, ByVal PositionId As Integer, ByVal OUId As Integer, ByVal UserId As Integer)
        ''' <summary>
        ''' EmployeeContractPrint takes an EmployeeId, JobOfferId and CandidateId together and
        ''' returns an HR.EmployeeMini.
        ''' </summary>
        <OperationContract>
        Function EmployeeContractPrint(ByVal EmployeeId As Integer, ByVal JobOfferId As Integer, ByVal CandidateId As Integer) As LORSAZO.Model.HR.EmployeeMini
        <OperationContract>
        Function EmployeeEvalList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function EmployeeList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Arg3 As Integer, ByVal Param1 As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function EmployeePortalRegister(ByVal Email As String, ByVal IdNumber As String) As LORSAZO.Model.Common.ReturnInfo
        <OperationContract>
        Function EmployeeRow(ByVal Id As Integer) As LORSAZO.Model.HR.Employee
        <OperationContract>
        Function EmployeeSave(ByVal Obj As LORSAZO.Model.HR.Employee, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' EmployeeStatement returns List(Of HR.Payroll) for one EmployeeId, the element type
        ''' PayrollList and PayrollGenerate also return.
        ''' </summary>
        <OperationContract>
        Function EmployeeStatement(ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.Payroll)
        ''' <summary>
        ''' EmployeeSettlementReport takes two dates, AtDate and AtDate2, and IsDischarged as an
        ''' Integer rather than a Boolean.
        ''' </summary>
        <OperationContract>
        Function EmployeeSettlementReport(ByVal CompanyId As Integer, ByVal AtDate As Date, ByVal AtDate2 As Date, ByVal IsDischarged As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini)
        <OperationContract>
        Function EvalTemplateList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' ExceptionList filters by a FromDate and ToDate, and ExceptionSave is a Sub that takes
        ''' the object alone.
        ''' </summary>
        <OperationContract>
        Function ExceptionList(ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg3 As Boolean) As List(Of LORSAZO.Model.Utility.utException)
        <OperationContract>
        Function ExceptionRow(ByVal ExceptionId As Integer) As LORSAZO.Model.Utility.utException
        <OperationContract>
        Sub ExceptionSave(ByVal UtException As LORSAZO.Model.Utility.utException)
        ''' <summary>
        ''' Exchange returns a Common.Exchange for a company, CurrencyId, LCCurrencyId and VhrDate,
        ''' the same type ExchangeRow returns by id.
        ''' </summary>
        <OperationContract>
        Function Exchange(ByVal CompanyId As Integer, ByVal CurrencyId As Integer, ByVal LCCurrencyId As Integer, ByVal VhrDate As Date) As LORSAZO.Model.Common.Exchange
        <OperationContract>
        Function ExchangeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ExchangeRow(ByVal Id As Integer) As LORSAZO.Model.Common.Exchange
        <OperationContract>
        Function ExchangeSave(ByVal O As LORSAZO.Model.Common.Exchange, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' Exists receives PKColumnName and ValidateColumnName as Strings, with the value to test
        ''' and CurrentRecordId, and answers with a Boolean.
        ''' </summary>
        <OperationContract>
        Function Exists(ByVal ListType As LORSAZO.Model.Common.ListType, ByVal PKColumnName As String, ByVal ValidateColumnName As String, ByVal ValidateColumnValue As String, ByVal CurrentRecordId As Integer) As Boolean
        <OperationContract>
        Function ExtensionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ExtensionRow(ByVal Id As Integer) As LORSAZO.Model.HR.Extension
        <OperationContract>
        Function ExtensionSave(ByVal DRow As LORSAZO.Model.HR.Extension, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function FACategoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function FACategoryRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FACategory
        <OperationContract>
        Function FACategorySave(ByVal Obj As LORSAZO.Model.Finance.FACategory, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function FACustodianList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function FACustodianRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FACustodian
        <OperationContract>
        Function FACustodianSave(ByVal Obj As LORSAZO.Model.Finance.FACustodian, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' FAItemCountStatusReset and FAItemCountStatusSave are Subs: the first takes only a
        ''' company and user, the second a List(Of Finance.FAItem).
        ''' </summary>
        <OperationContract>
        Sub FAItemCountStatusReset(ByVal CompanyId As Integer, ByVal UserId As Integer)
        <OperationContract>
        Sub FAItemCountStatusSave(ByVal Lst As List(Of LORSAZO.Model.Finance.FAItem), ByVal UserId As Integer)
        <OperationContract>
        Function FAItemCustodyByRefType(ByVal FACustodian As Integer, ByVal Id As Integer) As List(Of LORSAZO.Model.Finance.FAItemCustody)
        ''' <summary>
        ''' Param1 and Param2 are Optional with -1. VB compiles the default into each calling site,
        ''' so callers built against this interface pass -1 when they omit them.
        ''' </summary>
        <OperationContract>
        Function FAItemList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean, Optional ByVal Param1 As Integer = -1, Optional ByVal Param2 As Integer = -1) As List(Of LORSAZO.Model.Finance.FAItem)
        <OperationContract>
        Function FAItemReport(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithZeroSoldDisposed As Boolean) As List(Of LORSAZO.Model.Finance.FAItem)
        ''' <summary>
        ''' FAItemRow takes a Long id and FAItemSave returns a Long, unlike the Integer ids of the
        ''' other Row and Save pairs here, so code carrying these ids must keep them as Long.
        ''' </summary>
        <OperationContract>
        Function FAItemRow(ByVal Id As Long) As LORSAZO.Model.Finance.FAItem
        <OperationContract>
        Function FAItemSave(ByVal Obj As LORSAZO.Model.Finance.FAItem, ByVal UserId As Integer) As Long
        <OperationContract>
        Function FALocationList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' FAPeriodicDeprc, FAPeriodicDeprcVhr and FAPeriodicDeprcTaken share CompanyId, Year and
        ''' Month, and the last two add a PeriodicId String. FAPeriodicDeprcVhr also takes a
        ''' PostProfile and returns a BindingList(Of Finance.VoucherItem); FAPeriodicDeprcTaken adds
        ''' Year2, Month2 and a VhrId.
        ''' </summary>
        <OperationContract>
        Function FAPeriodicDeprc(ByVal CompanyId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.Finance.FAItemDeprc)
        <OperationContract>
        Sub FAPeriodicDeprcTaken(ByVal CompanyId As Integer, ByVal PeriodicId As String, ByVal Year As Integer, ByVal Month As Integer, ByVal Year2 As Integer, ByVal Month2 As Integer, ByVal VhrId As Integer)
        <OperationContract>
        Function FAPeriodicDeprcVhr(ByVal CompanyId As Integer, ByVal PeriodicId As String, ByVal Year As Integer, ByVal Month As Integer, ByVal PostProfile As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.VoucherItem)
        <OperationContract>
        Function FAPostProfileList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function FAPostProfileRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FAPostProfile
        ''' <summary>
        ''' FAPostProfileRowByCompany returns one Finance.FAPostProfile for a company instead of by
        ''' the profile's own id.
        ''' </summary>
        <OperationContract>
        Function FAPostProfileRowByCompany(ByVal CompanyId As Integer) As LORSAZO.Model.Finance.FAPostProfile
        <OperationContract>
        Function FAPostProfileSave(ByVal Obj As LORSAZO.Model.Finance.FAPostProfile, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function FATransList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' FiscalPeriodStatus returns a plain Integer, not an enum, for a company and VhrDate.
        ''' </summary>
        <OperationContract>
        Function FiscalPeriodStatus(ByVal CompanyId As Integer, ByVal VhrDate As Date) As Integer
        <OperationContract>
        Function FiscalYearList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function FormDrawerList(ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' FormDrawerMenu returns Utility.utForm entries, not FormDrawer objects.
        ''' </summary>
        <OperationContract>
        Function FormDrawerMenu(ByVal LanguageId As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Boolean) As List(Of LORSAZO.Model.Utility.utForm)
        <OperationContract>
        Function FormDrawerRow(ByVal Id As Integer) As LORSAZO.Model.Utility.FormDrawer
        <OperationContract>
        Function FormDrawerSave(ByVal ORow As LORSAZO.Model.Utility.FormDrawer, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' FormFavoriteList takes the Utility.FavoriteType enum itself, while each FormFavorite it
        ''' returns holds that value as the Integer FavoriteTypeId.
        ''' </summary>
        <OperationContract>
        Function FormFavoriteList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal LanguageId As Integer, ByVal FavType As LORSAZO.Model.Utility.FavoriteType) As List(Of LORSAZO.Model.Utility.FormFavorite)
        ''' <summary>
        ''' FormFavoriteMoveUpDown takes Direction as a plain Integer, whereas VhrNavigate uses
        ''' Common.NavigateEnum.
        ''' </summary>
        <OperationContract>
        Sub FormFavoriteMoveUpDown(ByVal ItemId As Integer, ByVal Direction As Integer, ByVal UserId As Integer)
        <OperationContract>
        Sub FormFavoriteSave(ByVal FrmFavorite As LORSAZO.Model.Utility.FormFavorite, ByVal UserId As Integer)
        <OperationContract>
        Function FormList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function FormRow(ByVal Id As Integer) As LORSAZO.Model.Utility.utForm
        <OperationContract>
        Function FormSave(ByVal Form As LORSAZO.Model.Utility.utForm, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' GetFastReportBytes and GetFastReportPDFBytes take identical parameters and both return
        ''' Byte(). GetFastReportBytesForDesign and SaveFastReport name a report by the same
        ''' ReportFilename and ReportFolderName pair, so bytes read for design can be written back
        ''' under that pair.
        ''' </summary>
        <OperationContract>
        Function GetFastReportBytes(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal CompanyId As Integer, ByVal DisplayName As String, ByVal Params As List(Of LORSAZO.Model.Common.ReportParameter)) As Byte()
        <OperationContract>
        Function GetFastReportBytesForDesign(ByVal ReportFilename As String, ByVal ReportFolderName As String) As Byte()
        <OperationContract>
        Function GetFastReportPDFBytes(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal CompanyId As Integer, ByVal DisplayName As String, ByVal Params As List(Of LORSAZO.Model.Common.ReportParameter)) As Byte()
        ''' <summary>
        ''' GetLORSAZOLicenseInfo and GetServerTime take no arguments and return Common model
        ''' objects.
        ''' </summary>
        <OperationContract>
        Function GetLORSAZOLicenseInfo() As LORSAZO.Model.Common.LORSAZOLicenseInfo
        ''' <summary>
        ''' GetQBText turns a ListType and an Integer value into a String, while QuickLookup takes a
        ''' String value with a ListType and company and returns a Common.QuickSearchResult.
        ''' </summary>
        <OperationContract>
        Function GetQBText(ByVal ListType As LORSAZO.Model.Common.ListType, ByVal QBValue As Integer) As String
        <OperationContract>
        Function GetServerTime() As LORSAZO.Model.Common.SystemDateTime
        <OperationContract>
        Function GFormList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' HasPermission takes only a PermissionCode, with no user or company among its parameters.
        ''' </summary>
        <OperationContract>
        Function HasPermission(ByVal PermissionCode As String) As Boolean
        <OperationContract>
        Function HolidayList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function HolidayRow(ByVal Id As Integer) As LORSAZO.Model.HR.Holiday
        <OperationContract>
        Function HolidaySave(ByVal Obj As LORSAZO.Model.HR.Holiday, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function HRFormList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function HRFormTypeList(ByVal Arg1 As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function HRFormTypeRow(ByVal Id As Integer) As LORSAZO.Model.HR.HRFormType
        <OperationContract>
        Function HRFormTypeSave(ByVal Data As LORSAZO.Model.HR.HRFormType, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function HRPaymentList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function HRPaymentRow(ByVal Id As Integer) As LORSAZO.Model.HR.HRPayment
        <OperationContract>
        Function HRPaymentSave(ByVal Obj As LORSAZO.Model.HR.HRPayment, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function HRSettlementList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function HRSettlementRow(ByVal Id As Integer) As LORSAZO.Model.HR.HRSettlement
        <OperationContract>
        Function HRSettlementSave(ByVal Obj As LORSAZO.Model.HR.HRSettlement, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' HRSettlementCalculate and LeaveCalculate take the object ByVal and return another of the
        ''' same type. The argument is not changed over WCF, so callers must use the returned
        ''' object.
        ''' </summary>
        <OperationContract>
        Function HRSettlementCalculate(ByVal Obj As LORSAZO.Model.HR.HRSettlement) As LORSAZO.Model.HR.HRSettlement
        <OperationContract>
        Sub HRSettlementStatusSave(ByVal Id As Integer, ByVal StatusId As Integer, ByVal UserId As Integer)
        <OperationContract>
        Function ImageList(ByVal Arg1 As Boolean) As List(Of LORSAZO.Model.Common.IImage)
        <OperationContract>
        Function ImageRow(ByVal Id As Integer) As LORSAZO.Model.Common.IImage
        <OperationContract>
        Function ImageSave(ByVal O As LORSAZO.Model.Common.IImage, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' InAdvancePayments returns HR.AdditionDeduction objects for a company, user and date
        ''' range.
        ''' </summary>
        <OperationContract>
        Function InAdvancePayments(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.HR.AdditionDeduction)
        ''' <summary>
        ''' IncomeStatement takes its companies as one String, CompanyIds, beside a
        ''' MasterCOACompanyId, exchange rate and DimensionValue, and returns Finance.AccountBalance
        ''' lines as DimensionSummary does.
        ''' </summary>
        <OperationContract>
        Function IncomeStatement(ByVal CompanyIds As String, ByVal MasterCOACompanyId As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal DimensionValue As Integer, ByVal NonPosted As Boolean) As List(Of LORSAZO.Model.Finance.AccountBalance)
        ''' <summary>
        ''' InvoiceList, InvoiceRow and InvoiceSave use Model.Finance.Invoice and select with a
        ''' Finance.fnTransType, while the POSInvoice operations use the separate Model.POS.Invoice.
        ''' </summary>
        <OperationContract>
        Function InvoiceList(ByVal CompanyId As Integer, ByVal FnTransType As LORSAZO.Model.Finance.fnTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function InvoiceRow(ByVal InvoiceId As Integer) As LORSAZO.Model.Finance.Invoice
        ''' <summary>
        ''' Inv is ByRef, so when the reply arrives the server's invoice replaces the caller's
        ''' variable. Other references the client held to the old object, such as a bound grid,
        ''' still point to the old one.
        ''' </summary>
        <OperationContract>
        Function InvoiceSave(ByRef Inv As LORSAZO.Model.Finance.Invoice, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' InvoiceUnPost is a Sub with a Cancel flag and returns nothing.
        ''' </summary>
        <OperationContract>
        Sub InvoiceUnPost(ByVal InvoiceId As Integer, ByVal UserId As Integer, ByVal Cancel As Boolean)
        <OperationContract>
        Function ItemExpiryReport(ByVal CompanyId As Integer, ByVal SelectedWarehouseId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.Inventory.Item)
        ''' <summary>
        ''' ItemIsValidSN answers True or False for a product and serial number; ProductInfo also
        ''' accepts a SerialNo among its lookup keys.
        ''' </summary>
        <OperationContract>
        Function ItemIsValidSN(ByVal ProductId As Integer, ByVal SerialNo As String) As Boolean
        <OperationContract>
        Function JobList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function JobOfferList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function JobPostList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function JobPostRow(ByVal Id As Integer, ByVal Arg2 As String) As LORSAZO.Model.HR.JobPost
        <OperationContract>
        Function JobPostSave(ByVal Obj As LORSAZO.Model.HR.JobPost, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' Only Job's DataMember properties cross the wire through JobRow and JobSave; its
        ''' NextScheduleDateTime method runs on whichever side holds the object.
        ''' </summary>
        <OperationContract>
        Function JobRow(ByVal Id As Integer) As LORSAZO.Model.Utility.Job
        <OperationContract>
        Function JobSave(ByVal Obj As LORSAZO.Model.Utility.Job, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function LabelList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function LabelRow(ByVal Id As Integer) As LORSAZO.Model.Finance.fnLabel
        <OperationContract>
        Function LabelSave(ByVal FnLabel As LORSAZO.Model.Finance.fnLabel, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' LanguageRow takes LangId as a plain Integer rather than a LanguageEnum.
        ''' </summary>
        <OperationContract>
        Function LanguageRow(ByVal LangId As Integer) As LORSAZO.Model.Common.Language
        <OperationContract>
        Function LeadList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' LeaveList filters with an HR.hrLeaveType enum placed between UserId and the date range.
        ''' </summary>
        <OperationContract>
        Function LeaveList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal HrLeaveType As LORSAZO.Model.HR.hrLeaveType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function LeaveRow(ByVal Id As Integer) As LORSAZO.Model.HR.Leave
        <OperationContract>
        Function LeaveSave(ByVal Obj As LORSAZO.Model.HR.Leave, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function LeaveCalculate(ByVal Obj As LORSAZO.Model.HR.Leave) As LORSAZO.Model.HR.Leave
        ''' <summary>
        ''' LeaveNonResumed and LeavesAffectingDifferentMonth return lists of HR.Leave, the type
        ''' that LeaveRow, LeaveSave and LeaveCalculate use.
        ''' </summary>
        <OperationContract>
        Function LeaveNonResumed(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Arg3 As Integer, ByVal Arg4 As Integer, ByVal IncludeDischarged As Boolean) As List(Of LORSAZO.Model.HR.Leave)
        ''' <summary>
        ''' LeavePlanList takes OU, Project and JobRole ids with a date range and returns a typed
        ''' List(Of HR.LeavePlan).
        ''' </summary>
        <OperationContract>
        Function LeavePlanList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal OU As Integer, ByVal Project As Integer, ByVal JobRole As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.HR.LeavePlan)
        <OperationContract>
        Function LeavePlanRow(ByVal Id As Integer) As LORSAZO.Model.HR.LeavePlan
        <OperationContract>
        Function LeavePlanSave(ByVal Obj As LORSAZO.Model.HR.LeavePlan, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function LeavesAffectingDifferentMonth(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.Leave)
        ''' <summary>
        ''' LetterHeadIdByReportName maps a report file name and company to an Integer.
        ''' </summary>
        <OperationContract>
        Function LetterHeadIdByReportName(ByVal ReportFileName As String, ByVal CompanyId As Integer) As Integer
        <OperationContract>
        Function LetterHeadList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function LetterHeadRow(ByVal Id As Integer) As LORSAZO.Model.Common.LetterHead
        <OperationContract>
        Function LetterHeadSave(ByVal OLetterHead As LORSAZO.Model.Common.LetterHead, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function LoanList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' LogList keys by a TableName String and RefId, and LogTableChildrenList also keys by
        ''' table name.
        ''' </summary>
        <OperationContract>
        Function LogList(ByVal TableName As String, ByVal RefId As Integer) As List(Of LORSAZO.Model.Common.Log)
        <OperationContract>
        Function LogTableChildrenList(ByVal TableName As String) As List(Of LORSAZO.Model.Common.LogTable)
        <OperationContract>
        Function LogTableList() As ObjectList
        <OperationContract>
        Function LogTableRow(ByVal Id As Integer) As LORSAZO.Model.Common.LogTable
        <OperationContract>
        Function LogTableSave(ByVal Obj As LORSAZO.Model.Common.LogTable, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' AccessRoleIds returns role ids as one String, and AccessSave takes them back in the same
        ''' String form with RefName and RefId, so the value can round-trip unchanged.
        ''' </summary>
        <OperationContract>
        Function AccessRoleIds(ByVal RefName As String, ByVal RefId As Integer) As String
        <OperationContract>
        Sub AccessSave(ByVal RefName As String, ByVal RefId As Integer, ByVal RoleIds As String, ByVal UserId As Integer)
        ''' <summary>
        ''' AssociateList returns Common.Lookup entries for an AssociateType and RefId with an
        ''' Associated flag, and AssociateSave writes ids back as one String.
        ''' </summary>
        <OperationContract>
        Function AssociateList(ByVal SType As LORSAZO.Model.Common.AssociateType, ByVal RefId As Integer, ByVal Associated As Boolean) As List(Of LORSAZO.Model.Common.Lookup)
        <OperationContract>
        Sub AssociateSave(ByVal SType As LORSAZO.Model.Common.AssociateType, ByVal RefId As Integer, ByVal Ids As String, ByVal UserId As Integer)
        ''' <summary>
        ''' LookupList, LookupDataList, LookupRow and LookupSave all start with LookupTypeId;
        ''' LookupSave takes no UserId.
        ''' </summary>
        <OperationContract>
        Function LookupList(ByVal LookupTypeId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Common.Lookup)
        <OperationContract>
        Function LookupDataList(ByVal LookupTypeId As Integer, ByVal Param1 As Integer, ByVal Param2 As Integer, ByVal Param3 As String) As List(Of LORSAZO.Model.Common.Lookup)
        <OperationContract>
        Function LookupRow(ByVal LookupTypeId As Integer, ByVal Id As Integer) As LORSAZO.Model.Common.Lookup
        <OperationContract>
        Function LookupSave(ByVal LookupTypeId As Integer, ByVal Lookup As LORSAZO.Model.Common.Lookup) As Integer
        <OperationContract>
        Function LookupTypeList(ByVal Arg1 As Boolean) As List(Of LORSAZO.Model.Common.LookupType)
        ''' <summary>
        ''' The four LORSAZOAgent operations take no arguments and each returns a String.
        ''' </summary>
        <OperationContract>
        Function LORSAZOAgentReStart() As String
        <OperationContract>
        Function LORSAZOAgentStart() As String
        <OperationContract>
        Function LORSAZOAgentStatus() As String
        <OperationContract>
        Function LORSAZOAgentStop() As String
        <OperationContract>
        Function MGRPAllowanceList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function MGRPAllowanceRow(ByVal Id As Integer) As LORSAZO.Model.HR.MGRPAllowance
        <OperationContract>
        Function MGRPAllowanceSave(ByVal ORow As LORSAZO.Model.HR.MGRPAllowance, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' ErrMsg is ByRef, so the server's message comes back in that variable beside the Integer
        ''' result; PunchMigrationList returns HR.PunchMigration entries.
        ''' </summary>
        <OperationContract>
        Function MigratePunches(ByRef ErrMsg As String) As Integer
        <OperationContract>
        Function NotfPlanList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function NotfPlanRow(ByVal Id As Integer) As LORSAZO.Model.Utility.NotfPlan
        ''' <summary>
        ''' Obj is ByRef, so the plan the server returns replaces the caller's NotfPlan, including a
        ''' new PlanItems list; handlers attached to the old BindingList stay on the old one.
        ''' </summary>
        <OperationContract>
        Function NotfPlanSave(ByRef Obj As LORSAZO.Model.Utility.NotfPlan, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' NotificationReport takes a Today parameter, so the caller chooses the reference date.
        ''' </summary>
        <OperationContract>
        Function NotificationReport(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Today As Date) As List(Of LORSAZO.Model.Utility.Notification)
        <OperationContract>
        Function OpportunityList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList
        <OperationContract>
        Function OrgChartList(ByVal CompanyId As Integer, ByVal Today As Date) As List(Of LORSAZO.Model.HR.OrgChart)
        ''' <summary>
        ''' OUCosting takes OU ids as one String and returns HR.Employee objects for a Year and
        ''' Month.
        ''' </summary>
        <OperationContract>
        Function OUCosting(ByVal CompanyId As Integer, ByVal OUIds As String, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.Employee)
        ''' <summary>
        ''' OUList and OUListByUser both return List(Of Common.OU); the second filters by OUTypeId
        ''' and RoleTypeId instead of ActiveOnly and WithDeleted.
        ''' </summary>
        <OperationContract>
        Function OUList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Common.OU)
        <OperationContract>
        Function OUListByUser(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal OUTypeId As Integer, ByVal RoleTypeId As Integer) As List(Of LORSAZO.Model.Common.OU)
        <OperationContract>
        Function OURow(ByVal Id As Integer) As LORSAZO.Model.Common.OU
        <OperationContract>
        Function OUSave(ByVal Obj As LORSAZO.Model.Common.OU, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PassportTransList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' PasswordRecoveryRequest and PublishSend each take a WCFServiceURL String from the
        ''' caller.
        ''' </summary>
        <OperationContract>
        Function PasswordRecoveryRequest(ByVal Username As String, ByVal WCFServiceURL As String) As LORSAZO.Model.Common.ReturnInfo
        <OperationContract>
        Function PaymentList(ByVal CompanyId As Integer, ByVal FnTransType As LORSAZO.Model.Finance.fnTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PaymentRow(ByVal Id As Integer) As LORSAZO.Model.Finance.Payment
        <OperationContract>
        Function PaymentSave(ByVal Obj As LORSAZO.Model.Finance.Payment, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' PaymentPostSetupList and PaymentPostSetupSaveList exchange a whole BindingList(Of
        ''' Finance.PaymentPostSetup), and the save returns nothing.
        ''' </summary>
        <OperationContract>
        Function PaymentPostSetupList(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.PaymentPostSetup)
        <OperationContract>
        Sub PaymentPostSetupSaveList(ByVal PP As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.PaymentPostSetup), ByVal UserId As Integer)
        ''' <summary>
        ''' PayrollDelete, PayrollGenerate, PayrollList, PayrollMonthLock, PayrollMonthSave,
        ''' PayrollPostToHRPayments, PayrollStatistics and PayrollUnPostAll all take CompanyId,
        ''' WKYear and WKMonth; PayrollDelete and PayrollGenerate also take an EmployeeId.
        ''' </summary>
        <OperationContract>
        Sub PayrollDelete(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal EmployeeId As Integer, ByVal CurrentUserId As Integer)
        <OperationContract>
        Function PayrollEmployees(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini)
        <OperationContract>
        Function PayrollGenerate(ByVal CompanyId As Integer, ByVal CurrentUserId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.Payroll)
        ''' <summary>
        ''' PayrollGenerateByProject keys by ProjectId rather than company and, like
        ''' PayrollProjectGenerate, names its period PayrollYear and a month instead of WKYear and
        ''' WKMonth.
        ''' </summary>
        <OperationContract>
        Function PayrollGenerateByProject(ByVal ProjectId As Integer, ByVal UserId As Integer, ByVal PayrollYear As Integer, ByVal IntPayrollMonth As Integer) As List(Of LORSAZO.Model.HR.Payroll)
        ''' <summary>
        ''' PayrollGenerateOfEmployee takes twelve positional scalars. Several Integer day counts
        ''' sit side by side, so swapping two of them compiles without error.
        ''' </summary>
        <OperationContract>
        Function PayrollGenerateOfEmployee(ByVal EmployeeId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal GrossLeavesSalary As Decimal, ByVal GrossANDSalary As Decimal, ByVal WorkingDays As Integer, ByVal MonthWorkingDays As Integer, ByVal ADWorkingDays As Integer, ByVal NonWorkingDays As Integer, ByVal StatusId As Integer, ByVal IncludeInAdvanceInPayroll As Boolean, ByVal CCTypeId As Integer) As LORSAZO.Model.HR.Payroll
        <OperationContract>
        Function PayrollList(ByVal CompanyId As Integer, ByVal CurrentUserId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As List(Of LORSAZO.Model.HR.Payroll)
        ''' <summary>
        ''' PayrollListOfEmployee returns one HR.Payroll for a ContractTypeId, EmployeeId and month.
        ''' </summary>
        <OperationContract>
        Function PayrollListOfEmployee(ByVal ContractTypeId As Integer, ByVal EmployeeId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As LORSAZO.Model.HR.Payroll
        <OperationContract>
        Sub PayrollMonthLock(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal IsLocked As Boolean)
        <OperationContract>
        Function PayrollMonthRow(ByVal CompanyId As Integer, ByVal EmployeeId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As LORSAZO.Model.HR.PayrollMonth
        <OperationContract>
        Sub PayrollMonthSave(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer)
        <OperationContract>
        Function PayrollPostToHRPayments(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PayrollProjectGenerate(ByVal EmployeeId As Integer, ByVal PayrollYear As Integer, ByVal PayrollMonth As Integer) As List(Of LORSAZO.Model.HR.PayrollProject)
        ''' <summary>
        ''' PayrollSave is a Sub taking one HR.Payroll with company, year and month passed
        ''' separately, and it returns nothing.
        ''' </summary>
        <OperationContract>
        Sub PayrollSave(ByVal Payroll As LORSAZO.Model.HR.Payroll, ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal CurrentUserId As Integer)
        <OperationContract>
        Function PayrollStatistics(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As List(Of LORSAZO.Model.HR.PayrollStatistics)
        <OperationContract>
        Function PayrollUnPostAll(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' PeriodicClosing is a Sub that takes a FiscalPeriodId and AccountId.
        ''' </summary>
        <OperationContract>
        Sub PeriodicClosing(ByVal FiscalPeriodId As Integer, ByVal AccountId As Integer)
        ''' <summary>
        ''' PermissionList returns a typed List(Of Utility.Permission) for a ModuleId, a field each
        ''' Permission also carries.
        ''' </summary>
        <OperationContract>
        Function PermissionList(ByVal ModuleId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Utility.Permission)
        <OperationContract>
        Function PermissionRow(ByVal Id As Integer) As LORSAZO.Model.Utility.Permission
        <OperationContract>
        Function PermissionSave(ByVal OPermission As LORSAZO.Model.Utility.Permission, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PermissionsByUser(ByVal CompanyId As Integer, ByVal UserId As Integer) As List(Of LORSAZO.Model.Utility.PermissionCache)
        <OperationContract>
        Function PolicyGeneralList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PolicyGeneralRow(ByVal Id As Integer, ByVal Arg2 As Integer) As LORSAZO.Model.HR.PolicyGeneral
        ''' <summary>
        ''' PolicyGeneralSave is a Sub, so unlike the Integer-returning saves it gives the caller no
        ''' result; PolicyGeneralRow takes an extra Integer beside the id.
        ''' </summary>
        <OperationContract>
        Sub PolicyGeneralSave(ByVal Obj As LORSAZO.Model.HR.PolicyGeneral, ByVal UserId As Integer)
        ''' <summary>
        ''' POSCounterRowByMachineGUID looks up by a String, while POSCounter holds MachineId as an
        ''' Integer.
        ''' </summary>
        <OperationContract>
        Function POSCounterRowByMachineGUID(ByVal MachineGUID As String) As LORSAZO.Model.POS.POSCounter
        ''' <summary>
        ''' POSInvoiceDelete returns a Boolean and takes the invoice id and user directly, without a
        ''' ListType as DeleteOrRestoreRow needs.
        ''' </summary>
        <OperationContract>
        Function POSInvoiceDelete(ByVal InvoiceId As Integer, ByVal UserId As Integer) As Boolean
        <OperationContract>
        Function POSInvoiceList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' POSInvoiceRow takes InvoiceId as its second parameter, after another Integer.
        ''' </summary>
        <OperationContract>
        Function POSInvoiceRow(ByVal Arg1 As Integer, ByVal InvoiceId As Integer) As LORSAZO.Model.POS.Invoice
        ''' <summary>
        ''' Inv is ByVal here, unlike InvoiceSave, so the caller's POS.Invoice is not updated; only
        ''' the Integer comes back, and a later POSInvoiceRow reads the stored state.
        ''' </summary>
        <OperationContract>
        Function POSInvoiceSave(ByVal Inv As LORSAZO.Model.POS.Invoice, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' POSInvoicesPending filters by POSId, CounterId and SessionId, the same three ids a
        ''' POS.Session carries.
        ''' </summary>
        <OperationContract>
        Function POSInvoicesPending(ByVal POSId As Integer, ByVal CounterId As Integer, ByVal SessionId As Integer) As List(Of LORSAZO.Model.POS.Invoice)
        <OperationContract>
        Function PositionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PositionRow(ByVal Id As Integer) As LORSAZO.Model.HR.Position
        <OperationContract>
        Function PositionSave(ByVal C As LORSAZO.Model.HR.Position, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' POSLocationList, POSLocationRow and POSLocationSave round-trip POS.POSLocation with its
        ''' POSCounters and Dimensions as data members.
        ''' </summary>
        <OperationContract>
        Function POSLocationList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function POSLocationRow(ByVal Id As Integer) As LORSAZO.Model.POS.POSLocation
        <OperationContract>
        Function POSLocationSave(ByVal Obj As LORSAZO.Model.POS.POSLocation, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' POSPaymentAllocationList returns POS.PaymentAllocation entries for an invoice and
        ''' customer, while POSPaymentAllocationSave writes one allocation as three scalars and
        ''' returns nothing.
        ''' </summary>
        <OperationContract>
        Function POSPaymentAllocationList(ByVal Arg1 As Integer, ByVal InvoiceId As Integer, ByVal CustomerId As Integer) As List(Of LORSAZO.Model.POS.PaymentAllocation)
        <OperationContract>
        Sub POSPaymentAllocationSave(ByVal PaymentId As Integer, ByVal InvoiceId As Integer, ByVal Allocated As Decimal)
        ''' <summary>
        ''' POSPaymentList has the same parameter shape as POSInvoiceList: company, another Integer,
        ''' date range and WithDeleted.
        ''' </summary>
        <OperationContract>
        Function POSPaymentList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function POSPaymentRow(ByVal Id As Integer) As LORSAZO.Model.POS.Payment
        ''' <summary>
        ''' POSPaymentSave takes POS.Payment ByVal, so its PaymentItems reach the server but the
        ''' caller's object is not updated.
        ''' </summary>
        <OperationContract>
        Function POSPaymentSave(ByVal Pym As LORSAZO.Model.POS.Payment, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' POSResourceList returns POS.Resource with an inline Photo, while ResourceList returns
        ''' the separate Utility.Resource type.
        ''' </summary>
        <OperationContract>
        Function POSResourceList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean) As List(Of LORSAZO.Model.POS.Resource)
        ''' <summary>
        ''' POSSessionByUser takes only a CounterId and returns a POS.Session; POSSessionOpen builds
        ''' one from POSId, CounterId, OpenAmount and OpenNote.
        ''' </summary>
        <OperationContract>
        Function POSSessionByUser(ByVal CounterId As Integer) As LORSAZO.Model.POS.Session
        ''' <summary>
        ''' POSSessionClose is a Sub that takes the Session ByVal, so closing leaves the caller's
        ''' Session object unchanged.
        ''' </summary>
        <OperationContract>
        Sub POSSessionClose(ByVal PosSession As LORSAZO.Model.POS.Session)
        <OperationContract>
        Function POSSessionInfo(ByVal SessionId As Integer) As List(Of LORSAZO.Model.POS.PaymentMethod)
        <OperationContract>
        Function POSSessionList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg4 As Integer, ByVal Arg5 As Boolean, ByVal WithDeleted As Boolean, ByVal Arg7 As Boolean) As ObjectList
        <OperationContract>
        Function POSSessionOpen(ByVal POSId As Integer, ByVal CounterId As Integer, ByVal OpenAmount As Decimal, ByVal OpenNote As String) As LORSAZO.Model.POS.Session
        <OperationContract>
        Function POSSessionRow(ByVal Id As Integer) As LORSAZO.Model.POS.Session
        ''' <summary>
        ''' PRCalDayList, PRCalDayTempList and PRCalMonthList share ProjectId, Year, Month and
        ''' EmployeeId. Their saves take the project, year and month with a whole list, and
        ''' PRCalDayTempDelete takes project, year and month only.
        ''' </summary>
        <OperationContract>
        Function PRCalDayList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalDay)
        <OperationContract>
        Sub PRCalDaySave(ByVal Project_id As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal AttStatusId As List(Of LORSAZO.Model.HR.PRCalDay), ByVal UserId As Integer)
        <OperationContract>
        Sub PRCalDayTempDelete(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer)
        <OperationContract>
        Function PRCalDayTempList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalDayTemp)
        ''' <summary>
        ''' PRCalDayTempSave names its period FiscalYear and FiscalMonth, while PRCalDayTempList
        ''' uses Year and Month.
        ''' </summary>
        <OperationContract>
        Sub PRCalDayTempSave(ByVal ProjectId As Integer, ByVal FiscalYear As Integer, ByVal FiscalMonth As Integer, ByVal AttStatusId As List(Of LORSAZO.Model.HR.PRCalDayTemp), ByVal UserId As Integer)
        <OperationContract>
        Function PRCalMonthList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalMonth)
        <OperationContract>
        Sub PRCalMonthSave(ByVal Project_id As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal CalMonths As List(Of LORSAZO.Model.HR.PRCalMonth), ByVal UserId As Integer)
        ''' <summary>
        ''' PREmployeeJobRoleSave takes a whole BindingList(Of HR.PREmployeeJobRole) and returns one
        ''' Integer; ProjectCosting returns the same element type for projects passed as a String.
        ''' </summary>
        <OperationContract>
        Function PREmployeeJobRoleList(ByVal EmployeeId As Integer, ByVal JobRoleId As Integer, ByVal ProjectId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.HR.PREmployeeJobRole)
        <OperationContract>
        Function PREmployeeJobRoleSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.HR.PREmployeeJobRole), ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PriceListList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PriceListRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.PriceList
        <OperationContract>
        Function PriceListSave(ByVal Obj As LORSAZO.Model.Inventory.PriceList, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PRJobRoleList(ByVal CompanyId As Integer, ByVal Param1 As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRJobRoleRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRJobRole
        <OperationContract>
        Function PRJobRoleSave(ByVal Row As LORSAZO.Model.HR.PRJobRole, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function ProcessList(ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' ProductBreakdown and StockItemLocation take the same SalesOrderId, InvoiceId and TransId
        ''' trio and return Inventory.Product and Inventory.ItemLocation lists.
        ''' </summary>
        <OperationContract>
        Function ProductBreakdown(ByVal SalesOrderId As Integer, ByVal InvoiceId As Integer, ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.Product)
        ''' <summary>
        ''' ProductGenerate returns a DataTable for an AttributeSetId, ProductId and name, while
        ''' ProductGenerateSave is a Sub taking a Category String and one Inventory.Product.
        ''' </summary>
        <OperationContract>
        Function ProductGenerate(ByVal AttributeSetId As Integer, ByVal ProductId As Integer, ByVal ProductName As String) As DataTable
        <OperationContract>
        Sub ProductGenerateSave(ByVal Category As String, ByVal Product As LORSAZO.Model.Inventory.Product)
        ''' <summary>
        ''' ProductInfo accepts several keys at once (ProductId, VariationId, BarcodeNo, UPC and
        ''' SerialNo) with a warehouse and LanguageId, and returns one Inventory.Product.
        ''' </summary>
        <OperationContract>
        Function ProductInfo(ByVal CompanyId As Integer, ByVal ProductId As Integer, ByVal VariationId As Integer, ByVal WarehouseId As Integer, ByVal BarcodeNo As String, ByVal UPC As String, ByVal SerialNo As String, ByVal LanguageId As Integer) As LORSAZO.Model.Inventory.Product
        <OperationContract>
        Function ProductList(ByVal CompanyId As Integer, ByVal Param1 As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' ProductListByCategory returns List(Of Inventory.Product) for a warehouse and category,
        ''' the same element type ProductListQBrowse returns.
        ''' </summary>
        <OperationContract>
        Function ProductListByCategory(ByVal WarehouseId As Integer, ByVal CategoryId As Integer) As List(Of LORSAZO.Model.Inventory.Product)
        ''' <summary>TargetId is a ProductListTargetEnum, or -1 (a picker with no target), which the enum doesn't name.</summary>
        <OperationContract>
        Function ProductListQBrowse(ByVal TargetId As Integer, ByVal WarehouseId As Integer, ByVal SelectedCategoryId As Integer, ByVal VendorId As Integer) As List(Of LORSAZO.Model.Inventory.Product)
        <OperationContract>
        Function ProductMovement(ByVal Id As Integer) As List(Of LORSAZO.Model.Inventory.ProductMovement)
        <OperationContract>
        Function ProductRow(ByVal ProductId As Integer) As LORSAZO.Model.Inventory.Product
        <OperationContract>
        Function ProductSave(ByVal Item As LORSAZO.Model.Inventory.Product, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function ProjectCosting(ByVal CompanyId As Integer, ByVal Projects As String, ByVal Year As Integer, ByVal Month As Integer, ByVal IncludeContractSalary As Boolean) As List(Of LORSAZO.Model.HR.PREmployeeJobRole)
        <OperationContract>
        Function ProspectList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ProspectRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Prospect
        <OperationContract>
        Function ProspectSave(ByVal Obj As LORSAZO.Model.CRM.Prospect, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function ProvisionAdjustmentList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRProjectList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRProjectRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRProject
        ''' <summary>
        ''' Obj is ByRef, so the server's HR.PRProject replaces the caller's variable after the
        ''' save.
        ''' </summary>
        <OperationContract>
        Function PRProjectSave(ByRef Obj As LORSAZO.Model.HR.PRProject, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PRSalesIncentiveItemByEmployee(ByVal CompanyId As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRSalesIncentiveItem)
        ''' <summary>
        ''' PRSalesIncentiveItemValidate returns an HR.EmployeeMini for an IdNumber and ProjectId
        ''' rather than a Boolean.
        ''' </summary>
        <OperationContract>
        Function PRSalesIncentiveItemValidate(ByVal IdNumber As String, ByVal ProjectId As Integer) As LORSAZO.Model.HR.EmployeeMini
        <OperationContract>
        Function PRSalesIncentiveList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRSalesIncentiveListPending(ByVal CompanyId As Integer, ByVal SalesInsuranceId As Integer) As List(Of LORSAZO.Model.HR.PRSalesIncentive)
        <OperationContract>
        Function PRSalesIncentiveRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRSalesIncentive
        <OperationContract>
        Function PRSalesIncentiveSave(ByVal Obj As LORSAZO.Model.HR.PRSalesIncentive, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PRSalesInsuranceIsExists(ByVal SalesInsuranceId As Integer, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        ''' <summary>
        ''' PRSalesInsuranceItemCalculate takes incentive ids as one String.
        ''' PRSalesInsuranceItemPost takes SelectedIds with a Year and Month, while
        ''' PRSalesInsuranceItemUnPost takes SelectedIds alone.
        ''' </summary>
        <OperationContract>
        Function PRSalesInsuranceItemCalculate(ByVal CompanyId As Integer, ByVal SalesIncentiveIds As String, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.PRSalesInsuranceItem)
        ''' <summary>
        ''' PRSalesInsuranceItemDue returns items for an AtDate, with WithPosted as a flag.
        ''' </summary>
        <OperationContract>
        Function PRSalesInsuranceItemDue(ByVal CompanyId As Integer, ByVal AtDate As Date, ByVal WithPosted As Boolean) As List(Of LORSAZO.Model.HR.PRSalesInsuranceItem)
        <OperationContract>
        Sub PRSalesInsuranceItemPost(ByVal SelectedIds As String, ByVal Year As Integer, ByVal Month As Integer)
        <OperationContract>
        Sub PRSalesInsuranceItemUnPost(ByVal SelectedIds As String)
        <OperationContract>
        Function PRSalesInsuranceList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRSalesInsuranceRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRSalesInsurance
        <OperationContract>
        Function PRSalesInsuranceSave(ByVal Obj As LORSAZO.Model.HR.PRSalesInsurance, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' PRSalesInsuranceUnPost works on a single Id, whereas the item-level UnPost takes a
        ''' String of ids.
        ''' </summary>
        <OperationContract>
        Sub PRSalesInsuranceUnPost(ByVal Id As Integer, ByVal UserId As Integer)
        <OperationContract>
        Function PRStatusList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PRStatusRow(ByVal Id As Integer) As LORSAZO.Model.Finance.PRStatus
        <OperationContract>
        Function PRStatusSave(ByVal Rec As LORSAZO.Model.Finance.PRStatus, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' PRTransItemPending takes a Target Integer and a DimensionValueId beside the company.
        ''' </summary>
        <OperationContract>
        Function PRTransItemPending(ByVal CompanyId As Integer, ByVal Target As Integer, ByVal DimensionValueId As Integer) As List(Of LORSAZO.Model.Finance.PRTransItem)
        <OperationContract>
        Function PRTransList(ByVal CompanyId As Integer, ByVal FnPRTransType As LORSAZO.Model.Finance.fnPRTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' PublishList filters with a Common.PubllishSource value and a date range.
        ''' </summary>
        <OperationContract>
        Function PublishList(ByVal CompanyId As Integer, ByVal PubllishSource As LORSAZO.Model.Common.PubllishSource, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function PublishRow(ByVal Id As Integer) As LORSAZO.Model.Common.Publish
        ''' <summary>ByRef: PublishFrm binds its recipients again after the save, with the addresses the server gave them.</summary>
        <OperationContract>
        Function PublishSave(ByRef Obj As LORSAZO.Model.Common.Publish, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PublishSend(ByVal Id As Integer, ByVal WCFServiceURL As String, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function PunchEnrollmentList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' PunchEnrollmentRow takes an Integer and a String beside the Id.
        ''' </summary>
        <OperationContract>
        Function PunchEnrollmentRow(ByVal Id As Integer, ByVal Arg2 As Integer, ByVal Arg3 As String) As LORSAZO.Model.HR.PunchEnrollment
        <OperationContract>
        Function PunchEnrollmentSave(ByVal Obj As LORSAZO.Model.HR.PunchEnrollment, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' PunchList returns HR.Punch entries for one employee at AtDate, while PunchRow returns a
        ''' single Punch by PunchId.
        ''' </summary>
        <OperationContract>
        Function PunchList(ByVal EmployeeId As Integer, ByVal AtDate As Date) As List(Of LORSAZO.Model.HR.Punch)
        <OperationContract>
        Function PunchMigrationList() As List(Of LORSAZO.Model.HR.PunchMigration)
        <OperationContract>
        Function PunchRow(ByVal PunchId As Integer) As LORSAZO.Model.HR.Punch
        <OperationContract>
        Function QuickLookup(ByVal ListType As LORSAZO.Model.Common.ListType, ByVal Value As String, ByVal CompanyId As Integer) As LORSAZO.Model.Common.QuickSearchResult
        ''' <summary>
        ''' QuickSearch returns a list of Common.QuickSearchResult for SearchText and a UDFName,
        ''' while QuickLookup returns just one.
        ''' </summary>
        <OperationContract>
        Function QuickSearch(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal UDFName As String, ByVal SearchText As String) As List(Of LORSAZO.Model.Common.QuickSearchResult)
        <OperationContract>
        Function QuotationList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList
        <OperationContract>
        Function RequiresComplexPassword() As Boolean
        ''' <summary>
        ''' ResourceList returns a BindingList(Of Utility.Resource) and ResourceListMini a plain
        ''' List of the same type, both by language; ResourceSave takes the BindingList back without
        ''' a UserId.
        ''' </summary>
        <OperationContract>
        Function ResourceList(ByVal Language As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Resource)
        <OperationContract>
        Function ResourceListMini(ByVal LanguageId As Integer) As List(Of LORSAZO.Model.Utility.Resource)
        <OperationContract>
        Sub ResourceSave(ByVal NewRes As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Resource))
        <OperationContract>
        Function ResumeDutyList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ResumeDutyRow(ByVal Id As Integer) As LORSAZO.Model.HR.ResumeDuty
        <OperationContract>
        Function ResumeDutySave(ByVal Obj As LORSAZO.Model.HR.ResumeDuty, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' ResumeNoteSave is a Sub that writes a note against a LeaveId rather than a ResumeDuty
        ''' id.
        ''' </summary>
        <OperationContract>
        Sub ResumeNoteSave(ByVal LeaveId As Integer, ByVal ResumeNote As String, ByVal UserId As Integer)
        <OperationContract>
        Function RoleList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function RoleRow(ByVal Id As Integer) As LORSAZO.Model.Common.Role
        <OperationContract>
        Function RoleSave(ByVal RoleObj As LORSAZO.Model.Common.Role, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' SalesOrderList filters with a CRM.crTransType and ends with a RefId.
        ''' </summary>
        <OperationContract>
        Function SalesOrderList(ByVal CompanyId As Integer, ByVal CrTransType As LORSAZO.Model.CRM.crTransType, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefId As Integer) As ObjectList
        <OperationContract>
        Function SalesOrderStatusReport(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.CRM.SalesOrderItem)
        ''' <summary>
        ''' SalesPurchaseReport returns an untyped DataTable for a company, RefName and date range.
        ''' </summary>
        <OperationContract>
        Function SalesPurchaseReport(ByVal CompanyId As Integer, ByVal RefName As String, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable
        ''' <summary>
        ''' SaveDateTime takes three Date values and returns a String.
        ''' </summary>
        <OperationContract>
        Function SaveDateTime(ByVal DateOnly As Date, ByVal DateAndTime As Date, ByVal DateAndTimeOff As Date) As String
        <OperationContract>
        Sub SaveFastReport(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal Report As Byte())
        ''' <summary>
        ''' ScheduleDuePayments returns CRM.Schedule entries, not the Finance.Schedule that
        ''' ScheduleList returns.
        ''' </summary>
        <OperationContract>
        Function ScheduleDuePayments(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.CRM.Schedule)
        ''' <summary>
        ''' ScheduleList adds a VhrItemId to the RefName and RefId key.
        ''' </summary>
        <OperationContract>
        Function ScheduleList(ByVal RefName As String, ByVal RefId As Integer, ByVal VhrItemId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.Schedule)
        <OperationContract>
        Sub ScheduleSave(ByVal Schedule As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.Schedule), ByVal UserId As Integer)
        ''' <summary>
        ''' EmailSetting is Optional with Nothing. The default is compiled in at the calling site,
        ''' so callers built against this interface that omit it send Nothing.
        ''' </summary>
        <OperationContract>
        Sub SendEmail(ByVal Email As LORSAZO.Model.Common.Email, Optional ByVal EmailSetting As LORSAZO.Model.Common.EmailSetting = Nothing)
        ''' <summary>
        ''' SessionEnd takes a UserId and SessionId among its four parameters and returns nothing.
        ''' </summary>
        <OperationContract>
        Sub SessionEnd(ByVal UserId As Integer, ByVal Arg2 As Boolean, ByVal SessionId As Integer, ByVal Arg4 As Integer)
        ''' <summary>
        ''' SessionList, SessionListActive and SessionsCachedList all return Common.USession, a
        ''' separate type from POS.Session.
        ''' </summary>
        <OperationContract>
        Function SessionList(ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.Common.USession)
        <OperationContract>
        Function SessionListActive() As List(Of LORSAZO.Model.Common.USession)
        <OperationContract>
        Function SessionsCachedList() As List(Of LORSAZO.Model.Common.USession)
        ''' <summary>
        ''' SettlementInvoice returns a BindingList(Of Finance.SettlementInvoice) for a RefName and
        ''' RefId.
        ''' </summary>
        <OperationContract>
        Function SettlementInvoice(ByVal RefName As String, ByVal RefId As Integer, ByVal Arg3 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.SettlementInvoice)
        <OperationContract>
        Function ShiftEmployeeList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ShiftList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function SignatoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function SignatoryRow(ByVal Id As Integer) As LORSAZO.Model.HR.Signatory
        <OperationContract>
        Function SignatorySave(ByVal Row As LORSAZO.Model.HR.Signatory, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' SignatureRequest is a Sub, but Obj is ByRef, so the caller's Signature is replaced by
        ''' the server's copy even though no value is returned.
        ''' </summary>
        <OperationContract>
        Sub SignatureRequest(ByRef Obj As LORSAZO.Model.Common.Signature, ByVal UserId As Integer)
        <OperationContract>
        Function SignatureRow(ByVal RefName As String, ByVal RefId As Integer, Optional ByVal Arg3 As String = "") As LORSAZO.Model.Common.Signature
        ''' <summary>
        ''' SignatureSendEmail and SignatureUpdate send a Signature ByVal and return nothing.
        ''' </summary>
        <OperationContract>
        Sub SignatureSendEmail(ByVal Obj As LORSAZO.Model.Common.Signature, ByVal Recepient As String, ByVal Email As String)
        <OperationContract>
        Sub SignatureUpdate(ByVal Obj As LORSAZO.Model.Common.Signature)
        <OperationContract>
        Function SPAccountList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Finance.SPAccount)
        ''' <summary>
        ''' SPAccountSaveList takes the whole List(Of Finance.SPAccount) that SPAccountList returns,
        ''' together with a UserId.
        ''' </summary>
        <OperationContract>
        Sub SPAccountSaveList(ByVal SP As List(Of LORSAZO.Model.Finance.SPAccount), ByVal UserId As Integer)
        <OperationContract>
        Function StockItemLocation(ByVal SalesOrderId As Integer, ByVal InvoiceId As Integer, ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.ItemLocation)
        ''' <summary>
        ''' StockItemsList returns Inventory.Item entries for one TransId, and StockItemsSave takes
        ''' a List(Of Inventory.Item) named HasChanged with a UserId.
        ''' </summary>
        <OperationContract>
        Function StockItemsList(ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.Item)
        ''' <summary>
        ''' StockItemsReport returns Inventory.Product for a warehouse, with IncludeChildren and a
        ''' ProductId.
        ''' </summary>
        <OperationContract>
        Function StockItemsReport(ByVal Warehouse As Integer, ByVal IncludeChildren As Boolean, ByVal ProductId As Integer) As List(Of LORSAZO.Model.Inventory.Product)
        <OperationContract>
        Sub StockItemsSave(ByVal HasChanged As List(Of LORSAZO.Model.Inventory.Item), ByVal UserId As Integer)
        <OperationContract>
        Function StockItemTrackList(ByVal ItemId As Integer) As List(Of LORSAZO.Model.Inventory.ItemTrack)
        ''' <summary>
        ''' StockReport takes only a company id and returns Inventory.Item entries.
        ''' </summary>
        <OperationContract>
        Function StockReport(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Inventory.Item)
        <OperationContract>
        Function SubAccountList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function SubAccountRow(ByVal Id As Integer) As LORSAZO.Model.Finance.SubAccount
        <OperationContract>
        Function SubAccountSave(ByVal SubAccount As LORSAZO.Model.Finance.SubAccount, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function TaxList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function TaxRow(ByVal Id As Integer) As LORSAZO.Model.Finance.Tax
        <OperationContract>
        Function TaxSave(ByVal Obj As LORSAZO.Model.Finance.Tax, ByVal UserId As Integer) As Integer
        <OperationContract>
        Function TicketCategoryList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean, ByVal Arg3 As Boolean, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function TicketCategoryRow(ByVal Id As Integer) As LORSAZO.Model.CRM.TicketCategory
        <OperationContract>
        Function TicketCategorySave(ByVal Obj As LORSAZO.Model.CRM.TicketCategory, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' TicketCategoryUsers returns Common.User objects, the same type Authenticate returns.
        ''' </summary>
        <OperationContract>
        Function TicketCategoryUsers(ByVal CompanyId As Integer, ByVal CategoryId As Integer) As List(Of LORSAZO.Model.Common.User)
        <OperationContract>
        Function TicketList(ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg3 As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function TicketRow(ByVal Id As Integer, ByVal Arg2 As Boolean) As LORSAZO.Model.CRM.Ticket
        ''' <summary>
        ''' TicketSave takes a Boolean as its second parameter where other saves take a UserId.
        ''' </summary>
        <OperationContract>
        Function TicketSave(ByVal Obj As LORSAZO.Model.CRM.Ticket, ByVal Arg2 As Boolean) As Integer
        ''' <summary>
        ''' TransItemIsAvailable sends a list of Inventory.TransItemMini with a WarehouseId and gets
        ''' back a list of the same type, as deserialized copies rather than the objects sent.
        ''' </summary>
        <OperationContract>
        Function TransItemIsAvailable(ByVal WrItems As List(Of LORSAZO.Model.Inventory.TransItemMini), ByVal WarehouseId As Integer) As List(Of LORSAZO.Model.Inventory.TransItemMini)
        ''' <summary>
        ''' TranslationList takes TranslationType and Language as plain Integers; TranslationSave
        ''' sends the BindingList(Of Utility.Translation) back with a UserId.
        ''' </summary>
        <OperationContract>
        Function TranslationList(ByVal TranslationType As Integer, ByVal Language As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Translation)
        <OperationContract>
        Sub TranslationSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Translation), ByVal UserId As Integer)
        ''' <summary>
        ''' TransList selects with an Inventory.inTransType. TransRow returns one Inventory.Trans by
        ''' TransId, and TransSave takes it ByRef, so the server's Trans comes back into the
        ''' caller's variable.
        ''' </summary>
        <OperationContract>
        Function TransList(ByVal CompanyId As Integer, ByVal InTransType As LORSAZO.Model.Inventory.inTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function TransRow(ByVal TransId As Integer) As LORSAZO.Model.Inventory.Trans
        ''' <summary>Stores a stock transaction (TransFrm) and moves the stock it names; returns its id.</summary>
        <OperationContract>
        Function TransSave(ByRef Obj As LORSAZO.Model.Inventory.Trans, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' TransTypeList returns HR.TransType model objects, not values of the
        ''' Inventory.inTransType enum.
        ''' </summary>
        <OperationContract>
        Function TransTypeList(ByVal CompanyId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.HR.TransType)
        <OperationContract>
        Function UOMList(ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function UOMRow(ByVal Id As Integer) As LORSAZO.Model.Common.UOM
        ''' <summary>
        ''' UOMSave names its parameter UOM, the same as its type.
        ''' </summary>
        <OperationContract>
        Function UOMSave(ByVal UOM As LORSAZO.Model.Common.UOM, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' UserDiscountPolicyList and UserDiscountPolicySave exchange a whole List(Of
        ''' Common.UserDiscountPolicy).
        ''' </summary>
        <OperationContract>
        Function UserDiscountPolicyList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Common.UserDiscountPolicy)
        <OperationContract>
        Sub UserDiscountPolicySave(ByVal PolicyDiscount As List(Of LORSAZO.Model.Common.UserDiscountPolicy), ByVal UserId As Integer)
        <OperationContract>
        Function UserList(ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' UserRoleOUList takes UserId, RoleId and OUId together, and UserRoleOUSave sends the
        ''' BindingList back with a UserId.
        ''' </summary>
        <OperationContract>
        Function UserRoleOUList(ByVal UserId As Integer, ByVal RoleId As Integer, ByVal OUId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.UserRoleOU)
        <OperationContract>
        Sub UserRoleOUSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.UserRoleOU), ByVal UserId As Integer)
        <OperationContract>
        Function VendorList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function VhrList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        ''' <summary>
        ''' VhrNavigate returns an Integer for a VhrId and a Common.NavigateEnum direction.
        ''' </summary>
        <OperationContract>
        Function VhrNavigate(ByVal CompanyId As Integer, ByVal VhrId As Integer, ByVal Direction As LORSAZO.Model.Common.NavigateEnum) As Integer
        ''' <summary>
        ''' VhrRow takes a UserId beside the VhrId, unlike the id-only Row operations.
        ''' </summary>
        <OperationContract>
        Function VhrRow(ByVal VhrId As Integer, ByVal UserId As Integer) As LORSAZO.Model.Finance.Voucher
        ''' <summary>
        ''' Vhr is ByRef and there is no UserId; the server's Voucher replaces the caller's variable
        ''' after the save.
        ''' </summary>
        <OperationContract>
        Function VhrSave(ByRef Vhr As LORSAZO.Model.Finance.Voucher) As Integer
        <OperationContract>
        Function VhrTypeList(ByVal CompanyId As Integer, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function VhrTypeRow(ByVal Id As Integer) As LORSAZO.Model.Finance.VhrType
        <OperationContract>
        Function VhrTypeSave(ByVal VhrTyperow As LORSAZO.Model.Finance.VhrType, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' VhrUnPost takes only a VhrId, with no user id, and returns nothing.
        ''' </summary>
        <OperationContract>
        Sub VhrUnPost(ByVal VhrId As Integer)
        <OperationContract>
        Function ViolationList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ViolationTypeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function ViolationTypeRow(ByVal Id As Integer) As LORSAZO.Model.HR.ViolationType
        ''' <summary>
        ''' Obj is ByRef, so the HR.ViolationType comes back from the server into the caller's
        ''' variable.
        ''' </summary>
        <OperationContract>
        Function ViolationTypeSave(ByRef Obj As LORSAZO.Model.HR.ViolationType, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' WarehouseList takes six parameters, including ActiveOnly, SecuredOnly, UserId and
        ''' LanguageId, the same flags AccountList carries.
        ''' </summary>
        <OperationContract>
        Function WarehouseList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As ObjectList
        <OperationContract>
        Function WarehouseRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Warehouse
        ''' <summary>
        ''' Warehouse is ByRef, so after the save the caller's variable holds the
        ''' Inventory.Warehouse the server sent back.
        ''' </summary>
        <OperationContract>
        Function WarehouseSave(ByRef Warehouse As LORSAZO.Model.Inventory.Warehouse, ByVal UserId As Integer) As Integer
        ''' <summary>
        ''' WarningList and ViolationList take company, user, date range and WithDeleted in that
        ''' order.
        ''' </summary>
        <OperationContract>
        Function WarningList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList
    End Interface

End Namespace

Namespace WCFInterface.Inventory
End Namespace
