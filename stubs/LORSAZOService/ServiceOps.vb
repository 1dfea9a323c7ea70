' Part of the replacement for the LORSAZO application server (the real one can't be had here): every operation of
' the contract that ServiceStart.vb, ServiceUI.vb and Service.vb don't write out, each calling the shared helpers
' (XList, XRow, XSave, XSaveList) or naming itself as not available yet.

Partial Public Class Service

    ''' <summary>The list operation that ListHelper.GetListData calls for each ListType.</summary>
    Private Const ListOperations As String =
        "User=UserList;BankAccount=BankAccountList;BankAccountByCurrency=BankAccountList;Company=CompanyList;Country=CountryList;Currency=CurrencyList;ExchangeRate=ExchangeList;Customer=CustomerList" & ";" &
        "Lookup=LookupList;Vendor=VendorList;OU=OUList;Role=RoleList;DashboardWidget=DashboardWidgetList;Image=ImageList;LogTable=LogTableList;Report=PublishList" & ";" &
        "Design=PublishList;Workflow=PublishList;Webform=PublishList;Dashboard=PublishList;UOM=UOMList;ChequeBook=ChequeBookList;ChequeDesign=ChequeDesignList;ChequePrint=ChequePrintList" & ";" &
        "LetterHead=LetterHeadList;Area=AreaList;AreaGroup=AreaGroupList;Default=DefaultValueList;EmailSetting=EmailSettingList;Document=DocumentListGeneral;DocType=DocTypeList;JobPost=JobPostList" & ";" &
        "Candidate=CandidateList;Holiday=HolidayList;AdditionDeduction=AdditionDeductionList;Warning=WarningList;Position=PositionList;AnnualLeave=LeaveList;SickLeave=LeaveList;LifeInsuranceLeave=LeaveList" & ";" &
        "PaternalLeave=LeaveList;MaternalLeave=LeaveList;AllLeave=LeaveList;UnPaidLeave=LeaveList;ResumeDuty=ResumeDutyList;HRPayment=HRPaymentList;GForm=GFormList;MgrpAllowance=MGRPAllowanceList" & ";" &
        "PRSalesIncentive=PRSalesIncentiveList;PRSalesInsurance=PRSalesInsuranceList;Employee=EmployeeList;EmployeeReport=EmployeeList;EmployeeReportEditableOnly=EmployeeList;Loan=LoanList;AttendanceStatus=AttendanceStatusList;PunchEnrollment=PunchEnrollmentList" & ";" &
        "Shift=ShiftList;ShiftEmployee=ShiftEmployeeList;PRTransType=TransTypeList;HRForm=HRFormList;Signatory=SignatoryList;JobOffer=JobOfferList;PRProject=PRProjectList;PRJobRole=PRJobRoleList" & ";" &
        "ContractTemplate=ContractTemplateList;ProvisionAdjustment=ProvisionAdjustmentList;EvalTemplate=EvalTemplateList;EmployeeEval=EmployeeEvalList;CompanyLicense=CompanyLicenseList;Extension=ExtensionList;PolicyGeneral=PolicyGeneralList;ViolationType=ViolationTypeList" & ";" &
        "Violation=ViolationList;PassportTrans=PassportTransList;HRSettlement=HRSettlementList;HRFormType=HRFormTypeList;VHR=VhrList;Account=AccountList;AllAccount=AccountList;AllAccountNoCompany=AccountList" & ";" &
        "SubAccount=SubAccountList;Dimension=DimensionList;FiscalYear=FiscalYearList;Label=LabelList;VhrType=VhrTypeList;BusinessPlan=BusinessPlanList;CashFlow=CashFlowList;Tax=TaxList" & ";" &
        "AgingProfile=AgingProfileList;ARInvoice=InvoiceList;ARCNInvoice=InvoiceList;ARPayment=PaymentList;APInvoice=InvoiceList;APPayment=PaymentList;TransferMoney=PaymentList;SalesInvoice=InvoiceList" & ";" &
        "PurchaseInvoice=InvoiceList;ReturnCriteria=InvoiceList;ReturnSales=InvoiceList;ReturnPurchase=InvoiceList;APCNInvoice=InvoiceList;SalesPayment=PaymentList;PurchasePayment=PaymentList;APPRStatus=PRStatusList" & ";" &
        "APPRRegister=PRTransList;APPRPayment=PRTransList;FAItem=FAItemList;FACategory=FACategoryList;FALocation=FALocationList;FAPostProfile=FAPostProfileList;FATrans=FATransList;FACustodian=FACustodianList" & ";" &
        "Category=CategoryList;Product=ProductList;Attribute=AttributeList;AttributeSet=AttributeSetList;Warehouse=WarehouseList;ReceiveTrans=TransList;TransferTrans=TransList;IssueTrans=TransList" & ";" &
        "AdjustTrans=TransList;StockAvailTrans=TransList;OIR=TransList;HoldTrans=TransList;ReturnTrans=TransList;RejectTrans=TransList;ProductionTrans=TransList;ConsumptionTrans=TransList" & ";" &
        "DisposeTrans=TransList;PriceList=PriceListList;CountSheet=CountSheetList;POSSalesInvoice=POSInvoiceList;POSSalesPayment=POSPaymentList;POSSalesReturnInvoice=POSInvoiceList;POSSalesReturnPayment=POSPaymentList;POSLocation=POSLocationList" & ";" &
        "POSSession=POSSessionList;AppointmentStatus=AppointmentStatusList;Lead=LeadList;Activity=ActivityList;Campaign=CampaignList;Ticket=TicketList;TicketCategory=TicketCategoryList;Competitor=CompetitorList" & ";" &
        "Opportunity=OpportunityList;Quotation=QuotationList;SalesOrder=SalesOrderList;SalesReturn=SalesOrderList;DeliveryAgent=DeliveryAgentList;DeliveryOrder=DeliveryOrderList;DeliverySlot=DeliverySlotList;DeliveryStatus=DeliveryStatusList" & ";" &
        "AppointmentWeek=AppointmentWeekList;ProspectList=ProspectList;Form=FormList;FormDrawer=FormDrawerList;Permission=PermissionList;Job=JobList;NotfPlan=NotfPlanList;Process=ProcessList"

    Public Function AccountConsolidationList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Finance.AccountMini) Implements ISCOBALService.AccountConsolidationList
        Return XList(Of List(Of LORSAZO.Model.Finance.AccountMini))("AccountConsolidationList", CompanyId)
    End Function

    Public Sub AccountConsolidationSave(ByVal MappingList As List(Of LORSAZO.Model.Finance.AccountMini)) Implements ISCOBALService.AccountConsolidationSave
        XSaveList("AccountConsolidationSave", MappingList)
    End Sub

    Public Function AccountInfo(ByVal AccountTypeId As Integer, ByVal QValue As Decimal) As LORSAZO.Model.Finance.Account Implements ISCOBALService.AccountInfo
        Throw NotAvailable("AccountInfo")
    End Function

    Public Function AccountList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer, ByVal Arg4 As Integer, ByVal ActiveOnly As Boolean, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AccountList
        Return XList(Of ObjectList)("AccountList", CompanyId, Arg2, Arg3, Arg4, ActiveOnly, SecuredOnly, UserId, LanguageId, WithDeleted)
    End Function

    Public Function ActivityList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList Implements ISCOBALService.ActivityList
        Return XList(Of ObjectList)("ActivityList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function AdditionDeductionList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal RefId As Integer, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AdditionDeductionList
        Return XList(Of ObjectList)("AdditionDeductionList", CompanyId, UserId, FromDate, ToDate, RefId, ShowAll, WithDeleted)
    End Function

    Public Function AdhocRow(ByVal Id As Integer) As LORSAZO.Model.Common.Adhoc Implements ISCOBALService.AdhocRow
        Return XRow(Of LORSAZO.Model.Common.Adhoc)("AdhocRow", Id)
    End Function

    Public Function AdhocSave(ByVal Obj As LORSAZO.Model.Common.Adhoc, ByVal UserId As Integer) As Integer Implements ISCOBALService.AdhocSave
        Return XSave("AdhocSave", Obj, UserId)
    End Function

    Public Function AgingProfileList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AgingProfileList
        Throw NotAvailable("AgingProfileList")
    End Function

    Public Function AppointmentStatusList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AppointmentStatusList
        Return XList(Of ObjectList)("AppointmentStatusList", WithDeleted)
    End Function

    Public Function AppointmentStatusRow(ByVal Id As Integer) As LORSAZO.Model.CRM.AppointmentStatus Implements ISCOBALService.AppointmentStatusRow
        Return XRow(Of LORSAZO.Model.CRM.AppointmentStatus)("AppointmentStatusRow", Id)
    End Function

    Public Function AppointmentStatusSave(ByVal ItemInfo As LORSAZO.Model.CRM.AppointmentStatus, ByVal UserId As Integer) As Integer Implements ISCOBALService.AppointmentStatusSave
        Return XSave("AppointmentStatusSave", ItemInfo, UserId)
    End Function

    Public Function AppointmentWeekList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AppointmentWeekList
        Return XList(Of ObjectList)("AppointmentWeekList", CompanyId, WithDeleted)
    End Function

    Public Function AppointmentWeekRow(ByVal Id As Integer) As LORSAZO.Model.CRM.AppointmentWeek Implements ISCOBALService.AppointmentWeekRow
        Return XRow(Of LORSAZO.Model.CRM.AppointmentWeek)("AppointmentWeekRow", Id)
    End Function

    Public Function AppointmentWeekSave(ByVal Obj As LORSAZO.Model.CRM.AppointmentWeek, ByVal UserId As Integer) As Integer Implements ISCOBALService.AppointmentWeekSave
        Return XSave("AppointmentWeekSave", Obj, UserId)
    End Function

    Public Function AreaGroupList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AreaGroupList
        Return XList(Of ObjectList)("AreaGroupList", WithDeleted)
    End Function

    Public Function AreaGroupRow(ByVal Id As Integer) As LORSAZO.Model.Common.AreaGroup Implements ISCOBALService.AreaGroupRow
        Return XRow(Of LORSAZO.Model.Common.AreaGroup)("AreaGroupRow", Id)
    End Function

    Public Function AreaGroupSave(ByVal Gr As LORSAZO.Model.Common.AreaGroup, ByVal UserId As Integer) As Integer Implements ISCOBALService.AreaGroupSave
        Return XSave("AreaGroupSave", Gr, UserId)
    End Function

    Public Function AreaList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AreaList
        Return XList(Of ObjectList)("AreaList", WithDeleted)
    End Function

    Public Function AreaRow(ByVal Id As Integer) As LORSAZO.Model.Common.Area Implements ISCOBALService.AreaRow
        Return XRow(Of LORSAZO.Model.Common.Area)("AreaRow", Id)
    End Function

    Public Function AreaSave(ByVal LData As LORSAZO.Model.Common.Area, ByVal UserId As Integer) As Integer Implements ISCOBALService.AreaSave
        Return XSave("AreaSave", LData, UserId)
    End Function

    Public Function AttendanceStatusList(ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.HR.AttendanceStatus) Implements ISCOBALService.AttendanceStatusList
        Return XList(Of List(Of LORSAZO.Model.HR.AttendanceStatus))("AttendanceStatusList", WithDeleted)
    End Function

    Public Function AttendanceStatusRow(ByVal Id As Integer) As LORSAZO.Model.HR.AttendanceStatus Implements ISCOBALService.AttendanceStatusRow
        Return XRow(Of LORSAZO.Model.HR.AttendanceStatus)("AttendanceStatusRow", Id)
    End Function

    Public Function AttendanceStatusSave(ByVal ORow As LORSAZO.Model.HR.AttendanceStatus, ByVal UserId As Integer) As Integer Implements ISCOBALService.AttendanceStatusSave
        Return XSave("AttendanceStatusSave", ORow, UserId)
    End Function

    Public Function AttributeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AttributeList
        Return XList(Of ObjectList)("AttributeList", CompanyId, WithDeleted)
    End Function

    Public Function AttributeRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Attribute Implements ISCOBALService.AttributeRow
        Return XRow(Of LORSAZO.Model.Inventory.Attribute)("AttributeRow", Id)
    End Function

    Public Function AttributeSave(ByVal Obj As LORSAZO.Model.Inventory.Attribute, ByVal UserId As Integer) As Integer Implements ISCOBALService.AttributeSave
        Return XSave("AttributeSave", Obj, UserId)
    End Function

    Public Function AttributeSetAttributeList(ByVal AttributeSetId As Integer) As List(Of LORSAZO.Model.Inventory.Attribute) Implements ISCOBALService.AttributeSetAttributeList
        Return XList(Of List(Of LORSAZO.Model.Inventory.Attribute))("AttributeSetAttributeList", AttributeSetId)
    End Function

    Public Function AttributeSetList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AttributeSetList
        Return XList(Of ObjectList)("AttributeSetList", CompanyId, WithDeleted)
    End Function

    Public Function AttributeSetRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.AttributeSet Implements ISCOBALService.AttributeSetRow
        Return XRow(Of LORSAZO.Model.Inventory.AttributeSet)("AttributeSetRow", Id)
    End Function

    Public Function AttributeSetSave(ByVal OAttributeSet As LORSAZO.Model.Inventory.AttributeSet, ByVal UserId As Integer) As Integer Implements ISCOBALService.AttributeSetSave
        Return XSave("AttributeSetSave", OAttributeSet, UserId)
    End Function

    Public Function AttributeValueRow(ByVal ProductId As Integer) As DataTable Implements ISCOBALService.AttributeValueRow
        Return XRow(Of DataTable)("AttributeValueRow", ProductId)
    End Function

    Public Sub AttributeValueSave(ByVal ProductId As Integer, ByVal Attributes As List(Of LORSAZO.Model.Inventory.Attribute)) Implements ISCOBALService.AttributeValueSave
        XSaveList("AttributeValueSave", ProductId, Attributes)
    End Sub

    Public Function AuthenticatePinCode(ByVal PinCode As String, ByVal CompanyId As Integer) As LORSAZO.Model.Common.UserMini Implements ISCOBALService.AuthenticatePinCode
        Throw NotAvailable("AuthenticatePinCode")
    End Function

    Public Function AvailableStockValue(ByVal CompanyId As Integer, ByVal AsOfDate As Date, ByVal ByWarehouse As Boolean) As List(Of LORSAZO.Model.Inventory.Item) Implements ISCOBALService.AvailableStockValue
        Throw NotAvailable("AvailableStockValue")
    End Function

    Public Function BankAccountList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.BankAccountList
        Return XList(Of ObjectList)("BankAccountList", CompanyId, Arg2, Arg3, ActiveOnly, WithDeleted)
    End Function

    Public Function BankLetter(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal Sponsored As Integer, ByVal ContractTypeIds As String) As List(Of LORSAZO.Model.HR.EmployeeMini) Implements ISCOBALService.BankLetter
        Throw NotAvailable("BankLetter")
    End Function

    Public Function BankLetterFromPayroll(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini) Implements ISCOBALService.BankLetterFromPayroll
        Throw NotAvailable("BankLetterFromPayroll")
    End Function

    Public Function BusinessPlanItemCompare(ByVal CompanyId As Integer, ByVal FromMonth As Date, ByVal ToMonth As Date) As List(Of LORSAZO.Model.Finance.BusinessPlanItemCompare) Implements ISCOBALService.BusinessPlanItemCompare
        Throw NotAvailable("BusinessPlanItemCompare")
    End Function

    Public Function BusinessPlanList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.BusinessPlanList
        Return XList(Of ObjectList)("BusinessPlanList", CompanyId, WithDeleted)
    End Function

    Public Function BusinessPlanRow(ByVal Id As Integer) As LORSAZO.Model.Finance.BusinessPlan Implements ISCOBALService.BusinessPlanRow
        Return XRow(Of LORSAZO.Model.Finance.BusinessPlan)("BusinessPlanRow", Id)
    End Function

    Public Function BusinessPlanSave(ByVal Obj As LORSAZO.Model.Finance.BusinessPlan, ByVal UserId As Integer) As Integer Implements ISCOBALService.BusinessPlanSave
        Return XSave("BusinessPlanSave", Obj, UserId)
    End Function

    Public Function CampaignList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CampaignList
        Return XList(Of ObjectList)("CampaignList", CompanyId, WithDeleted)
    End Function

    Public Function CampaignRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Campaign Implements ISCOBALService.CampaignRow
        Return XRow(Of LORSAZO.Model.CRM.Campaign)("CampaignRow", Id)
    End Function

    Public Function CampaignSave(ByVal VCampaign As LORSAZO.Model.CRM.Campaign, ByVal UserId As Integer) As Integer Implements ISCOBALService.CampaignSave
        Return XSave("CampaignSave", VCampaign, UserId)
    End Function

    Public Function CandidateList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CandidateList
        Return XList(Of ObjectList)("CandidateList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function CashFlowList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CashFlowList
        Return XList(Of ObjectList)("CashFlowList", CompanyId, WithDeleted)
    End Function

    Public Function CategoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Inventory.Category) Implements ISCOBALService.CategoryList
        Return XList(Of List(Of LORSAZO.Model.Inventory.Category))("CategoryList", CompanyId, WithDeleted)
    End Function

    Public Function CategoryRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Category Implements ISCOBALService.CategoryRow
        Return XRow(Of LORSAZO.Model.Inventory.Category)("CategoryRow", Id)
    End Function

    Public Function CategorySave(ByVal Cat As LORSAZO.Model.Inventory.Category, ByVal UserId As Integer) As Integer Implements ISCOBALService.CategorySave
        Return XSave("CategorySave", Cat, UserId)
    End Function

    Public Function ChequeBookItemListAvailable(ByVal CompanyId As Integer, ByVal Arg2 As Integer) As List(Of LORSAZO.Model.Common.ChequeBookItem) Implements ISCOBALService.ChequeBookItemListAvailable
        Throw NotAvailable("ChequeBookItemListAvailable")
    End Function

    Public Function ChequeBookList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequeBookList
        Return XList(Of ObjectList)("ChequeBookList", CompanyId, WithDeleted)
    End Function

    Public Function ChequeBookRow(ByVal Id As Integer) As LORSAZO.Model.Common.ChequeBook Implements ISCOBALService.ChequeBookRow
        Return XRow(Of LORSAZO.Model.Common.ChequeBook)("ChequeBookRow", Id)
    End Function

    Public Function ChequeBookSave(ByVal Obj As LORSAZO.Model.Common.ChequeBook, ByVal UserId As Integer) As Integer Implements ISCOBALService.ChequeBookSave
        Return XSave("ChequeBookSave", Obj, UserId)
    End Function

    Public Function ChequeDepositList(ByVal Currency As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowDeposited As Boolean) As List(Of LORSAZO.Model.Finance.ChequeDeposit) Implements ISCOBALService.ChequeDepositList
        Return XList(Of List(Of LORSAZO.Model.Finance.ChequeDeposit))("ChequeDepositList", Currency, FromDate, ToDate, ShowDeposited)
    End Function

    Public Sub ChequeDepositStatusChange(ByVal Ids As String, ByVal IsAccountCredit As Boolean) Implements ISCOBALService.ChequeDepositStatusChange
        Throw NotAvailable("ChequeDepositStatusChange")
    End Sub

    Public Function ChequeDesignList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequeDesignList
        Return XList(Of ObjectList)("ChequeDesignList", CompanyId, WithDeleted)
    End Function

    Public Function ChequeDesignRow(ByVal DesignId As Integer) As LORSAZO.Model.Common.ChequeDesign Implements ISCOBALService.ChequeDesignRow
        Return XRow(Of LORSAZO.Model.Common.ChequeDesign)("ChequeDesignRow", DesignId)
    End Function

    Public Function ChequeDesignSave(ByVal Obj As LORSAZO.Model.Common.ChequeDesign, ByVal UserId As Integer) As Integer Implements ISCOBALService.ChequeDesignSave
        Return XSave("ChequeDesignSave", Obj, UserId)
    End Function

    Public Function ChequePrintList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequePrintList
        Return XList(Of ObjectList)("ChequePrintList", CompanyId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ChequePrintRow(ByVal Id As Integer) As LORSAZO.Model.Common.ChequePrint Implements ISCOBALService.ChequePrintRow
        Return XRow(Of LORSAZO.Model.Common.ChequePrint)("ChequePrintRow", Id)
    End Function

    Public Function ChequePrintSave(ByVal Obj As LORSAZO.Model.Common.ChequePrint, ByVal UserId As Integer) As Integer Implements ISCOBALService.ChequePrintSave
        Return XSave("ChequePrintSave", Obj, UserId)
    End Function

    Public Sub ChequePrintSaveStatus(ByVal Ids As String, ByVal PrintChequeStatus As LORSAZO.Model.Common.PrintChequeStatus, ByVal UserId As Integer) Implements ISCOBALService.ChequePrintSaveStatus
        Throw NotAvailable("ChequePrintSaveStatus")
    End Sub

    Public Sub CompanyClone(ByVal QValue As Integer, ByVal ToCompanyId As Integer, ByVal Ids As String) Implements ISCOBALService.CompanyClone
        Throw NotAvailable("CompanyClone")
    End Sub

    Public Function CompanyCloneList(ByVal ToCompanyId As Integer) As List(Of LORSAZO.Model.Common.CompanyClone) Implements ISCOBALService.CompanyCloneList
        Return XList(Of List(Of LORSAZO.Model.Common.CompanyClone))("CompanyCloneList", ToCompanyId)
    End Function

    Public Function CompanyeSave(ByVal Obj As LORSAZO.Model.Common.Company, ByVal UserId As Integer) As Integer Implements ISCOBALService.CompanyeSave
        Return XSave("CompanyeSave", Obj, UserId)
    End Function

    Public Function CompanyLicenseList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompanyLicenseList
        Return XList(Of ObjectList)("CompanyLicenseList", CompanyId, WithDeleted)
    End Function

    Public Function CompanyLicenseReport(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Doctype As Integer) As List(Of LORSAZO.Model.HR.CompanyLicense) Implements ISCOBALService.CompanyLicenseReport
        Throw NotAvailable("CompanyLicenseReport")
    End Function

    Public Function CompanyLicenseRow(ByVal Id As Integer) As LORSAZO.Model.HR.CompanyLicense Implements ISCOBALService.CompanyLicenseRow
        Return XRow(Of LORSAZO.Model.HR.CompanyLicense)("CompanyLicenseRow", Id)
    End Function

    Public Function CompanyLicenseSave(ByVal Obj As LORSAZO.Model.HR.CompanyLicense, ByVal UserId As Integer) As Integer Implements ISCOBALService.CompanyLicenseSave
        Return XSave("CompanyLicenseSave", Obj, UserId)
    End Function

    Public Function CompanyList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompanyList
        Return XList(Of ObjectList)("CompanyList", WithDeleted)
    End Function

    Public Function CompanyRow(ByVal Id As Integer, ByVal LanguageId As Integer, ByVal Arg3 As Boolean, ByVal Arg4 As Boolean) As LORSAZO.Model.Common.Company Implements ISCOBALService.CompanyRow
        Return XRow(Of LORSAZO.Model.Common.Company)("CompanyRow", Id, LanguageId, Arg3, Arg4)
    End Function

    Public Function CompetitorList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompetitorList
        Return XList(Of ObjectList)("CompetitorList", CompanyId, WithDeleted)
    End Function

    Public Function CompetitorRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Competitor Implements ISCOBALService.CompetitorRow
        Return XRow(Of LORSAZO.Model.CRM.Competitor)("CompetitorRow", Id)
    End Function

    Public Function CompetitorSave(ByVal SatutoryBoard As LORSAZO.Model.CRM.Competitor, ByVal UserId As Integer) As Integer Implements ISCOBALService.CompetitorSave
        Return XSave("CompetitorSave", SatutoryBoard, UserId)
    End Function

    Public Function ConfigList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.Config) Implements ISCOBALService.ConfigList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Common.Config))("ConfigList", CompanyId, Arg2)
    End Function

    Public Sub ConfigSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.Config), ByVal UserId As Integer) Implements ISCOBALService.ConfigSave
        XSaveList("ConfigSave", Lst, UserId)
    End Sub

    Public Function ContactList(ByVal RefName As String, ByVal RefId As Integer, ByVal Arg3 As Boolean) As List(Of LORSAZO.Model.Common.Contact) Implements ISCOBALService.ContactList
        Return XList(Of List(Of LORSAZO.Model.Common.Contact))("ContactList", RefName, RefId, Arg3)
    End Function

    Public Sub ContactSave(ByVal Contacts As List(Of LORSAZO.Model.Common.Contact), ByVal UserId As Integer) Implements ISCOBALService.ContactSave
        XSaveList("ContactSave", Contacts, UserId)
    End Sub

    Public Function ContractTemplateList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ContractTemplateList
        Return XList(Of ObjectList)("ContractTemplateList", CompanyId, WithDeleted)
    End Function

    Public Function ContractTemplateRow(ByVal ContractTemplateId As Integer) As LORSAZO.Model.HR.ContractTemplate Implements ISCOBALService.ContractTemplateRow
        Return XRow(Of LORSAZO.Model.HR.ContractTemplate)("ContractTemplateRow", ContractTemplateId)
    End Function

    Public Function ContractTemplateSave(ByVal Obj As LORSAZO.Model.HR.ContractTemplate, ByVal UserId As Integer) As Integer Implements ISCOBALService.ContractTemplateSave
        Return XSave("ContractTemplateSave", Obj, UserId)
    End Function

    Public Function CountryList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CountryList
        Return XList(Of ObjectList)("CountryList", WithDeleted)
    End Function

    Public Function CountryRow(ByVal Id As Integer) As LORSAZO.Model.Common.Country Implements ISCOBALService.CountryRow
        Return XRow(Of LORSAZO.Model.Common.Country)("CountryRow", Id)
    End Function

    Public Function CountrySave(ByVal Row As LORSAZO.Model.Common.Country, ByVal UserId As Integer) As Integer Implements ISCOBALService.CountrySave
        Return XSave("CountrySave", Row, UserId)
    End Function

    Public Function CountSheetList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CountSheetList
        Return XList(Of ObjectList)("CountSheetList", CompanyId, WithDeleted)
    End Function

    Public Function CountSheetRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.CountSheet Implements ISCOBALService.CountSheetRow
        Return XRow(Of LORSAZO.Model.Inventory.CountSheet)("CountSheetRow", Id)
    End Function

    Public Function CountSheetSave(ByVal Obj As LORSAZO.Model.Inventory.CountSheet, ByVal UserId As Integer) As Integer Implements ISCOBALService.CountSheetSave
        Return XSave("CountSheetSave", Obj, UserId)
    End Function

    Public Function crScheduleList(ByVal RefName As String, ByVal RefId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.CRM.Schedule) Implements ISCOBALService.crScheduleList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.CRM.Schedule))("crScheduleList", RefName, RefId)
    End Function

    Public Sub crScheduleSave(ByVal Schedule As System.ComponentModel.BindingList(Of LORSAZO.Model.CRM.Schedule), ByVal UserId As Integer) Implements ISCOBALService.crScheduleSave
        XSaveList("crScheduleSave", Schedule, UserId)
    End Sub

    Public Function CurrencyList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CurrencyList
        Return XList(Of ObjectList)("CurrencyList", WithDeleted)
    End Function

    Public Function CurrencyNumToWordsByCurrencyId(ByVal LCCurrencyId As Integer, ByVal BasicSalary As Decimal, ByVal En As Integer) As String Implements ISCOBALService.CurrencyNumToWordsByCurrencyId
        Throw NotAvailable("CurrencyNumToWordsByCurrencyId")
    End Function

    Public Function CurrencyRow(ByVal LCCurrencyId As Integer) As LORSAZO.Model.Common.Currency Implements ISCOBALService.CurrencyRow
        Return XRow(Of LORSAZO.Model.Common.Currency)("CurrencyRow", LCCurrencyId)
    End Function

    Public Function CustomerList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CustomerList
        Return XList(Of ObjectList)("CustomerList", CompanyId, UserId, ActiveOnly, WithDeleted)
    End Function

    Public Function DashboardList(ByVal UserId As Integer, ByVal Arg2 As Boolean) As List(Of LORSAZO.Model.Common.Dashboard) Implements ISCOBALService.DashboardList
        Return XList(Of List(Of LORSAZO.Model.Common.Dashboard))("DashboardList", UserId, Arg2)
    End Function

    Public Function DashboardRow(ByVal DashboardId As Integer) As LORSAZO.Model.Common.Dashboard Implements ISCOBALService.DashboardRow
        Return XRow(Of LORSAZO.Model.Common.Dashboard)("DashboardRow", DashboardId)
    End Function

    Public Function DashboardSave(ByVal Obj As LORSAZO.Model.Common.Dashboard, ByVal UserId As Integer) As Integer Implements ISCOBALService.DashboardSave
        Return XSave("DashboardSave", Obj, UserId)
    End Function

    Public Function DashboardWidgetExecute(ByVal WidgetId As Integer, ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable Implements ISCOBALService.DashboardWidgetExecute
        Throw NotAvailable("DashboardWidgetExecute")
    End Function

    Public Function DashboardWidgetList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Common.DashboardWidget) Implements ISCOBALService.DashboardWidgetList
        Return XList(Of List(Of LORSAZO.Model.Common.DashboardWidget))("DashboardWidgetList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function DashboardWidgetRow(ByVal WidgetId As Integer) As LORSAZO.Model.Common.DashboardWidget Implements ISCOBALService.DashboardWidgetRow
        Return XRow(Of LORSAZO.Model.Common.DashboardWidget)("DashboardWidgetRow", WidgetId)
    End Function

    Public Function DefaultValueList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DefaultValueList
        Return XList(Of ObjectList)("DefaultValueList", CompanyId, WithDeleted)
    End Function

    Public Function DefaultValueRow(ByVal Id As Integer, ByVal Arg2 As Integer, ByVal Arg3 As Integer) As LORSAZO.Model.Common.DefaultValue Implements ISCOBALService.DefaultValueRow
        Return XRow(Of LORSAZO.Model.Common.DefaultValue)("DefaultValueRow", Id, Arg2, Arg3)
    End Function

    Public Function DefaultValueSave(ByVal Item As LORSAZO.Model.Common.DefaultValue, ByVal UserId As Integer) As Integer Implements ISCOBALService.DefaultValueSave
        Return XSave("DefaultValueSave", Item, UserId)
    End Function

    Public Function DeliveryAgentList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryAgentList
        Return XList(Of ObjectList)("DeliveryAgentList", CompanyId, WithDeleted)
    End Function

    Public Function DeliveryAgentRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliveryAgent Implements ISCOBALService.DeliveryAgentRow
        Return XRow(Of LORSAZO.Model.CRM.DeliveryAgent)("DeliveryAgentRow", Id)
    End Function

    Public Function DeliveryAgentSave(ByVal ORow As LORSAZO.Model.CRM.DeliveryAgent, ByVal UserId As Integer) As Integer Implements ISCOBALService.DeliveryAgentSave
        Return XSave("DeliveryAgentSave", ORow, UserId)
    End Function

    Public Function DeliveryOrderList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryOrderList
        Return XList(Of ObjectList)("DeliveryOrderList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function DeliveryOrderRow(ByVal DeliveryOrderId As Integer) As LORSAZO.Model.CRM.DeliveryOrder Implements ISCOBALService.DeliveryOrderRow
        Return XRow(Of LORSAZO.Model.CRM.DeliveryOrder)("DeliveryOrderRow", DeliveryOrderId)
    End Function

    Public Function DeliverySlotList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliverySlotList
        Return XList(Of ObjectList)("DeliverySlotList", CompanyId, WithDeleted)
    End Function

    Public Function DeliverySlotRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliverySlot Implements ISCOBALService.DeliverySlotRow
        Return XRow(Of LORSAZO.Model.CRM.DeliverySlot)("DeliverySlotRow", Id)
    End Function

    Public Function DeliverySlotSave(ByVal Row As LORSAZO.Model.CRM.DeliverySlot, ByVal UserId As Integer) As Integer Implements ISCOBALService.DeliverySlotSave
        Return XSave("DeliverySlotSave", Row, UserId)
    End Function

    Public Function DeliveryStatusList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryStatusList
        Return XList(Of ObjectList)("DeliveryStatusList", WithDeleted)
    End Function

    Public Function DeliveryStatusRow(ByVal Id As Integer) As LORSAZO.Model.CRM.DeliveryStatus Implements ISCOBALService.DeliveryStatusRow
        Return XRow(Of LORSAZO.Model.CRM.DeliveryStatus)("DeliveryStatusRow", Id)
    End Function

    Public Function DeliveryStatusSave(ByVal Ct As LORSAZO.Model.CRM.DeliveryStatus, ByVal UserId As Integer) As Integer Implements ISCOBALService.DeliveryStatusSave
        Return XSave("DeliveryStatusSave", Ct, UserId)
    End Function

    Public Function DimensionDetailed(ByVal CompanyId As Integer, ByVal Dimension As Integer, ByVal Currency As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal NonPosted As Boolean, ByVal GroupBy As Integer) As List(Of LORSAZO.Model.Finance.FDimensionValue) Implements ISCOBALService.DimensionDetailed
        Throw NotAvailable("DimensionDetailed")
    End Function

    Public Function DimensionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Finance.FDimension) Implements ISCOBALService.DimensionList
        Return XList(Of List(Of LORSAZO.Model.Finance.FDimension))("DimensionList", CompanyId, WithDeleted)
    End Function

    Public Function DimensionListEntry(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.ObjectDimension) Implements ISCOBALService.DimensionListEntry
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.ObjectDimension))("DimensionListEntry", CompanyId)
    End Function

    Public Function DimensionRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FDimension Implements ISCOBALService.DimensionRow
        Return XRow(Of LORSAZO.Model.Finance.FDimension)("DimensionRow", Id)
    End Function

    Public Function DimensionSave(ByVal Obj As LORSAZO.Model.Finance.FDimension, ByVal UserId As Integer) As Integer Implements ISCOBALService.DimensionSave
        Return XSave("DimensionSave", Obj, UserId)
    End Function

    Public Function DimensionSummary(ByVal CompanyId As Integer, ByVal Dimension As Integer, ByVal Currency As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal GLLevel As LORSAZO.Model.Finance.GLLevelEnum, ByVal NonPosted As Boolean) As List(Of LORSAZO.Model.Finance.AccountBalance) Implements ISCOBALService.DimensionSummary
        Throw NotAvailable("DimensionSummary")
    End Function

    Public Function DimensionValueList(ByVal DimensionId As Integer, ByVal Arg2 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.FDimensionValue) Implements ISCOBALService.DimensionValueList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.FDimensionValue))("DimensionValueList", DimensionId, Arg2)
    End Function

    Public Function DMSIntgConfig(ByVal CompanyId As Integer, ByVal RefName As String) As LORSAZO.Model.DMS.DMSIntgConfig Implements ISCOBALService.DMSIntgConfig
        Throw NotAvailable("DMSIntgConfig")
    End Function

    Public Function DocNumList(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.DocNum) Implements ISCOBALService.DocNumList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Common.DocNum))("DocNumList", CompanyId)
    End Function

    Public Sub DocNumSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.DocNum), ByVal UserId As Integer) Implements ISCOBALService.DocNumSave
        XSaveList("DocNumSave", Lst, UserId)
    End Sub

    Public Function DocTypeList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DocTypeList
        Return XList(Of ObjectList)("DocTypeList", WithDeleted)
    End Function

    Public Function DocTypeRow(ByVal Id As Integer) As LORSAZO.Model.DMS.DocType Implements ISCOBALService.DocTypeRow
        Return XRow(Of LORSAZO.Model.DMS.DocType)("DocTypeRow", Id)
    End Function

    Public Function DocTypeSave(ByVal Status As LORSAZO.Model.DMS.DocType, ByVal UserId As Integer) As Integer Implements ISCOBALService.DocTypeSave
        Return XSave("DocTypeSave", Status, UserId)
    End Function

    Public Function DocumentFile(ByVal DocId As Integer, ByVal CompanyId As Integer, ByVal RefName As String, ByVal DMSId As Integer, ByVal RepPath As String, ByVal DMSFileId As String) As Byte() Implements ISCOBALService.DocumentFile
        Throw NotAvailable("DocumentFile")
    End Function

    Public Function DocumentListBulkDownload(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal RefName As String, ByVal RefIds As String, ByVal DocTypeId As Integer) As List(Of LORSAZO.Model.DMS.Document) Implements ISCOBALService.DocumentListBulkDownload
        Throw NotAvailable("DocumentListBulkDownload")
    End Function

    Public Function DocumentListCheckFileExists(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.DMS.Document) Implements ISCOBALService.DocumentListCheckFileExists
        Throw NotAvailable("DocumentListCheckFileExists")
    End Function

    Public Function DocumentListGeneral(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DocumentListGeneral
        Return XList(Of ObjectList)("DocumentListGeneral", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function DocumentRow(ByVal DocId As Integer) As LORSAZO.Model.DMS.Document Implements ISCOBALService.DocumentRow
        Return XRow(Of LORSAZO.Model.DMS.Document)("DocumentRow", DocId)
    End Function

    Public Function DocumentSaveList(ByVal TreeList As List(Of LORSAZO.Model.DMS.Document), ByVal RepositoryPath As String, ByVal DMSId As Integer, ByVal CompanyId As Integer, ByVal RefName As String, ByVal RefId As Integer, ByVal ResultStr As String, ByVal Tags As List(Of LORSAZO.Model.DMS.DMSMetaData), ByVal UserId As Integer) As String Implements ISCOBALService.DocumentSaveList
        Throw NotAvailable("DocumentSaveList")
    End Function

    Public Function DocumentValidate(ByVal DocTypeId As Integer, ByVal DocName As String) As LORSAZO.Model.DMS.Document Implements ISCOBALService.DocumentValidate
        Throw NotAvailable("DocumentValidate")
    End Function

    Public Function EmailInfo(ByVal RefName As String, ByVal RefId As Integer) As LORSAZO.Model.Common.Email Implements ISCOBALService.EmailInfo
        Throw NotAvailable("EmailInfo")
    End Function

    Public Function EmailSettingList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmailSettingList
        Return XList(Of ObjectList)("EmailSettingList", WithDeleted)
    End Function

    Public Function EmailValidationList(ByVal CompanyId As Integer, ByVal Arg2 As String) As List(Of LORSAZO.Model.Common.EmailValidation) Implements ISCOBALService.EmailValidationList
        Return XList(Of List(Of LORSAZO.Model.Common.EmailValidation))("EmailValidationList", CompanyId, Arg2)
    End Function

    Public Sub EmailValidationSave(ByVal CompanyId As Integer, ByVal Arg2 As String, ByVal IsValidated As List(Of LORSAZO.Model.Common.EmailValidation)) Implements ISCOBALService.EmailValidationSave
        XSaveList("EmailValidationSave", CompanyId, Arg2, IsValidated)
    End Sub

    Public Sub EmployeeChangeCompany(ByVal EmployeeId As Integer, ByVal CompanyId As Integer, ByVal PositionId As Integer, ByVal OUId As Integer, ByVal UserId As Integer) Implements ISCOBALService.EmployeeChangeCompany
        Throw NotAvailable("EmployeeChangeCompany")
    End Sub

    Public Function EmployeeContractPrint(ByVal EmployeeId As Integer, ByVal JobOfferId As Integer, ByVal CandidateId As Integer) As LORSAZO.Model.HR.EmployeeMini Implements ISCOBALService.EmployeeContractPrint
        Throw NotAvailable("EmployeeContractPrint")
    End Function

    Public Function EmployeeEvalList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmployeeEvalList
        Return XList(Of ObjectList)("EmployeeEvalList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function EmployeeList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Arg3 As Integer, ByVal Param1 As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmployeeList
        Return XList(Of ObjectList)("EmployeeList", CompanyId, UserId, Arg3, Param1, WithDeleted)
    End Function

    Public Function EmployeePortalRegister(ByVal Email As String, ByVal IdNumber As String) As LORSAZO.Model.Common.ReturnInfo Implements ISCOBALService.EmployeePortalRegister
        Throw NotAvailable("EmployeePortalRegister")
    End Function

    Public Function EmployeeRow(ByVal Id As Integer) As LORSAZO.Model.HR.Employee Implements ISCOBALService.EmployeeRow
        Return XRow(Of LORSAZO.Model.HR.Employee)("EmployeeRow", Id)
    End Function

    Public Function EmployeeSettlementReport(ByVal CompanyId As Integer, ByVal AtDate As Date, ByVal AtDate2 As Date, ByVal IsDischarged As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini) Implements ISCOBALService.EmployeeSettlementReport
        Throw NotAvailable("EmployeeSettlementReport")
    End Function

    Public Function EvalTemplateList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EvalTemplateList
        Return XList(Of ObjectList)("EvalTemplateList", CompanyId, WithDeleted)
    End Function

    Public Function ExceptionList(ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg3 As Boolean) As List(Of LORSAZO.Model.Utility.utException) Implements ISCOBALService.ExceptionList
        Return XList(Of List(Of LORSAZO.Model.Utility.utException))("ExceptionList", FromDate, ToDate, Arg3)
    End Function

    Public Function ExceptionRow(ByVal ExceptionId As Integer) As LORSAZO.Model.Utility.utException Implements ISCOBALService.ExceptionRow
        Return XRow(Of LORSAZO.Model.Utility.utException)("ExceptionRow", ExceptionId)
    End Function

    Public Sub ExceptionSave(ByVal UtException As LORSAZO.Model.Utility.utException) Implements ISCOBALService.ExceptionSave
        XSave("ExceptionSave", UtException)
    End Sub

    Public Function Exchange(ByVal CompanyId As Integer, ByVal CurrencyId As Integer, ByVal LCCurrencyId As Integer, ByVal VhrDate As Date) As LORSAZO.Model.Common.Exchange Implements ISCOBALService.Exchange
        Throw NotAvailable("Exchange")
    End Function

    Public Function ExchangeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ExchangeList
        Return XList(Of ObjectList)("ExchangeList", CompanyId, WithDeleted)
    End Function

    Public Function ExchangeRow(ByVal Id As Integer) As LORSAZO.Model.Common.Exchange Implements ISCOBALService.ExchangeRow
        Return XRow(Of LORSAZO.Model.Common.Exchange)("ExchangeRow", Id)
    End Function

    Public Function ExchangeSave(ByVal O As LORSAZO.Model.Common.Exchange, ByVal UserId As Integer) As Integer Implements ISCOBALService.ExchangeSave
        Return XSave("ExchangeSave", O, UserId)
    End Function

    Public Function ExtensionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ExtensionList
        Return XList(Of ObjectList)("ExtensionList", CompanyId, WithDeleted)
    End Function

    Public Function ExtensionRow(ByVal Id As Integer) As LORSAZO.Model.HR.Extension Implements ISCOBALService.ExtensionRow
        Return XRow(Of LORSAZO.Model.HR.Extension)("ExtensionRow", Id)
    End Function

    Public Function ExtensionSave(ByVal DRow As LORSAZO.Model.HR.Extension, ByVal UserId As Integer) As Integer Implements ISCOBALService.ExtensionSave
        Return XSave("ExtensionSave", DRow, UserId)
    End Function

    Public Function FACategoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FACategoryList
        Return XList(Of ObjectList)("FACategoryList", CompanyId, WithDeleted)
    End Function

    Public Function FACategoryRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FACategory Implements ISCOBALService.FACategoryRow
        Return XRow(Of LORSAZO.Model.Finance.FACategory)("FACategoryRow", Id)
    End Function

    Public Function FACategorySave(ByVal Obj As LORSAZO.Model.Finance.FACategory, ByVal UserId As Integer) As Integer Implements ISCOBALService.FACategorySave
        Return XSave("FACategorySave", Obj, UserId)
    End Function

    Public Function FACustodianList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FACustodianList
        Return XList(Of ObjectList)("FACustodianList", CompanyId, WithDeleted)
    End Function

    Public Function FACustodianRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FACustodian Implements ISCOBALService.FACustodianRow
        Return XRow(Of LORSAZO.Model.Finance.FACustodian)("FACustodianRow", Id)
    End Function

    Public Function FACustodianSave(ByVal Obj As LORSAZO.Model.Finance.FACustodian, ByVal UserId As Integer) As Integer Implements ISCOBALService.FACustodianSave
        Return XSave("FACustodianSave", Obj, UserId)
    End Function

    Public Sub FAItemCountStatusReset(ByVal CompanyId As Integer, ByVal UserId As Integer) Implements ISCOBALService.FAItemCountStatusReset
        Throw NotAvailable("FAItemCountStatusReset")
    End Sub

    Public Sub FAItemCountStatusSave(ByVal Lst As List(Of LORSAZO.Model.Finance.FAItem), ByVal UserId As Integer) Implements ISCOBALService.FAItemCountStatusSave
        Throw NotAvailable("FAItemCountStatusSave")
    End Sub

    Public Function FAItemCustodyByRefType(ByVal FACustodian As Integer, ByVal Id As Integer) As List(Of LORSAZO.Model.Finance.FAItemCustody) Implements ISCOBALService.FAItemCustodyByRefType
        Throw NotAvailable("FAItemCustodyByRefType")
    End Function

    Public Function FAItemList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean, Optional ByVal Param1 As Integer = -1, Optional ByVal Param2 As Integer = -1) As List(Of LORSAZO.Model.Finance.FAItem) Implements ISCOBALService.FAItemList
        Return XList(Of List(Of LORSAZO.Model.Finance.FAItem))("FAItemList", CompanyId, WithDeleted, Param1, Param2)
    End Function

    Public Function FAItemReport(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithZeroSoldDisposed As Boolean) As List(Of LORSAZO.Model.Finance.FAItem) Implements ISCOBALService.FAItemReport
        Throw NotAvailable("FAItemReport")
    End Function

    Public Function FAItemRow(ByVal Id As Long) As LORSAZO.Model.Finance.FAItem Implements ISCOBALService.FAItemRow
        Return XRow(Of LORSAZO.Model.Finance.FAItem)("FAItemRow", Id)
    End Function

    Public Function FAItemSave(ByVal Obj As LORSAZO.Model.Finance.FAItem, ByVal UserId As Integer) As Long Implements ISCOBALService.FAItemSave
        Return XSave("FAItemSave", Obj, UserId)
    End Function

    Public Function FALocationList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FALocationList
        Return XList(Of ObjectList)("FALocationList", CompanyId, WithDeleted)
    End Function

    Public Function FAPeriodicDeprc(ByVal CompanyId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.Finance.FAItemDeprc) Implements ISCOBALService.FAPeriodicDeprc
        Throw NotAvailable("FAPeriodicDeprc")
    End Function

    Public Sub FAPeriodicDeprcTaken(ByVal CompanyId As Integer, ByVal PeriodicId As String, ByVal Year As Integer, ByVal Month As Integer, ByVal Year2 As Integer, ByVal Month2 As Integer, ByVal VhrId As Integer) Implements ISCOBALService.FAPeriodicDeprcTaken
        Throw NotAvailable("FAPeriodicDeprcTaken")
    End Sub

    Public Function FAPeriodicDeprcVhr(ByVal CompanyId As Integer, ByVal PeriodicId As String, ByVal Year As Integer, ByVal Month As Integer, ByVal PostProfile As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.VoucherItem) Implements ISCOBALService.FAPeriodicDeprcVhr
        Throw NotAvailable("FAPeriodicDeprcVhr")
    End Function

    Public Function FAPostProfileList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FAPostProfileList
        Return XList(Of ObjectList)("FAPostProfileList", CompanyId, WithDeleted)
    End Function

    Public Function FAPostProfileRow(ByVal Id As Integer) As LORSAZO.Model.Finance.FAPostProfile Implements ISCOBALService.FAPostProfileRow
        Return XRow(Of LORSAZO.Model.Finance.FAPostProfile)("FAPostProfileRow", Id)
    End Function

    Public Function FAPostProfileRowByCompany(ByVal CompanyId As Integer) As LORSAZO.Model.Finance.FAPostProfile Implements ISCOBALService.FAPostProfileRowByCompany
        Return XRow(Of LORSAZO.Model.Finance.FAPostProfile)("FAPostProfileRowByCompany", CompanyId)
    End Function

    Public Function FAPostProfileSave(ByVal Obj As LORSAZO.Model.Finance.FAPostProfile, ByVal UserId As Integer) As Integer Implements ISCOBALService.FAPostProfileSave
        Return XSave("FAPostProfileSave", Obj, UserId)
    End Function

    Public Function FATransList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FATransList
        Return XList(Of ObjectList)("FATransList", CompanyId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function FiscalPeriodStatus(ByVal CompanyId As Integer, ByVal VhrDate As Date) As Integer Implements ISCOBALService.FiscalPeriodStatus
        Throw NotAvailable("FiscalPeriodStatus")
    End Function

    Public Function FiscalYearList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FiscalYearList
        Return XList(Of ObjectList)("FiscalYearList", CompanyId, WithDeleted)
    End Function

    Public Function FormDrawerList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FormDrawerList
        Return XList(Of ObjectList)("FormDrawerList", WithDeleted)
    End Function

    Public Function FormDrawerRow(ByVal Id As Integer) As LORSAZO.Model.Utility.FormDrawer Implements ISCOBALService.FormDrawerRow
        Return XRow(Of LORSAZO.Model.Utility.FormDrawer)("FormDrawerRow", Id)
    End Function

    Public Function FormDrawerSave(ByVal ORow As LORSAZO.Model.Utility.FormDrawer, ByVal UserId As Integer) As Integer Implements ISCOBALService.FormDrawerSave
        Return XSave("FormDrawerSave", ORow, UserId)
    End Function

    Public Function FormList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FormList
        Return XList(Of ObjectList)("FormList", WithDeleted)
    End Function

    Public Function FormRow(ByVal Id As Integer) As LORSAZO.Model.Utility.utForm Implements ISCOBALService.FormRow
        Return XRow(Of LORSAZO.Model.Utility.utForm)("FormRow", Id)
    End Function

    Public Function FormSave(ByVal Form As LORSAZO.Model.Utility.utForm, ByVal UserId As Integer) As Integer Implements ISCOBALService.FormSave
        Return XSave("FormSave", Form, UserId)
    End Function

    Public Function GetFastReportBytes(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal CompanyId As Integer, ByVal DisplayName As String, ByVal Params As List(Of LORSAZO.Model.Common.ReportParameter)) As Byte() Implements ISCOBALService.GetFastReportBytes
        Throw NotAvailable("GetFastReportBytes")
    End Function

    Public Function GetFastReportBytesForDesign(ByVal ReportFilename As String, ByVal ReportFolderName As String) As Byte() Implements ISCOBALService.GetFastReportBytesForDesign
        Throw NotAvailable("GetFastReportBytesForDesign")
    End Function

    Public Function GetFastReportPDFBytes(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal CompanyId As Integer, ByVal DisplayName As String, ByVal Params As List(Of LORSAZO.Model.Common.ReportParameter)) As Byte() Implements ISCOBALService.GetFastReportPDFBytes
        Throw NotAvailable("GetFastReportPDFBytes")
    End Function

    Public Function GFormList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.GFormList
        Return XList(Of ObjectList)("GFormList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function HolidayList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HolidayList
        Return XList(Of ObjectList)("HolidayList", WithDeleted)
    End Function

    Public Function HolidayRow(ByVal Id As Integer) As LORSAZO.Model.HR.Holiday Implements ISCOBALService.HolidayRow
        Return XRow(Of LORSAZO.Model.HR.Holiday)("HolidayRow", Id)
    End Function

    Public Function HolidaySave(ByVal Obj As LORSAZO.Model.HR.Holiday, ByVal UserId As Integer) As Integer Implements ISCOBALService.HolidaySave
        Return XSave("HolidaySave", Obj, UserId)
    End Function

    Public Function HRFormList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRFormList
        Return XList(Of ObjectList)("HRFormList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function HRFormTypeList(ByVal Arg1 As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRFormTypeList
        Return XList(Of ObjectList)("HRFormTypeList", Arg1, WithDeleted)
    End Function

    Public Function HRFormTypeRow(ByVal Id As Integer) As LORSAZO.Model.HR.HRFormType Implements ISCOBALService.HRFormTypeRow
        Return XRow(Of LORSAZO.Model.HR.HRFormType)("HRFormTypeRow", Id)
    End Function

    Public Function HRFormTypeSave(ByVal Data As LORSAZO.Model.HR.HRFormType, ByVal UserId As Integer) As Integer Implements ISCOBALService.HRFormTypeSave
        Return XSave("HRFormTypeSave", Data, UserId)
    End Function

    Public Function HRPaymentList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRPaymentList
        Return XList(Of ObjectList)("HRPaymentList", CompanyId, UserId, FromDate, ToDate, ShowAll, WithDeleted)
    End Function

    Public Function HRSettlementList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ShowAll As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRSettlementList
        Return XList(Of ObjectList)("HRSettlementList", CompanyId, UserId, FromDate, ToDate, ShowAll, WithDeleted)
    End Function

    Public Function ImageList(ByVal Arg1 As Boolean) As List(Of LORSAZO.Model.Common.IImage) Implements ISCOBALService.ImageList
        Return XList(Of List(Of LORSAZO.Model.Common.IImage))("ImageList", Arg1)
    End Function

    Public Function ImageRow(ByVal Id As Integer) As LORSAZO.Model.Common.IImage Implements ISCOBALService.ImageRow
        Return XRow(Of LORSAZO.Model.Common.IImage)("ImageRow", Id)
    End Function

    Public Function ImageSave(ByVal O As LORSAZO.Model.Common.IImage, ByVal UserId As Integer) As Integer Implements ISCOBALService.ImageSave
        Return XSave("ImageSave", O, UserId)
    End Function

    Public Function InAdvancePayments(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.HR.AdditionDeduction) Implements ISCOBALService.InAdvancePayments
        Throw NotAvailable("InAdvancePayments")
    End Function

    Public Function IncomeStatement(ByVal CompanyIds As String, ByVal MasterCOACompanyId As Integer, ByVal LCExchRate As Decimal, ByVal FromDate As Date, ByVal ToDate As Date, ByVal DimensionValue As Integer, ByVal NonPosted As Boolean) As List(Of LORSAZO.Model.Finance.AccountBalance) Implements ISCOBALService.IncomeStatement
        Throw NotAvailable("IncomeStatement")
    End Function

    Public Function InvoiceList(ByVal CompanyId As Integer, ByVal FnTransType As LORSAZO.Model.Finance.fnTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.InvoiceList
        Return XList(Of ObjectList)("InvoiceList", CompanyId, FnTransType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function InvoiceRow(ByVal InvoiceId As Integer) As LORSAZO.Model.Finance.Invoice Implements ISCOBALService.InvoiceRow
        Return XRow(Of LORSAZO.Model.Finance.Invoice)("InvoiceRow", InvoiceId)
    End Function

    Public Function ItemExpiryReport(ByVal CompanyId As Integer, ByVal SelectedWarehouseId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.Inventory.Item) Implements ISCOBALService.ItemExpiryReport
        Throw NotAvailable("ItemExpiryReport")
    End Function

    Public Function ItemIsValidSN(ByVal ProductId As Integer, ByVal SerialNo As String) As Boolean Implements ISCOBALService.ItemIsValidSN
        Throw NotAvailable("ItemIsValidSN")
    End Function

    Public Function JobList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobList
        Return XList(Of ObjectList)("JobList", WithDeleted)
    End Function

    Public Function JobOfferList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobOfferList
        Return XList(Of ObjectList)("JobOfferList", CompanyId, WithDeleted)
    End Function

    Public Function JobPostList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobPostList
        Return XList(Of ObjectList)("JobPostList", CompanyId, WithDeleted)
    End Function

    Public Function JobPostRow(ByVal Id As Integer, ByVal Arg2 As String) As LORSAZO.Model.HR.JobPost Implements ISCOBALService.JobPostRow
        Return XRow(Of LORSAZO.Model.HR.JobPost)("JobPostRow", Id, Arg2)
    End Function

    Public Function JobPostSave(ByVal Obj As LORSAZO.Model.HR.JobPost, ByVal UserId As Integer) As Integer Implements ISCOBALService.JobPostSave
        Return XSave("JobPostSave", Obj, UserId)
    End Function

    Public Function JobRow(ByVal Id As Integer) As LORSAZO.Model.Utility.Job Implements ISCOBALService.JobRow
        Return XRow(Of LORSAZO.Model.Utility.Job)("JobRow", Id)
    End Function

    Public Function JobSave(ByVal Obj As LORSAZO.Model.Utility.Job, ByVal UserId As Integer) As Integer Implements ISCOBALService.JobSave
        Return XSave("JobSave", Obj, UserId)
    End Function

    Public Function LabelList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LabelList
        Return XList(Of ObjectList)("LabelList", CompanyId, WithDeleted)
    End Function

    Public Function LabelRow(ByVal Id As Integer) As LORSAZO.Model.Finance.fnLabel Implements ISCOBALService.LabelRow
        Return XRow(Of LORSAZO.Model.Finance.fnLabel)("LabelRow", Id)
    End Function

    Public Function LabelSave(ByVal FnLabel As LORSAZO.Model.Finance.fnLabel, ByVal UserId As Integer) As Integer Implements ISCOBALService.LabelSave
        Return XSave("LabelSave", FnLabel, UserId)
    End Function

    Public Function LeadList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LeadList
        Return XList(Of ObjectList)("LeadList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function LeaveList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal HrLeaveType As LORSAZO.Model.HR.hrLeaveType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LeaveList
        Return XList(Of ObjectList)("LeaveList", CompanyId, UserId, HrLeaveType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function LeaveNonResumed(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Arg3 As Integer, ByVal Arg4 As Integer, ByVal IncludeDischarged As Boolean) As List(Of LORSAZO.Model.HR.Leave) Implements ISCOBALService.LeaveNonResumed
        Throw NotAvailable("LeaveNonResumed")
    End Function

    Public Function LeavePlanList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal OU As Integer, ByVal Project As Integer, ByVal JobRole As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.HR.LeavePlan) Implements ISCOBALService.LeavePlanList
        Return XList(Of List(Of LORSAZO.Model.HR.LeavePlan))("LeavePlanList", CompanyId, UserId, OU, Project, JobRole, FromDate, ToDate)
    End Function

    Public Function LeavesAffectingDifferentMonth(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.Leave) Implements ISCOBALService.LeavesAffectingDifferentMonth
        Throw NotAvailable("LeavesAffectingDifferentMonth")
    End Function

    Public Function LetterHeadIdByReportName(ByVal ReportFileName As String, ByVal CompanyId As Integer) As Integer Implements ISCOBALService.LetterHeadIdByReportName
        Throw NotAvailable("LetterHeadIdByReportName")
    End Function

    Public Function LetterHeadList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LetterHeadList
        Return XList(Of ObjectList)("LetterHeadList", CompanyId, WithDeleted)
    End Function

    Public Function LetterHeadRow(ByVal Id As Integer) As LORSAZO.Model.Common.LetterHead Implements ISCOBALService.LetterHeadRow
        Return XRow(Of LORSAZO.Model.Common.LetterHead)("LetterHeadRow", Id)
    End Function

    Public Function LetterHeadSave(ByVal OLetterHead As LORSAZO.Model.Common.LetterHead, ByVal UserId As Integer) As Integer Implements ISCOBALService.LetterHeadSave
        Return XSave("LetterHeadSave", OLetterHead, UserId)
    End Function

    Public Function LoanList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LoanList
        Return XList(Of ObjectList)("LoanList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function LogList(ByVal TableName As String, ByVal RefId As Integer) As List(Of LORSAZO.Model.Common.Log) Implements ISCOBALService.LogList
        Return XList(Of List(Of LORSAZO.Model.Common.Log))("LogList", TableName, RefId)
    End Function

    Public Function LogTableChildrenList(ByVal TableName As String) As List(Of LORSAZO.Model.Common.LogTable) Implements ISCOBALService.LogTableChildrenList
        Return XList(Of List(Of LORSAZO.Model.Common.LogTable))("LogTableChildrenList", TableName)
    End Function

    Public Function LogTableList() As ObjectList Implements ISCOBALService.LogTableList
        Return XList(Of ObjectList)("LogTableList")
    End Function

    Public Function LogTableRow(ByVal Id As Integer) As LORSAZO.Model.Common.LogTable Implements ISCOBALService.LogTableRow
        Return XRow(Of LORSAZO.Model.Common.LogTable)("LogTableRow", Id)
    End Function

    Public Function LogTableSave(ByVal Obj As LORSAZO.Model.Common.LogTable, ByVal UserId As Integer) As Integer Implements ISCOBALService.LogTableSave
        Return XSave("LogTableSave", Obj, UserId)
    End Function

    Public Function LookupTypeList(ByVal Arg1 As Boolean) As List(Of LORSAZO.Model.Common.LookupType) Implements ISCOBALService.LookupTypeList
        Return XList(Of List(Of LORSAZO.Model.Common.LookupType))("LookupTypeList", Arg1)
    End Function

    Public Function LORSAZOAgentReStart() As String Implements ISCOBALService.LORSAZOAgentReStart
        Throw NotAvailable("LORSAZOAgentReStart")
    End Function

    Public Function LORSAZOAgentStart() As String Implements ISCOBALService.LORSAZOAgentStart
        Throw NotAvailable("LORSAZOAgentStart")
    End Function

    Public Function LORSAZOAgentStatus() As String Implements ISCOBALService.LORSAZOAgentStatus
        Throw NotAvailable("LORSAZOAgentStatus")
    End Function

    Public Function LORSAZOAgentStop() As String Implements ISCOBALService.LORSAZOAgentStop
        Throw NotAvailable("LORSAZOAgentStop")
    End Function

    Public Function MGRPAllowanceList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.MGRPAllowanceList
        Return XList(Of ObjectList)("MGRPAllowanceList", CompanyId, WithDeleted)
    End Function

    Public Function MGRPAllowanceRow(ByVal Id As Integer) As LORSAZO.Model.HR.MGRPAllowance Implements ISCOBALService.MGRPAllowanceRow
        Return XRow(Of LORSAZO.Model.HR.MGRPAllowance)("MGRPAllowanceRow", Id)
    End Function

    Public Function MGRPAllowanceSave(ByVal ORow As LORSAZO.Model.HR.MGRPAllowance, ByVal UserId As Integer) As Integer Implements ISCOBALService.MGRPAllowanceSave
        Return XSave("MGRPAllowanceSave", ORow, UserId)
    End Function

    Public Function MigratePunches(ByRef ErrMsg As String) As Integer Implements ISCOBALService.MigratePunches
        Throw NotAvailable("MigratePunches")
    End Function

    Public Function NotfPlanList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.NotfPlanList
        Return XList(Of ObjectList)("NotfPlanList", WithDeleted)
    End Function

    Public Function NotfPlanRow(ByVal Id As Integer) As LORSAZO.Model.Utility.NotfPlan Implements ISCOBALService.NotfPlanRow
        Return XRow(Of LORSAZO.Model.Utility.NotfPlan)("NotfPlanRow", Id)
    End Function

    Public Function NotfPlanSave(ByRef Obj As LORSAZO.Model.Utility.NotfPlan, ByVal UserId As Integer) As Integer Implements ISCOBALService.NotfPlanSave
        Return XSave("NotfPlanSave", Obj, UserId)
    End Function

    Public Function NotificationReport(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal Today As Date) As List(Of LORSAZO.Model.Utility.Notification) Implements ISCOBALService.NotificationReport
        Throw NotAvailable("NotificationReport")
    End Function

    Public Function OpportunityList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList Implements ISCOBALService.OpportunityList
        Return XList(Of ObjectList)("OpportunityList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function OrgChartList(ByVal CompanyId As Integer, ByVal Today As Date) As List(Of LORSAZO.Model.HR.OrgChart) Implements ISCOBALService.OrgChartList
        Throw NotAvailable("OrgChartList")
    End Function

    Public Function OUCosting(ByVal CompanyId As Integer, ByVal OUIds As String, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.Employee) Implements ISCOBALService.OUCosting
        Throw NotAvailable("OUCosting")
    End Function

    Public Function OUList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Common.OU) Implements ISCOBALService.OUList
        Return XList(Of List(Of LORSAZO.Model.Common.OU))("OUList", CompanyId, UserId, ActiveOnly, WithDeleted)
    End Function

    Public Function OUListByUser(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal OUTypeId As Integer, ByVal RoleTypeId As Integer) As List(Of LORSAZO.Model.Common.OU) Implements ISCOBALService.OUListByUser
        Return XList(Of List(Of LORSAZO.Model.Common.OU))("OUListByUser", CompanyId, UserId, OUTypeId, RoleTypeId)
    End Function

    Public Function OURow(ByVal Id As Integer) As LORSAZO.Model.Common.OU Implements ISCOBALService.OURow
        Return XRow(Of LORSAZO.Model.Common.OU)("OURow", Id)
    End Function

    Public Function OUSave(ByVal Obj As LORSAZO.Model.Common.OU, ByVal UserId As Integer) As Integer Implements ISCOBALService.OUSave
        Return XSave("OUSave", Obj, UserId)
    End Function

    Public Function PassportTransList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PassportTransList
        Return XList(Of ObjectList)("PassportTransList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PaymentList(ByVal CompanyId As Integer, ByVal FnTransType As LORSAZO.Model.Finance.fnTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PaymentList
        Return XList(Of ObjectList)("PaymentList", CompanyId, FnTransType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PaymentPostSetupList(ByVal CompanyId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.PaymentPostSetup) Implements ISCOBALService.PaymentPostSetupList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.PaymentPostSetup))("PaymentPostSetupList", CompanyId)
    End Function

    Public Sub PaymentPostSetupSaveList(ByVal PP As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.PaymentPostSetup), ByVal UserId As Integer) Implements ISCOBALService.PaymentPostSetupSaveList
        XSaveList("PaymentPostSetupSaveList", PP, UserId)
    End Sub

    Public Sub PayrollDelete(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal EmployeeId As Integer, ByVal CurrentUserId As Integer) Implements ISCOBALService.PayrollDelete
        Throw NotAvailable("PayrollDelete")
    End Sub

    Public Function PayrollEmployees(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.HR.EmployeeMini) Implements ISCOBALService.PayrollEmployees
        Throw NotAvailable("PayrollEmployees")
    End Function

    Public Function PayrollGenerate(ByVal CompanyId As Integer, ByVal CurrentUserId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.Payroll) Implements ISCOBALService.PayrollGenerate
        Throw NotAvailable("PayrollGenerate")
    End Function

    Public Function PayrollGenerateByProject(ByVal ProjectId As Integer, ByVal UserId As Integer, ByVal PayrollYear As Integer, ByVal IntPayrollMonth As Integer) As List(Of LORSAZO.Model.HR.Payroll) Implements ISCOBALService.PayrollGenerateByProject
        Throw NotAvailable("PayrollGenerateByProject")
    End Function

    Public Function PayrollGenerateOfEmployee(ByVal EmployeeId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal GrossLeavesSalary As Decimal, ByVal GrossANDSalary As Decimal, ByVal WorkingDays As Integer, ByVal MonthWorkingDays As Integer, ByVal ADWorkingDays As Integer, ByVal NonWorkingDays As Integer, ByVal StatusId As Integer, ByVal IncludeInAdvanceInPayroll As Boolean, ByVal CCTypeId As Integer) As LORSAZO.Model.HR.Payroll Implements ISCOBALService.PayrollGenerateOfEmployee
        Throw NotAvailable("PayrollGenerateOfEmployee")
    End Function

    Public Function PayrollList(ByVal CompanyId As Integer, ByVal CurrentUserId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As List(Of LORSAZO.Model.HR.Payroll) Implements ISCOBALService.PayrollList
        Return XList(Of List(Of LORSAZO.Model.HR.Payroll))("PayrollList", CompanyId, CurrentUserId, WKYear, WKMonth)
    End Function

    Public Function PayrollListOfEmployee(ByVal ContractTypeId As Integer, ByVal EmployeeId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As LORSAZO.Model.HR.Payroll Implements ISCOBALService.PayrollListOfEmployee
        Throw NotAvailable("PayrollListOfEmployee")
    End Function

    Public Sub PayrollMonthSave(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) Implements ISCOBALService.PayrollMonthSave
        Throw NotAvailable("PayrollMonthSave")
    End Sub

    Public Function PayrollProjectGenerate(ByVal EmployeeId As Integer, ByVal PayrollYear As Integer, ByVal PayrollMonth As Integer) As List(Of LORSAZO.Model.HR.PayrollProject) Implements ISCOBALService.PayrollProjectGenerate
        Throw NotAvailable("PayrollProjectGenerate")
    End Function

    Public Sub PayrollSave(ByVal Payroll As LORSAZO.Model.HR.Payroll, ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer, ByVal CurrentUserId As Integer) Implements ISCOBALService.PayrollSave
        Throw NotAvailable("PayrollSave")
    End Sub

    Public Function PayrollStatistics(ByVal CompanyId As Integer, ByVal WKYear As Integer, ByVal WKMonth As Integer) As List(Of LORSAZO.Model.HR.PayrollStatistics) Implements ISCOBALService.PayrollStatistics
        Throw NotAvailable("PayrollStatistics")
    End Function

    Public Function PermissionList(ByVal Arg1 As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.Utility.Permission) Implements ISCOBALService.PermissionList
        Return XList(Of List(Of LORSAZO.Model.Utility.Permission))("PermissionList", Arg1, WithDeleted)
    End Function

    Public Function PermissionRow(ByVal Id As Integer) As LORSAZO.Model.Utility.Permission Implements ISCOBALService.PermissionRow
        Return XRow(Of LORSAZO.Model.Utility.Permission)("PermissionRow", Id)
    End Function

    Public Function PermissionSave(ByVal OPermission As LORSAZO.Model.Utility.Permission, ByVal UserId As Integer) As Integer Implements ISCOBALService.PermissionSave
        Return XSave("PermissionSave", OPermission, UserId)
    End Function

    Public Function PolicyGeneralList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PolicyGeneralList
        Return XList(Of ObjectList)("PolicyGeneralList", CompanyId, WithDeleted)
    End Function

    Public Function PolicyGeneralRow(ByVal Id As Integer, ByVal Arg2 As Integer) As LORSAZO.Model.HR.PolicyGeneral Implements ISCOBALService.PolicyGeneralRow
        Return XRow(Of LORSAZO.Model.HR.PolicyGeneral)("PolicyGeneralRow", Id, Arg2)
    End Function

    Public Sub PolicyGeneralSave(ByVal Obj As LORSAZO.Model.HR.PolicyGeneral, ByVal UserId As Integer) Implements ISCOBALService.PolicyGeneralSave
        XSave("PolicyGeneralSave", Obj, UserId)
    End Sub

    Public Function POSInvoiceDelete(ByVal InvoiceId As Integer, ByVal UserId As Integer) As Boolean Implements ISCOBALService.POSInvoiceDelete
        Throw NotAvailable("POSInvoiceDelete")
    End Function

    Public Function POSInvoiceList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSInvoiceList
        Return XList(Of ObjectList)("POSInvoiceList", CompanyId, Arg2, FromDate, ToDate, WithDeleted)
    End Function

    Public Function POSInvoiceRow(ByVal Arg1 As Integer, ByVal InvoiceId As Integer) As LORSAZO.Model.POS.Invoice Implements ISCOBALService.POSInvoiceRow
        Return XRow(Of LORSAZO.Model.POS.Invoice)("POSInvoiceRow", Arg1, InvoiceId)
    End Function

    Public Function POSInvoiceSave(ByVal Inv As LORSAZO.Model.POS.Invoice, ByVal UserId As Integer) As Integer Implements ISCOBALService.POSInvoiceSave
        Return XSave("POSInvoiceSave", Inv, UserId)
    End Function

    Public Function POSInvoicesPending(ByVal POSId As Integer, ByVal CounterId As Integer, ByVal SessionId As Integer) As List(Of LORSAZO.Model.POS.Invoice) Implements ISCOBALService.POSInvoicesPending
        Throw NotAvailable("POSInvoicesPending")
    End Function

    Public Function PositionList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PositionList
        Return XList(Of ObjectList)("PositionList", CompanyId, WithDeleted)
    End Function

    Public Function PositionRow(ByVal Id As Integer) As LORSAZO.Model.HR.Position Implements ISCOBALService.PositionRow
        Return XRow(Of LORSAZO.Model.HR.Position)("PositionRow", Id)
    End Function

    Public Function PositionSave(ByVal C As LORSAZO.Model.HR.Position, ByVal UserId As Integer) As Integer Implements ISCOBALService.PositionSave
        Return XSave("PositionSave", C, UserId)
    End Function

    Public Function POSLocationList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSLocationList
        Return XList(Of ObjectList)("POSLocationList", CompanyId, WithDeleted)
    End Function

    Public Function POSLocationRow(ByVal Id As Integer) As LORSAZO.Model.POS.POSLocation Implements ISCOBALService.POSLocationRow
        Return XRow(Of LORSAZO.Model.POS.POSLocation)("POSLocationRow", Id)
    End Function

    Public Function POSLocationSave(ByVal Obj As LORSAZO.Model.POS.POSLocation, ByVal UserId As Integer) As Integer Implements ISCOBALService.POSLocationSave
        Return XSave("POSLocationSave", Obj, UserId)
    End Function

    Public Function POSPaymentAllocationList(ByVal Arg1 As Integer, ByVal InvoiceId As Integer, ByVal CustomerId As Integer) As List(Of LORSAZO.Model.POS.PaymentAllocation) Implements ISCOBALService.POSPaymentAllocationList
        Return XList(Of List(Of LORSAZO.Model.POS.PaymentAllocation))("POSPaymentAllocationList", Arg1, InvoiceId, CustomerId)
    End Function

    Public Sub POSPaymentAllocationSave(ByVal PaymentId As Integer, ByVal InvoiceId As Integer, ByVal Allocated As Decimal) Implements ISCOBALService.POSPaymentAllocationSave
        XSave("POSPaymentAllocationSave", PaymentId, InvoiceId, Allocated)
    End Sub

    Public Function POSPaymentList(ByVal CompanyId As Integer, ByVal Arg2 As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSPaymentList
        Return XList(Of ObjectList)("POSPaymentList", CompanyId, Arg2, FromDate, ToDate, WithDeleted)
    End Function

    Public Function POSPaymentRow(ByVal Id As Integer) As LORSAZO.Model.POS.Payment Implements ISCOBALService.POSPaymentRow
        Return XRow(Of LORSAZO.Model.POS.Payment)("POSPaymentRow", Id)
    End Function

    Public Function POSPaymentSave(ByVal Pym As LORSAZO.Model.POS.Payment, ByVal UserId As Integer) As Integer Implements ISCOBALService.POSPaymentSave
        Return XSave("POSPaymentSave", Pym, UserId)
    End Function

    Public Function POSResourceList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean) As List(Of LORSAZO.Model.POS.Resource) Implements ISCOBALService.POSResourceList
        Return XList(Of List(Of LORSAZO.Model.POS.Resource))("POSResourceList", CompanyId, Arg2)
    End Function

    Public Function POSSessionByUser(ByVal CounterId As Integer) As LORSAZO.Model.POS.Session Implements ISCOBALService.POSSessionByUser
        Throw NotAvailable("POSSessionByUser")
    End Function

    Public Sub POSSessionClose(ByVal PosSession As LORSAZO.Model.POS.Session) Implements ISCOBALService.POSSessionClose
        Throw NotAvailable("POSSessionClose")
    End Sub

    Public Function POSSessionInfo(ByVal SessionId As Integer) As List(Of LORSAZO.Model.POS.PaymentMethod) Implements ISCOBALService.POSSessionInfo
        Throw NotAvailable("POSSessionInfo")
    End Function

    Public Function POSSessionList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg4 As Integer, ByVal Arg5 As Boolean, ByVal WithDeleted As Boolean, ByVal Arg7 As Boolean) As ObjectList Implements ISCOBALService.POSSessionList
        Return XList(Of ObjectList)("POSSessionList", CompanyId, FromDate, ToDate, Arg4, Arg5, WithDeleted, Arg7)
    End Function

    Public Function POSSessionOpen(ByVal POSId As Integer, ByVal CounterId As Integer, ByVal OpenAmount As Decimal, ByVal OpenNote As String) As LORSAZO.Model.POS.Session Implements ISCOBALService.POSSessionOpen
        Throw NotAvailable("POSSessionOpen")
    End Function

    Public Function POSSessionRow(ByVal Id As Integer) As LORSAZO.Model.POS.Session Implements ISCOBALService.POSSessionRow
        Return XRow(Of LORSAZO.Model.POS.Session)("POSSessionRow", Id)
    End Function

    Public Function PRCalDayList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalDay) Implements ISCOBALService.PRCalDayList
        Return XList(Of List(Of LORSAZO.Model.HR.PRCalDay))("PRCalDayList", ProjectId, Year, Month, EmployeeId)
    End Function

    Public Sub PRCalDaySave(ByVal Project_id As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal AttStatusId As List(Of LORSAZO.Model.HR.PRCalDay), ByVal UserId As Integer) Implements ISCOBALService.PRCalDaySave
        XSaveList("PRCalDaySave", Project_id, Year, Month, AttStatusId, UserId)
    End Sub

    Public Sub PRCalDayTempDelete(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer) Implements ISCOBALService.PRCalDayTempDelete
        Throw NotAvailable("PRCalDayTempDelete")
    End Sub

    Public Function PRCalDayTempList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalDayTemp) Implements ISCOBALService.PRCalDayTempList
        Return XList(Of List(Of LORSAZO.Model.HR.PRCalDayTemp))("PRCalDayTempList", ProjectId, Year, Month, EmployeeId)
    End Function

    Public Sub PRCalDayTempSave(ByVal ProjectId As Integer, ByVal FiscalYear As Integer, ByVal FiscalMonth As Integer, ByVal AttStatusId As List(Of LORSAZO.Model.HR.PRCalDayTemp), ByVal UserId As Integer) Implements ISCOBALService.PRCalDayTempSave
        XSaveList("PRCalDayTempSave", ProjectId, FiscalYear, FiscalMonth, AttStatusId, UserId)
    End Sub

    Public Function PRCalMonthList(ByVal ProjectId As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRCalMonth) Implements ISCOBALService.PRCalMonthList
        Return XList(Of List(Of LORSAZO.Model.HR.PRCalMonth))("PRCalMonthList", ProjectId, Year, Month, EmployeeId)
    End Function

    Public Sub PRCalMonthSave(ByVal Project_id As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal CalMonths As List(Of LORSAZO.Model.HR.PRCalMonth), ByVal UserId As Integer) Implements ISCOBALService.PRCalMonthSave
        XSaveList("PRCalMonthSave", Project_id, Year, Month, CalMonths, UserId)
    End Sub

    Public Function PREmployeeJobRoleList(ByVal EmployeeId As Integer, ByVal JobRoleId As Integer, ByVal ProjectId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.HR.PREmployeeJobRole) Implements ISCOBALService.PREmployeeJobRoleList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.HR.PREmployeeJobRole))("PREmployeeJobRoleList", EmployeeId, JobRoleId, ProjectId)
    End Function

    Public Function PREmployeeJobRoleSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.HR.PREmployeeJobRole), ByVal UserId As Integer) As Integer Implements ISCOBALService.PREmployeeJobRoleSave
        Return XSaveList("PREmployeeJobRoleSave", Lst, UserId)
    End Function

    Public Function PriceListList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PriceListList
        Return XList(Of ObjectList)("PriceListList", CompanyId, WithDeleted)
    End Function

    Public Function PriceListRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.PriceList Implements ISCOBALService.PriceListRow
        Return XRow(Of LORSAZO.Model.Inventory.PriceList)("PriceListRow", Id)
    End Function

    Public Function PriceListSave(ByVal Obj As LORSAZO.Model.Inventory.PriceList, ByVal UserId As Integer) As Integer Implements ISCOBALService.PriceListSave
        Return XSave("PriceListSave", Obj, UserId)
    End Function

    Public Function PRJobRoleList(ByVal CompanyId As Integer, ByVal Param1 As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRJobRoleList
        Return XList(Of ObjectList)("PRJobRoleList", CompanyId, Param1, WithDeleted)
    End Function

    Public Function PRJobRoleRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRJobRole Implements ISCOBALService.PRJobRoleRow
        Return XRow(Of LORSAZO.Model.HR.PRJobRole)("PRJobRoleRow", Id)
    End Function

    Public Function PRJobRoleSave(ByVal Row As LORSAZO.Model.HR.PRJobRole, ByVal UserId As Integer) As Integer Implements ISCOBALService.PRJobRoleSave
        Return XSave("PRJobRoleSave", Row, UserId)
    End Function

    Public Function ProcessList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProcessList
        Return XList(Of ObjectList)("ProcessList", WithDeleted)
    End Function

    Public Function ProductBreakdown(ByVal SalesOrderId As Integer, ByVal InvoiceId As Integer, ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.Product) Implements ISCOBALService.ProductBreakdown
        Throw NotAvailable("ProductBreakdown")
    End Function

    Public Function ProductGenerate(ByVal AttributeSetId As Integer, ByVal ProductId As Integer, ByVal ProductName As String) As DataTable Implements ISCOBALService.ProductGenerate
        Throw NotAvailable("ProductGenerate")
    End Function

    Public Sub ProductGenerateSave(ByVal Category As String, ByVal Product As LORSAZO.Model.Inventory.Product) Implements ISCOBALService.ProductGenerateSave
        Throw NotAvailable("ProductGenerateSave")
    End Sub

    Public Function ProductInfo(ByVal CompanyId As Integer, ByVal ProductId As Integer, ByVal VariationId As Integer, ByVal WarehouseId As Integer, ByVal BarcodeNo As String, ByVal UPC As String, ByVal SerialNo As String, ByVal LanguageId As Integer) As LORSAZO.Model.Inventory.Product Implements ISCOBALService.ProductInfo
        Throw NotAvailable("ProductInfo")
    End Function

    Public Function ProductList(ByVal CompanyId As Integer, ByVal Param1 As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProductList
        Return XList(Of ObjectList)("ProductList", CompanyId, Param1, WithDeleted)
    End Function

    Public Function ProductListByCategory(ByVal WarehouseId As Integer, ByVal CategoryId As Integer) As List(Of LORSAZO.Model.Inventory.Product) Implements ISCOBALService.ProductListByCategory
        Return XList(Of List(Of LORSAZO.Model.Inventory.Product))("ProductListByCategory", WarehouseId, CategoryId)
    End Function

    Public Function ProductListQBrowse(ByVal TargetId As LORSAZO.Model.Inventory.ProductListTargetEnum, ByVal WarehouseId As Integer, ByVal SelectedCategoryId As Integer, ByVal VendorId As Integer) As List(Of LORSAZO.Model.Inventory.Product) Implements ISCOBALService.ProductListQBrowse
        Return XList(Of List(Of LORSAZO.Model.Inventory.Product))("ProductListQBrowse", TargetId, WarehouseId, SelectedCategoryId, VendorId)
    End Function

    Public Function ProductMovement(ByVal Id As Integer) As List(Of LORSAZO.Model.Inventory.ProductMovement) Implements ISCOBALService.ProductMovement
        Throw NotAvailable("ProductMovement")
    End Function

    Public Function ProductRow(ByVal ProductId As Integer) As LORSAZO.Model.Inventory.Product Implements ISCOBALService.ProductRow
        Return XRow(Of LORSAZO.Model.Inventory.Product)("ProductRow", ProductId)
    End Function

    Public Function ProductSave(ByVal Item As LORSAZO.Model.Inventory.Product, ByVal UserId As Integer) As Integer Implements ISCOBALService.ProductSave
        Return XSave("ProductSave", Item, UserId)
    End Function

    Public Function ProjectCosting(ByVal CompanyId As Integer, ByVal Projects As String, ByVal Year As Integer, ByVal Month As Integer, ByVal IncludeContractSalary As Boolean) As List(Of LORSAZO.Model.HR.PREmployeeJobRole) Implements ISCOBALService.ProjectCosting
        Throw NotAvailable("ProjectCosting")
    End Function

    Public Function ProspectList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProspectList
        Return XList(Of ObjectList)("ProspectList", CompanyId, WithDeleted)
    End Function

    Public Function ProspectRow(ByVal Id As Integer) As LORSAZO.Model.CRM.Prospect Implements ISCOBALService.ProspectRow
        Return XRow(Of LORSAZO.Model.CRM.Prospect)("ProspectRow", Id)
    End Function

    Public Function ProspectSave(ByVal Obj As LORSAZO.Model.CRM.Prospect, ByVal UserId As Integer) As Integer Implements ISCOBALService.ProspectSave
        Return XSave("ProspectSave", Obj, UserId)
    End Function

    Public Function ProvisionAdjustmentList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProvisionAdjustmentList
        Return XList(Of ObjectList)("ProvisionAdjustmentList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PRProjectList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRProjectList
        Return XList(Of ObjectList)("PRProjectList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function PRProjectRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRProject Implements ISCOBALService.PRProjectRow
        Return XRow(Of LORSAZO.Model.HR.PRProject)("PRProjectRow", Id)
    End Function

    Public Function PRProjectSave(ByRef Obj As LORSAZO.Model.HR.PRProject, ByVal UserId As Integer) As Integer Implements ISCOBALService.PRProjectSave
        Return XSave("PRProjectSave", Obj, UserId)
    End Function

    Public Function PRSalesIncentiveItemByEmployee(ByVal CompanyId As Integer, ByVal EmployeeId As Integer) As List(Of LORSAZO.Model.HR.PRSalesIncentiveItem) Implements ISCOBALService.PRSalesIncentiveItemByEmployee
        Throw NotAvailable("PRSalesIncentiveItemByEmployee")
    End Function

    Public Function PRSalesIncentiveItemValidate(ByVal IdNumber As String, ByVal ProjectId As Integer) As LORSAZO.Model.HR.EmployeeMini Implements ISCOBALService.PRSalesIncentiveItemValidate
        Throw NotAvailable("PRSalesIncentiveItemValidate")
    End Function

    Public Function PRSalesIncentiveList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRSalesIncentiveList
        Return XList(Of ObjectList)("PRSalesIncentiveList", CompanyId, WithDeleted)
    End Function

    Public Function PRSalesIncentiveListPending(ByVal CompanyId As Integer, ByVal SalesInsuranceId As Integer) As List(Of LORSAZO.Model.HR.PRSalesIncentive) Implements ISCOBALService.PRSalesIncentiveListPending
        Throw NotAvailable("PRSalesIncentiveListPending")
    End Function

    Public Function PRSalesIncentiveRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRSalesIncentive Implements ISCOBALService.PRSalesIncentiveRow
        Return XRow(Of LORSAZO.Model.HR.PRSalesIncentive)("PRSalesIncentiveRow", Id)
    End Function

    Public Function PRSalesIncentiveSave(ByVal Obj As LORSAZO.Model.HR.PRSalesIncentive, ByVal UserId As Integer) As Integer Implements ISCOBALService.PRSalesIncentiveSave
        Return XSave("PRSalesIncentiveSave", Obj, UserId)
    End Function

    Public Function PRSalesInsuranceIsExists(ByVal SalesInsuranceId As Integer, ByVal Year As Integer, ByVal Month As Integer) As Boolean Implements ISCOBALService.PRSalesInsuranceIsExists
        Throw NotAvailable("PRSalesInsuranceIsExists")
    End Function

    Public Function PRSalesInsuranceItemCalculate(ByVal CompanyId As Integer, ByVal SalesIncentiveIds As String, ByVal Year As Integer, ByVal Month As Integer) As List(Of LORSAZO.Model.HR.PRSalesInsuranceItem) Implements ISCOBALService.PRSalesInsuranceItemCalculate
        Throw NotAvailable("PRSalesInsuranceItemCalculate")
    End Function

    Public Function PRSalesInsuranceItemDue(ByVal CompanyId As Integer, ByVal AtDate As Date, ByVal WithPosted As Boolean) As List(Of LORSAZO.Model.HR.PRSalesInsuranceItem) Implements ISCOBALService.PRSalesInsuranceItemDue
        Throw NotAvailable("PRSalesInsuranceItemDue")
    End Function

    Public Sub PRSalesInsuranceItemPost(ByVal SelectedIds As String, ByVal Year As Integer, ByVal Month As Integer) Implements ISCOBALService.PRSalesInsuranceItemPost
        Throw NotAvailable("PRSalesInsuranceItemPost")
    End Sub

    Public Sub PRSalesInsuranceItemUnPost(ByVal SelectedIds As String) Implements ISCOBALService.PRSalesInsuranceItemUnPost
        Throw NotAvailable("PRSalesInsuranceItemUnPost")
    End Sub

    Public Function PRSalesInsuranceList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRSalesInsuranceList
        Return XList(Of ObjectList)("PRSalesInsuranceList", CompanyId, WithDeleted)
    End Function

    Public Function PRSalesInsuranceRow(ByVal Id As Integer) As LORSAZO.Model.HR.PRSalesInsurance Implements ISCOBALService.PRSalesInsuranceRow
        Return XRow(Of LORSAZO.Model.HR.PRSalesInsurance)("PRSalesInsuranceRow", Id)
    End Function

    Public Function PRSalesInsuranceSave(ByVal Obj As LORSAZO.Model.HR.PRSalesInsurance, ByVal UserId As Integer) As Integer Implements ISCOBALService.PRSalesInsuranceSave
        Return XSave("PRSalesInsuranceSave", Obj, UserId)
    End Function

    Public Sub PRSalesInsuranceUnPost(ByVal Id As Integer, ByVal UserId As Integer) Implements ISCOBALService.PRSalesInsuranceUnPost
        Throw NotAvailable("PRSalesInsuranceUnPost")
    End Sub

    Public Function PRStatusList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRStatusList
        Return XList(Of ObjectList)("PRStatusList", WithDeleted)
    End Function

    Public Function PRStatusRow(ByVal Id As Integer) As LORSAZO.Model.Finance.PRStatus Implements ISCOBALService.PRStatusRow
        Return XRow(Of LORSAZO.Model.Finance.PRStatus)("PRStatusRow", Id)
    End Function

    Public Function PRStatusSave(ByVal Rec As LORSAZO.Model.Finance.PRStatus, ByVal UserId As Integer) As Integer Implements ISCOBALService.PRStatusSave
        Return XSave("PRStatusSave", Rec, UserId)
    End Function

    Public Function PRTransItemPending(ByVal CompanyId As Integer, ByVal Target As Integer, ByVal DimensionValueId As Integer) As List(Of LORSAZO.Model.Finance.PRTransItem) Implements ISCOBALService.PRTransItemPending
        Throw NotAvailable("PRTransItemPending")
    End Function

    Public Function PRTransList(ByVal CompanyId As Integer, ByVal FnPRTransType As LORSAZO.Model.Finance.fnPRTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRTransList
        Return XList(Of ObjectList)("PRTransList", CompanyId, FnPRTransType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PublishList(ByVal CompanyId As Integer, ByVal PubllishSource As LORSAZO.Model.Common.PubllishSource, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PublishList
        Return XList(Of ObjectList)("PublishList", CompanyId, PubllishSource, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PublishRow(ByVal Id As Integer) As LORSAZO.Model.Common.Publish Implements ISCOBALService.PublishRow
        Return XRow(Of LORSAZO.Model.Common.Publish)("PublishRow", Id)
    End Function

    Public Function PublishSave(ByVal Obj As LORSAZO.Model.Common.Publish, ByVal UserId As Integer) As Integer Implements ISCOBALService.PublishSave
        Return XSave("PublishSave", Obj, UserId)
    End Function

    Public Function PublishSend(ByVal Id As Integer, ByVal WCFServiceURL As String, ByVal UserId As Integer) As Integer Implements ISCOBALService.PublishSend
        Throw NotAvailable("PublishSend")
    End Function

    Public Function PunchEnrollmentList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PunchEnrollmentList
        Return XList(Of ObjectList)("PunchEnrollmentList", CompanyId, WithDeleted)
    End Function

    Public Function PunchEnrollmentRow(ByVal Id As Integer, ByVal Arg2 As Integer, ByVal Arg3 As String) As LORSAZO.Model.HR.PunchEnrollment Implements ISCOBALService.PunchEnrollmentRow
        Return XRow(Of LORSAZO.Model.HR.PunchEnrollment)("PunchEnrollmentRow", Id, Arg2, Arg3)
    End Function

    Public Function PunchEnrollmentSave(ByVal Obj As LORSAZO.Model.HR.PunchEnrollment, ByVal UserId As Integer) As Integer Implements ISCOBALService.PunchEnrollmentSave
        Return XSave("PunchEnrollmentSave", Obj, UserId)
    End Function

    Public Function PunchList(ByVal EmployeeId As Integer, ByVal AtDate As Date) As List(Of LORSAZO.Model.HR.Punch) Implements ISCOBALService.PunchList
        Return XList(Of List(Of LORSAZO.Model.HR.Punch))("PunchList", EmployeeId, AtDate)
    End Function

    Public Function PunchMigrationList() As List(Of LORSAZO.Model.HR.PunchMigration) Implements ISCOBALService.PunchMigrationList
        Return XList(Of List(Of LORSAZO.Model.HR.PunchMigration))("PunchMigrationList")
    End Function

    Public Function PunchRow(ByVal PunchId As Integer) As LORSAZO.Model.HR.Punch Implements ISCOBALService.PunchRow
        Return XRow(Of LORSAZO.Model.HR.Punch)("PunchRow", PunchId)
    End Function

    Public Function QuotationList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefTypeId As Integer, ByVal RefId As Integer) As ObjectList Implements ISCOBALService.QuotationList
        Return XList(Of ObjectList)("QuotationList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function ResumeDutyList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ResumeDutyList
        Return XList(Of ObjectList)("ResumeDutyList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function RoleList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.RoleList
        Return XList(Of ObjectList)("RoleList", WithDeleted)
    End Function

    Public Function RoleRow(ByVal Id As Integer) As LORSAZO.Model.Common.Role Implements ISCOBALService.RoleRow
        Return XRow(Of LORSAZO.Model.Common.Role)("RoleRow", Id)
    End Function

    Public Function RoleSave(ByVal RoleObj As LORSAZO.Model.Common.Role, ByVal UserId As Integer) As Integer Implements ISCOBALService.RoleSave
        Return XSave("RoleSave", RoleObj, UserId)
    End Function

    Public Function SalesOrderList(ByVal CompanyId As Integer, ByVal CrTransType As LORSAZO.Model.CRM.crTransType, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean, ByVal RefId As Integer) As ObjectList Implements ISCOBALService.SalesOrderList
        Return XList(Of ObjectList)("SalesOrderList", CompanyId, CrTransType, UserId, FromDate, ToDate, WithDeleted, RefId)
    End Function

    Public Function SalesOrderStatusReport(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.CRM.SalesOrderItem) Implements ISCOBALService.SalesOrderStatusReport
        Throw NotAvailable("SalesOrderStatusReport")
    End Function

    Public Function SalesPurchaseReport(ByVal CompanyId As Integer, ByVal RefName As String, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable Implements ISCOBALService.SalesPurchaseReport
        Throw NotAvailable("SalesPurchaseReport")
    End Function

    Public Function SaveDateTime(ByVal DateOnly As Date, ByVal DateAndTime As Date, ByVal DateAndTimeOff As Date) As String Implements ISCOBALService.SaveDateTime
        Throw NotAvailable("SaveDateTime")
    End Function

    Public Sub SaveFastReport(ByVal ReportFilename As String, ByVal ReportFolderName As String, ByVal Report As Byte()) Implements ISCOBALService.SaveFastReport
        Throw NotAvailable("SaveFastReport")
    End Sub

    Public Function ScheduleDuePayments(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.CRM.Schedule) Implements ISCOBALService.ScheduleDuePayments
        Throw NotAvailable("ScheduleDuePayments")
    End Function

    Public Function ScheduleList(ByVal RefName As String, ByVal RefId As Integer, ByVal VhrItemId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.Schedule) Implements ISCOBALService.ScheduleList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.Schedule))("ScheduleList", RefName, RefId, VhrItemId)
    End Function

    Public Sub ScheduleSave(ByVal Schedule As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.Schedule), ByVal UserId As Integer) Implements ISCOBALService.ScheduleSave
        XSaveList("ScheduleSave", Schedule, UserId)
    End Sub

    Public Sub SendEmail(ByVal Email As LORSAZO.Model.Common.Email, ByVal EmailSetting As LORSAZO.Model.Common.EmailSetting) Implements ISCOBALService.SendEmail
        Throw NotAvailable("SendEmail")
    End Sub

    Public Function SessionList(ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As List(Of LORSAZO.Model.Common.USession) Implements ISCOBALService.SessionList
        Return XList(Of List(Of LORSAZO.Model.Common.USession))("SessionList", UserId, FromDate, ToDate)
    End Function

    Public Function SettlementInvoice(ByVal RefName As String, ByVal RefId As Integer, ByVal Arg3 As Boolean) As System.ComponentModel.BindingList(Of LORSAZO.Model.Finance.SettlementInvoice) Implements ISCOBALService.SettlementInvoice
        Throw NotAvailable("SettlementInvoice")
    End Function

    Public Function ShiftEmployeeList(ByVal CompanyId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ShiftEmployeeList
        Return XList(Of ObjectList)("ShiftEmployeeList", CompanyId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ShiftList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ShiftList
        Return XList(Of ObjectList)("ShiftList", CompanyId, WithDeleted)
    End Function

    Public Function SignatoryList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.SignatoryList
        Return XList(Of ObjectList)("SignatoryList", CompanyId, WithDeleted)
    End Function

    Public Function SignatoryRow(ByVal Id As Integer) As LORSAZO.Model.HR.Signatory Implements ISCOBALService.SignatoryRow
        Return XRow(Of LORSAZO.Model.HR.Signatory)("SignatoryRow", Id)
    End Function

    Public Function SignatorySave(ByVal Row As LORSAZO.Model.HR.Signatory, ByVal UserId As Integer) As Integer Implements ISCOBALService.SignatorySave
        Return XSave("SignatorySave", Row, UserId)
    End Function

    Public Sub SignatureRequest(ByVal Obj As LORSAZO.Model.Common.Signature, ByVal UserId As Integer) Implements ISCOBALService.SignatureRequest
        Throw NotAvailable("SignatureRequest")
    End Sub

    Public Function SignatureRow(ByVal RefName As String, ByVal RefId As Integer, Optional ByVal Arg3 As String = "") As LORSAZO.Model.Common.Signature Implements ISCOBALService.SignatureRow
        Return XRow(Of LORSAZO.Model.Common.Signature)("SignatureRow", RefName, RefId, Arg3)
    End Function

    Public Sub SignatureSendEmail(ByVal Obj As LORSAZO.Model.Common.Signature, ByVal Recepient As String, ByVal Email As String) Implements ISCOBALService.SignatureSendEmail
        Throw NotAvailable("SignatureSendEmail")
    End Sub

    Public Sub SignatureUpdate(ByVal Obj As LORSAZO.Model.Common.Signature) Implements ISCOBALService.SignatureUpdate
        Throw NotAvailable("SignatureUpdate")
    End Sub

    Public Function SPAccountList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Finance.SPAccount) Implements ISCOBALService.SPAccountList
        Return XList(Of List(Of LORSAZO.Model.Finance.SPAccount))("SPAccountList", CompanyId)
    End Function

    Public Sub SPAccountSaveList(ByVal SP As List(Of LORSAZO.Model.Finance.SPAccount), ByVal UserId As Integer) Implements ISCOBALService.SPAccountSaveList
        XSaveList("SPAccountSaveList", SP, UserId)
    End Sub

    Public Function StockItemLocation(ByVal SalesOrderId As Integer, ByVal InvoiceId As Integer, ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.ItemLocation) Implements ISCOBALService.StockItemLocation
        Throw NotAvailable("StockItemLocation")
    End Function

    Public Function StockItemsList(ByVal TransId As Integer) As List(Of LORSAZO.Model.Inventory.Item) Implements ISCOBALService.StockItemsList
        Throw NotAvailable("StockItemsList")
    End Function

    Public Function StockItemsReport(ByVal Warehouse As Integer, ByVal IncludeChildren As Boolean, ByVal ProductId As Integer) As List(Of LORSAZO.Model.Inventory.Product) Implements ISCOBALService.StockItemsReport
        Throw NotAvailable("StockItemsReport")
    End Function

    Public Sub StockItemsSave(ByVal HasChanged As List(Of LORSAZO.Model.Inventory.Item), ByVal UserId As Integer) Implements ISCOBALService.StockItemsSave
        Throw NotAvailable("StockItemsSave")
    End Sub

    Public Function StockItemTrackList(ByVal ItemId As Integer) As List(Of LORSAZO.Model.Inventory.ItemTrack) Implements ISCOBALService.StockItemTrackList
        Throw NotAvailable("StockItemTrackList")
    End Function

    Public Function StockReport(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Inventory.Item) Implements ISCOBALService.StockReport
        Throw NotAvailable("StockReport")
    End Function

    Public Function SubAccountList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.SubAccountList
        Return XList(Of ObjectList)("SubAccountList", CompanyId, ActiveOnly, WithDeleted)
    End Function

    Public Function SubAccountRow(ByVal Id As Integer) As LORSAZO.Model.Finance.SubAccount Implements ISCOBALService.SubAccountRow
        Return XRow(Of LORSAZO.Model.Finance.SubAccount)("SubAccountRow", Id)
    End Function

    Public Function SubAccountSave(ByVal SubAccount As LORSAZO.Model.Finance.SubAccount, ByVal UserId As Integer) As Integer Implements ISCOBALService.SubAccountSave
        Return XSave("SubAccountSave", SubAccount, UserId)
    End Function

    Public Function TaxList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TaxList
        Return XList(Of ObjectList)("TaxList", CompanyId, WithDeleted)
    End Function

    Public Function TaxRow(ByVal Id As Integer) As LORSAZO.Model.Finance.Tax Implements ISCOBALService.TaxRow
        Return XRow(Of LORSAZO.Model.Finance.Tax)("TaxRow", Id)
    End Function

    Public Function TaxSave(ByVal Obj As LORSAZO.Model.Finance.Tax, ByVal UserId As Integer) As Integer Implements ISCOBALService.TaxSave
        Return XSave("TaxSave", Obj, UserId)
    End Function

    Public Function TicketCategoryList(ByVal CompanyId As Integer, ByVal Arg2 As Boolean, ByVal Arg3 As Boolean, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TicketCategoryList
        Return XList(Of ObjectList)("TicketCategoryList", CompanyId, Arg2, Arg3, UserId, WithDeleted)
    End Function

    Public Function TicketCategoryRow(ByVal Id As Integer) As LORSAZO.Model.CRM.TicketCategory Implements ISCOBALService.TicketCategoryRow
        Return XRow(Of LORSAZO.Model.CRM.TicketCategory)("TicketCategoryRow", Id)
    End Function

    Public Function TicketCategorySave(ByVal Obj As LORSAZO.Model.CRM.TicketCategory, ByVal UserId As Integer) As Integer Implements ISCOBALService.TicketCategorySave
        Return XSave("TicketCategorySave", Obj, UserId)
    End Function

    Public Function TicketCategoryUsers(ByVal CompanyId As Integer, ByVal CategoryId As Integer) As List(Of LORSAZO.Model.Common.User) Implements ISCOBALService.TicketCategoryUsers
        Throw NotAvailable("TicketCategoryUsers")
    End Function

    Public Function TicketList(ByVal FromDate As Date, ByVal ToDate As Date, ByVal Arg3 As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TicketList
        Return XList(Of ObjectList)("TicketList", FromDate, ToDate, Arg3, WithDeleted)
    End Function

    Public Function TicketRow(ByVal Id As Integer, ByVal Arg2 As Boolean) As LORSAZO.Model.CRM.Ticket Implements ISCOBALService.TicketRow
        Return XRow(Of LORSAZO.Model.CRM.Ticket)("TicketRow", Id, Arg2)
    End Function

    Public Function TicketSave(ByVal Obj As LORSAZO.Model.CRM.Ticket, ByVal Arg2 As Boolean) As Integer Implements ISCOBALService.TicketSave
        Return XSave("TicketSave", Obj, Arg2)
    End Function

    Public Function TransItemIsAvailable(ByVal WrItems As List(Of LORSAZO.Model.Inventory.TransItemMini), ByVal WarehouseId As Integer) As List(Of LORSAZO.Model.Inventory.TransItemMini) Implements ISCOBALService.TransItemIsAvailable
        Throw NotAvailable("TransItemIsAvailable")
    End Function

    Public Function TranslationList(ByVal TranslationType As Integer, ByVal Language As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Translation) Implements ISCOBALService.TranslationList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Translation))("TranslationList", TranslationType, Language)
    End Function

    Public Sub TranslationSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Utility.Translation), ByVal UserId As Integer) Implements ISCOBALService.TranslationSave
        XSaveList("TranslationSave", Lst, UserId)
    End Sub

    Public Function TransList(ByVal CompanyId As Integer, ByVal InTransType As LORSAZO.Model.Inventory.inTransType, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TransList
        Return XList(Of ObjectList)("TransList", CompanyId, InTransType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function TransRow(ByVal TransId As Integer) As LORSAZO.Model.Inventory.Trans Implements ISCOBALService.TransRow
        Return XRow(Of LORSAZO.Model.Inventory.Trans)("TransRow", TransId)
    End Function

    Public Function TransTypeList(ByVal CompanyId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As List(Of LORSAZO.Model.HR.TransType) Implements ISCOBALService.TransTypeList
        Return XList(Of List(Of LORSAZO.Model.HR.TransType))("TransTypeList", CompanyId, LanguageId, WithDeleted)
    End Function

    Public Function UOMList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.UOMList
        Return XList(Of ObjectList)("UOMList", WithDeleted)
    End Function

    Public Function UOMRow(ByVal Id As Integer) As LORSAZO.Model.Common.UOM Implements ISCOBALService.UOMRow
        Return XRow(Of LORSAZO.Model.Common.UOM)("UOMRow", Id)
    End Function

    Public Function UOMSave(ByVal UOM As LORSAZO.Model.Common.UOM, ByVal UserId As Integer) As Integer Implements ISCOBALService.UOMSave
        Return XSave("UOMSave", UOM, UserId)
    End Function

    Public Function UserDiscountPolicyList(ByVal CompanyId As Integer) As List(Of LORSAZO.Model.Common.UserDiscountPolicy) Implements ISCOBALService.UserDiscountPolicyList
        Return XList(Of List(Of LORSAZO.Model.Common.UserDiscountPolicy))("UserDiscountPolicyList", CompanyId)
    End Function

    Public Sub UserDiscountPolicySave(ByVal PolicyDiscount As List(Of LORSAZO.Model.Common.UserDiscountPolicy), ByVal UserId As Integer) Implements ISCOBALService.UserDiscountPolicySave
        XSaveList("UserDiscountPolicySave", PolicyDiscount, UserId)
    End Sub

    Public Function UserList(ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.UserList
        Return XList(Of ObjectList)("UserList", WithDeleted)
    End Function

    Public Function UserRoleOUList(ByVal UserId As Integer, ByVal RoleId As Integer, ByVal OUId As Integer) As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.UserRoleOU) Implements ISCOBALService.UserRoleOUList
        Return XList(Of System.ComponentModel.BindingList(Of LORSAZO.Model.Common.UserRoleOU))("UserRoleOUList", UserId, RoleId, OUId)
    End Function

    Public Sub UserRoleOUSave(ByVal Lst As System.ComponentModel.BindingList(Of LORSAZO.Model.Common.UserRoleOU), ByVal UserId As Integer) Implements ISCOBALService.UserRoleOUSave
        XSaveList("UserRoleOUSave", Lst, UserId)
    End Sub

    Public Function VendorList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VendorList
        Return XList(Of ObjectList)("VendorList", CompanyId, ActiveOnly, WithDeleted)
    End Function

    Public Function VhrList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VhrList
        Return XList(Of ObjectList)("VhrList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function VhrNavigate(ByVal CompanyId As Integer, ByVal VhrId As Integer, ByVal Direction As LORSAZO.Model.Common.NavigateEnum) As Integer Implements ISCOBALService.VhrNavigate
        Throw NotAvailable("VhrNavigate")
    End Function

    Public Function VhrRow(ByVal VhrId As Integer, ByVal UserId As Integer) As LORSAZO.Model.Finance.Voucher Implements ISCOBALService.VhrRow
        Return XRow(Of LORSAZO.Model.Finance.Voucher)("VhrRow", VhrId, UserId)
    End Function

    Public Function VhrSave(ByVal Vhr As LORSAZO.Model.Finance.Voucher) As Integer Implements ISCOBALService.VhrSave
        Return XSave("VhrSave", Vhr)
    End Function

    Public Function VhrTypeList(ByVal CompanyId As Integer, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VhrTypeList
        Return XList(Of ObjectList)("VhrTypeList", CompanyId, SecuredOnly, UserId, WithDeleted)
    End Function

    Public Function VhrTypeRow(ByVal Id As Integer) As LORSAZO.Model.Finance.VhrType Implements ISCOBALService.VhrTypeRow
        Return XRow(Of LORSAZO.Model.Finance.VhrType)("VhrTypeRow", Id)
    End Function

    Public Function VhrTypeSave(ByVal VhrTyperow As LORSAZO.Model.Finance.VhrType, ByVal UserId As Integer) As Integer Implements ISCOBALService.VhrTypeSave
        Return XSave("VhrTypeSave", VhrTyperow, UserId)
    End Function

    Public Sub VhrUnPost(ByVal VhrId As Integer) Implements ISCOBALService.VhrUnPost
        Throw NotAvailable("VhrUnPost")
    End Sub

    Public Function ViolationList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ViolationList
        Return XList(Of ObjectList)("ViolationList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ViolationTypeList(ByVal CompanyId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ViolationTypeList
        Return XList(Of ObjectList)("ViolationTypeList", CompanyId, WithDeleted)
    End Function

    Public Function ViolationTypeRow(ByVal Id As Integer) As LORSAZO.Model.HR.ViolationType Implements ISCOBALService.ViolationTypeRow
        Return XRow(Of LORSAZO.Model.HR.ViolationType)("ViolationTypeRow", Id)
    End Function

    Public Function ViolationTypeSave(ByRef Obj As LORSAZO.Model.HR.ViolationType, ByVal UserId As Integer) As Integer Implements ISCOBALService.ViolationTypeSave
        Return XSave("ViolationTypeSave", Obj, UserId)
    End Function

    Public Function WarehouseList(ByVal CompanyId As Integer, ByVal ActiveOnly As Boolean, ByVal SecuredOnly As Boolean, ByVal UserId As Integer, ByVal LanguageId As Integer, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.WarehouseList
        Return XList(Of ObjectList)("WarehouseList", CompanyId, ActiveOnly, SecuredOnly, UserId, LanguageId, WithDeleted)
    End Function

    Public Function WarehouseRow(ByVal Id As Integer) As LORSAZO.Model.Inventory.Warehouse Implements ISCOBALService.WarehouseRow
        Return XRow(Of LORSAZO.Model.Inventory.Warehouse)("WarehouseRow", Id)
    End Function

    Public Function WarehouseSave(ByRef Warehouse As LORSAZO.Model.Inventory.Warehouse, ByVal UserId As Integer) As Integer Implements ISCOBALService.WarehouseSave
        Return XSave("WarehouseSave", Warehouse, UserId)
    End Function

    Public Function WarningList(ByVal CompanyId As Integer, ByVal UserId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal WithDeleted As Boolean) As ObjectList Implements ISCOBALService.WarningList
        Return XList(Of ObjectList)("WarningList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

End Class
