' Part of the replacement for the LORSAZO application server (the real one can't be had here): every operation of
' the contract that ServiceStart.vb, ServiceUI.vb and Service.vb don't write out, each calling the shared helpers
' (XList, XRow, XSave, XSaveList) or naming itself as not available yet.
Imports System.ComponentModel

Partial Public Class Service

    ''' <summary>The list operation that ListHelper.GetListData calls for each ListType (Dashboard: the dashboards that DashboardChangeFrm deletes).</summary>
    Private Const ListOperations As String =
        "User=UserList;Bankaccount=BankAccountList;FinBanks=BankAccountList;Banks=BankAccountList;BankAccountByCurrency=BankAccountList;Company=CompanyList;Country=CountryList;Currency=CurrencyList;ExchangeRate=ExchangeList;Customer=CustomerList;Customers=CustomerList;coCustomer=CustomerList" & ";" &
        "Lookup=LookupList;Vendor=VendorList;OU=OUList;OrgUnit=OUList;Role=RoleList;DashboardWidget=DashboardWidgetList;Image=ImageList;LogTable=LogTableList;Report=PublishList" & ";" &
        "tblTables=LogTableList;VendorsCRM=VendorList;coVendor=VendorList" & ";" &
        "Design=PublishList;Workflow=PublishList;Webform=PublishList;Dashboard=DashboardList;UOM=UOMList;ChequeBook=ChequeBookList;ChequeDesign=ChequeDesignList;ChequePrint=ChequePrintList" & ";" &
        "LetterHead=LetterHeadList;Area=AreaList;AreaGroup=AreaGroupList;Default=DefaultValueList;EmailSetting=EmailSettingList;Document=DocumentListGeneral;DocType=DocTypeList;JobPost=JobPostList" & ";" &
        "Candidate=CandidateList;Holiday=HolidayList;AdditionDeduction=AdditionDeductionList;Warning=WarningList;Position=PositionList;EmpPosition=PositionList;AnnualLeave=LeaveList;SickLeave=LeaveList;LifeInsuranceLeave=LeaveList" & ";" &
        "PaternalLeave=LeaveList;MaternalLeave=LeaveList;AllLeave=LeaveList;UnPaidLeave=LeaveList;ResumeDuty=ResumeDutyList;HRPayment=HRPaymentList;GForm=GFormList;MgrpAllowance=MGRPAllowanceList" & ";" &
        "PRSalesIncentive=PRSalesIncentiveList;PRSalesInsurance=PRSalesInsuranceList;Employee=EmployeeList;EmployeeReport=EmployeeList;EmployeeReportEditableOnly=EmployeeList;EmployeeSimplified=EmployeeList;Loan=LoanList;AttendanceStatus=AttendanceStatusList;PunchEnrollment=PunchEnrollmentList" & ";" &
        "Shift=ShiftList;ShiftEmployee=ShiftEmployeeList;PRTransType=TransTypeList;HRForm=HRFormList;Signatory=SignatoryList;JobOffer=JobOfferList;PRProject=PRProjectList;PRJobRole=PRJobRoleList" & ";" &
        "ContractTemplate=ContractTemplateList;ProvisionAdjustment=ProvisionAdjustmentList;EvalTemplate=EvalTemplateList;EmployeeEval=EmployeeEvalList;CompanyLicense=CompanyLicenseList;Extension=ExtensionList;PolicyGeneral=PolicyGeneralList;ViolationType=ViolationTypeList" & ";" &
        "Violation=ViolationList;PassportTrans=PassportTransList;HRSettlement=HRSettlementList;HRFormType=HRFormTypeList;VHR=VhrList;Account=AccountList;AllAccount=AccountList;AllAccountNoCompany=AccountList" & ";" &
        "SubAccount=SubAccountList;Dimension=DimensionList;FiscalYear=FiscalYearList;Label=LabelList;VhrType=VhrTypeList;BusinessPlan=BusinessPlanList;CashFlow=CashFlowList;Tax=TaxList" & ";" &
        "AgingProfile=AgingProfileList;ARInvoice=InvoiceList;ARCNInvoice=InvoiceList;ARPayment=PaymentList;APInvoice=InvoiceList;APPayment=PaymentList;TransferMoney=PaymentList;SalesInvoice=InvoiceList" & ";" &
        "PurchaseInvoice=InvoiceList;ReturnCriteria=InvoiceList;ReturnSales=InvoiceList;ReturnPurchase=InvoiceList;APCNInvoice=InvoiceList;SalesPayment=PaymentList;PurchasePayment=PaymentList;APPRStatus=PRStatusList" & ";" &
        "APPRRegister=PRTransList;APPRPayment=PRTransList;FAItem=FAItemList;FACategory=FACategoryList;FALocation=FALocationList;FAPostProfile=FAPostProfileList;FATrans=FATransList;FACustodian=FACustodianList" & ";" &
        "Category=CategoryList;Product=ProductList;Attribute=AttributeList;AttributeSet=AttributeSetList;Warehouse=WarehouseList;StoreHouse=WarehouseList;ReceiveTrans=TransList;TransferTrans=TransList;IssueTrans=TransList" & ";" &
        "AdjustTrans=TransList;StockAvailTrans=TransList;OIR=TransList;HoldTrans=TransList;ReturnTrans=TransList;RejectTrans=TransList;ProductionTrans=TransList;ConsumptionTrans=TransList" & ";" &
        "DisposeTrans=TransList;PriceList=PriceListList;CountSheet=CountSheetList;POSSalesInvoice=POSInvoiceList;POSSalesPayment=POSPaymentList;POSSalesReturnInvoice=POSInvoiceList;POSSalesReturnPayment=POSPaymentList;POSLocation=POSLocationList" & ";" &
        "POSSession=POSSessionList;AppointmentStatus=AppointmentStatusList;Lead=LeadList;Activity=ActivityList;Campaign=CampaignList;Ticket=TicketList;TicketCategory=TicketCategoryList;Competitor=CompetitorList" & ";" &
        "Opportunity=OpportunityList;Quotation=QuotationList;SalesOrder=SalesOrderList;SalesReturn=SalesOrderList;DeliveryAgent=DeliveryAgentList;DeliveryOrder=DeliveryOrderList;DeliverySlot=DeliverySlotList;DeliveryStatus=DeliveryStatusList" & ";" &
        "AppointmentWeek=AppointmentWeekList;ProspectList=ProspectList;Form=FormList;FormDrawer=FormDrawerList;Permission=PermissionList;Job=JobList;NotfPlan=NotfPlanList;Process=ProcessList" & ";" &
        "GLAccount=AccountList;GLAccountList=AccountList;GLChartAccounts=AccountList;GLCashBox=AccountList;LedgerAccounts=AccountList;Ledger_Account=AccountList;Accounts=AccountList;AccountConsolidation=AccountList;Branch=CompanyList;LKP_USER=UserList;CRMTicketCategory=TicketCategoryList;FormsPackageList=FormDrawerList;crLead=LeadList;crProspect=ProspectList;AllFormList=FormList;lstHRJobRole=PRJobRoleList;Bank=BankAccountList"

    Public Function AccountList(CompanyId As Integer, Arg2 As Integer, Arg3 As Integer, Arg4 As Integer, ActiveOnly As Boolean, SecuredOnly As Boolean, UserId As Integer, LanguageId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AccountList
        Return XList(Of ObjectList)("AccountList", CompanyId, Arg2, Arg3, Arg4, ActiveOnly, SecuredOnly, UserId, LanguageId, WithDeleted)
    End Function

    Public Function ActivityList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean, RefTypeId As Integer, RefId As Integer) As ObjectList Implements ISCOBALService.ActivityList
        Return XList(Of ObjectList)("ActivityList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function AdditionDeductionList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, RefId As Integer, ShowAll As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AdditionDeductionList
        Return XList(Of ObjectList)("AdditionDeductionList", CompanyId, UserId, FromDate, ToDate, RefId, ShowAll, WithDeleted)
    End Function

    Public Function AdhocRow(Id As Integer) As Common.Adhoc Implements ISCOBALService.AdhocRow
        Return XRow(Of Common.Adhoc)("AdhocRow", Id)
    End Function

    Public Function AdhocSave(Obj As Common.Adhoc, UserId As Integer) As Integer Implements ISCOBALService.AdhocSave
        Return XSave("AdhocSave", Obj, UserId)
    End Function

    Public Function AgingProfileList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AgingProfileList
        Return XList(Of ObjectList)("AgingProfileList", CompanyId, WithDeleted)
    End Function

    Public Function AppointmentStatusList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AppointmentStatusList
        Return XList(Of ObjectList)("AppointmentStatusList", WithDeleted)
    End Function

    Public Function AppointmentStatusRow(Id As Integer) As CRM.AppointmentStatus Implements ISCOBALService.AppointmentStatusRow
        Return XRow(Of CRM.AppointmentStatus)("AppointmentStatusRow", Id)
    End Function

    Public Function AppointmentStatusSave(ItemInfo As CRM.AppointmentStatus, UserId As Integer) As Integer Implements ISCOBALService.AppointmentStatusSave
        Return XSave("AppointmentStatusSave", ItemInfo, UserId)
    End Function

    Public Function AppointmentWeekList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AppointmentWeekList
        Return XList(Of ObjectList)("AppointmentWeekList", CompanyId, WithDeleted)
    End Function

    Public Function AppointmentWeekSave(Obj As CRM.AppointmentWeek, UserId As Integer) As Integer Implements ISCOBALService.AppointmentWeekSave
        Return XSave("AppointmentWeekSave", Obj, UserId)
    End Function

    Public Function AreaGroupList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AreaGroupList
        Return XList(Of ObjectList)("AreaGroupList", WithDeleted)
    End Function

    Public Function AreaGroupRow(Id As Integer) As Common.AreaGroup Implements ISCOBALService.AreaGroupRow
        Return XRow(Of Common.AreaGroup)("AreaGroupRow", Id)
    End Function

    Public Function AreaGroupSave(Gr As Common.AreaGroup, UserId As Integer) As Integer Implements ISCOBALService.AreaGroupSave
        Return XSave("AreaGroupSave", Gr, UserId)
    End Function

    Public Function AreaList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AreaList
        Return XList(Of ObjectList)("AreaList", WithDeleted)
    End Function

    Public Function AreaRow(Id As Integer) As Common.Area Implements ISCOBALService.AreaRow
        Return XRow(Of Common.Area)("AreaRow", Id)
    End Function

    Public Function AreaSave(LData As Common.Area, UserId As Integer) As Integer Implements ISCOBALService.AreaSave
        Return XSave("AreaSave", LData, UserId)
    End Function

    Public Function AttendanceStatusList(WithDeleted As Boolean) As List(Of HR.AttendanceStatus) Implements ISCOBALService.AttendanceStatusList
        Return XList(Of List(Of HR.AttendanceStatus))("AttendanceStatusList", WithDeleted)
    End Function

    Public Function AttendanceStatusRow(Id As Integer) As HR.AttendanceStatus Implements ISCOBALService.AttendanceStatusRow
        Return XRow(Of HR.AttendanceStatus)("AttendanceStatusRow", Id)
    End Function

    Public Function AttendanceStatusSave(ORow As HR.AttendanceStatus, UserId As Integer) As Integer Implements ISCOBALService.AttendanceStatusSave
        Return XSave("AttendanceStatusSave", ORow, UserId)
    End Function

    Public Function AttributeList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AttributeList
        Return XList(Of ObjectList)("AttributeList", CompanyId, WithDeleted)
    End Function

    Public Function AttributeRow(Id As Integer) As Inventory.Attribute Implements ISCOBALService.AttributeRow
        Return XRow(Of Inventory.Attribute)("AttributeRow", Id)
    End Function

    Public Function AttributeSetList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.AttributeSetList
        Return XList(Of ObjectList)("AttributeSetList", CompanyId, WithDeleted)
    End Function

    Public Function AttributeSetRow(Id As Integer) As Inventory.AttributeSet Implements ISCOBALService.AttributeSetRow
        Return XRow(Of Inventory.AttributeSet)("AttributeSetRow", Id)
    End Function

    Public Function AttributeSetSave(OAttributeSet As Inventory.AttributeSet, UserId As Integer) As Integer Implements ISCOBALService.AttributeSetSave
        Return XSave("AttributeSetSave", OAttributeSet, UserId)
    End Function

    Public Function BankAccountList(CompanyId As Integer, Arg2 As Integer, Arg3 As Integer, ActiveOnly As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.BankAccountList
        Return XList(Of ObjectList)("BankAccountList", CompanyId, Arg2, Arg3, ActiveOnly, WithDeleted)
    End Function

    Public Function BusinessPlanList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.BusinessPlanList
        Return XList(Of ObjectList)("BusinessPlanList", CompanyId, WithDeleted)
    End Function

    Public Function BusinessPlanRow(Id As Integer) As Finance.BusinessPlan Implements ISCOBALService.BusinessPlanRow
        Return XRow(Of Finance.BusinessPlan)("BusinessPlanRow", Id)
    End Function

    Public Function CampaignList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CampaignList
        Return XList(Of ObjectList)("CampaignList", CompanyId, WithDeleted)
    End Function

    Public Function CampaignRow(Id As Integer) As CRM.Campaign Implements ISCOBALService.CampaignRow
        Return XRow(Of CRM.Campaign)("CampaignRow", Id)
    End Function

    Public Function CampaignSave(VCampaign As CRM.Campaign, UserId As Integer) As Integer Implements ISCOBALService.CampaignSave
        Return XSave("CampaignSave", VCampaign, UserId)
    End Function

    Public Function CashFlowList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CashFlowList
        Return XList(Of ObjectList)("CashFlowList", CompanyId, WithDeleted)
    End Function

    Public Function CategoryList(CompanyId As Integer, WithDeleted As Boolean) As List(Of Inventory.Category) Implements ISCOBALService.CategoryList
        Return XList(Of List(Of Inventory.Category))("CategoryList", CompanyId, WithDeleted)
    End Function

    Public Function CategoryRow(Id As Integer) As Inventory.Category Implements ISCOBALService.CategoryRow
        Return XRow(Of Inventory.Category)("CategoryRow", Id)
    End Function

    Public Function CategorySave(Cat As Inventory.Category, UserId As Integer) As Integer Implements ISCOBALService.CategorySave
        Return XSave("CategorySave", Cat, UserId)
    End Function

    Public Function ChequeBookList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequeBookList
        Return XList(Of ObjectList)("ChequeBookList", CompanyId, WithDeleted)
    End Function

    Public Function ChequeBookRow(Id As Integer) As Common.ChequeBook Implements ISCOBALService.ChequeBookRow
        Return XRow(Of Common.ChequeBook)("ChequeBookRow", Id)
    End Function

    Public Function ChequeDesignList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequeDesignList
        Return XList(Of ObjectList)("ChequeDesignList", CompanyId, WithDeleted)
    End Function

    Public Function ChequeDesignRow(DesignId As Integer) As Common.ChequeDesign Implements ISCOBALService.ChequeDesignRow
        Return XRow(Of Common.ChequeDesign)("ChequeDesignRow", DesignId)
    End Function

    Public Function ChequeDesignSave(Obj As Common.ChequeDesign, UserId As Integer) As Integer Implements ISCOBALService.ChequeDesignSave
        Return XSave("ChequeDesignSave", Obj, UserId)
    End Function

    Public Function ChequePrintList(CompanyId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ChequePrintList
        Return XList(Of ObjectList)("ChequePrintList", CompanyId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ChequePrintRow(Id As Integer) As Common.ChequePrint Implements ISCOBALService.ChequePrintRow
        Return XRow(Of Common.ChequePrint)("ChequePrintRow", Id)
    End Function

    Public Function ChequePrintSave(Obj As Common.ChequePrint, UserId As Integer) As Integer Implements ISCOBALService.ChequePrintSave
        Return XSave("ChequePrintSave", Obj, UserId)
    End Function

    Public Function CompanyLicenseList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompanyLicenseList
        Return XList(Of ObjectList)("CompanyLicenseList", CompanyId, WithDeleted)
    End Function

    Public Function CompanyLicenseRow(Id As Integer) As HR.CompanyLicense Implements ISCOBALService.CompanyLicenseRow
        Return XRow(Of HR.CompanyLicense)("CompanyLicenseRow", Id)
    End Function

    Public Function CompanyLicenseSave(Obj As HR.CompanyLicense, UserId As Integer) As Integer Implements ISCOBALService.CompanyLicenseSave
        Return XSave("CompanyLicenseSave", Obj, UserId)
    End Function

    Public Function CompanyList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompanyList
        Return XList(Of ObjectList)("CompanyList", WithDeleted)
    End Function

    Public Function CompanyRow(Id As Integer, LanguageId As Integer, Arg3 As Boolean, Arg4 As Boolean) As Common.Company Implements ISCOBALService.CompanyRow
        Return XRow(Of Common.Company)("CompanyRow", Id, LanguageId, Arg3, Arg4)
    End Function

    Public Function CompetitorList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CompetitorList
        Return XList(Of ObjectList)("CompetitorList", CompanyId, WithDeleted)
    End Function

    Public Function CompetitorRow(Id As Integer) As CRM.Competitor Implements ISCOBALService.CompetitorRow
        Return XRow(Of CRM.Competitor)("CompetitorRow", Id)
    End Function

    Public Function CompetitorSave(SatutoryBoard As CRM.Competitor, UserId As Integer) As Integer Implements ISCOBALService.CompetitorSave
        Return XSave("CompetitorSave", SatutoryBoard, UserId)
    End Function

    Public Function ConfigList(CompanyId As Integer, Arg2 As Boolean) As BindingList(Of Common.Config) Implements ISCOBALService.ConfigList
        Return XList(Of BindingList(Of Common.Config))("ConfigList", CompanyId, Arg2)
    End Function

    Public Sub ConfigSave(Lst As BindingList(Of Common.Config), UserId As Integer) Implements ISCOBALService.ConfigSave
        XSaveList("ConfigSave", Lst, UserId)
    End Sub

    Public Function ContactList(RefName As String, RefId As Integer, Arg3 As Boolean) As List(Of Common.Contact) Implements ISCOBALService.ContactList
        Return XList(Of List(Of Common.Contact))("ContactList", RefName, RefId, Arg3)
    End Function

    Public Sub ContactSave(Contacts As List(Of Common.Contact), UserId As Integer) Implements ISCOBALService.ContactSave
        XSaveList("ContactSave", Contacts, UserId)
    End Sub

    Public Function ContractTemplateList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ContractTemplateList
        Return XList(Of ObjectList)("ContractTemplateList", CompanyId, WithDeleted)
    End Function

    Public Function ContractTemplateRow(ContractTemplateId As Integer) As HR.ContractTemplate Implements ISCOBALService.ContractTemplateRow
        Return XRow(Of HR.ContractTemplate)("ContractTemplateRow", ContractTemplateId)
    End Function

    Public Function ContractTemplateSave(Obj As HR.ContractTemplate, UserId As Integer) As Integer Implements ISCOBALService.ContractTemplateSave
        Return XSave("ContractTemplateSave", Obj, UserId)
    End Function

    Public Function CountryList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CountryList
        Return XList(Of ObjectList)("CountryList", WithDeleted)
    End Function

    Public Function CountryRow(Id As Integer) As Common.Country Implements ISCOBALService.CountryRow
        Return XRow(Of Common.Country)("CountryRow", Id)
    End Function

    Public Function CountrySave(Row As Common.Country, UserId As Integer) As Integer Implements ISCOBALService.CountrySave
        Return XSave("CountrySave", Row, UserId)
    End Function

    Public Function CountSheetList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CountSheetList
        Return XList(Of ObjectList)("CountSheetList", CompanyId, WithDeleted)
    End Function

    Public Function CountSheetRow(Id As Integer) As Inventory.CountSheet Implements ISCOBALService.CountSheetRow
        Return XRow(Of Inventory.CountSheet)("CountSheetRow", Id)
    End Function

    Public Function CountSheetSave(Obj As Inventory.CountSheet, UserId As Integer) As Integer Implements ISCOBALService.CountSheetSave
        Return XSave("CountSheetSave", Obj, UserId)
    End Function

    Public Function crScheduleList(RefName As String, RefId As Integer) As BindingList(Of CRM.Schedule) Implements ISCOBALService.crScheduleList
        Return XList(Of BindingList(Of CRM.Schedule))("crScheduleList", RefName, RefId)
    End Function

    Public Sub crScheduleSave(Schedule As BindingList(Of CRM.Schedule), UserId As Integer) Implements ISCOBALService.crScheduleSave
        XSaveList("crScheduleSave", Schedule, UserId)
    End Sub

    Public Function CurrencyList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CurrencyList
        Return XList(Of ObjectList)("CurrencyList", WithDeleted)
    End Function

    Public Function CurrencyRow(LCCurrencyId As Integer) As Common.Currency Implements ISCOBALService.CurrencyRow
        Return XRow(Of Common.Currency)("CurrencyRow", LCCurrencyId)
    End Function

    Public Function CustomerList(CompanyId As Integer, UserId As Integer, ActiveOnly As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.CustomerList
        Return XList(Of ObjectList)("CustomerList", CompanyId, UserId, ActiveOnly, WithDeleted)
    End Function

    Public Function DashboardList(UserId As Integer, Arg2 As Boolean) As List(Of Common.Dashboard) Implements ISCOBALService.DashboardList
        Return XList(Of List(Of Common.Dashboard))("DashboardList", UserId, Arg2)
    End Function

    Public Function DashboardRow(DashboardId As Integer) As Common.Dashboard Implements ISCOBALService.DashboardRow
        Return XRow(Of Common.Dashboard)("DashboardRow", DashboardId)
    End Function

    Public Function DashboardWidgetList(CompanyId As Integer, UserId As Integer, WithDeleted As Boolean) As List(Of Common.DashboardWidget) Implements ISCOBALService.DashboardWidgetList
        Return XList(Of List(Of Common.DashboardWidget))("DashboardWidgetList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function DashboardWidgetRow(WidgetId As Integer) As Common.DashboardWidget Implements ISCOBALService.DashboardWidgetRow
        Return XRow(Of Common.DashboardWidget)("DashboardWidgetRow", WidgetId)
    End Function

    Public Function DefaultValueList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DefaultValueList
        Return XList(Of ObjectList)("DefaultValueList", CompanyId, WithDeleted)
    End Function

    Public Function DefaultValueRow(Id As Integer, Arg2 As Integer, Arg3 As Integer) As Common.DefaultValue Implements ISCOBALService.DefaultValueRow
        Return XRow(Of Common.DefaultValue)("DefaultValueRow", Id, Arg2, Arg3)
    End Function

    Public Function DefaultValueSave(Item As Common.DefaultValue, UserId As Integer) As Integer Implements ISCOBALService.DefaultValueSave
        Return XSave("DefaultValueSave", Item, UserId)
    End Function

    Public Function DeliveryAgentList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryAgentList
        Return XList(Of ObjectList)("DeliveryAgentList", CompanyId, WithDeleted)
    End Function

    Public Function DeliveryAgentRow(Id As Integer) As CRM.DeliveryAgent Implements ISCOBALService.DeliveryAgentRow
        Return XRow(Of CRM.DeliveryAgent)("DeliveryAgentRow", Id)
    End Function

    Public Function DeliveryAgentSave(ORow As CRM.DeliveryAgent, UserId As Integer) As Integer Implements ISCOBALService.DeliveryAgentSave
        Return XSave("DeliveryAgentSave", ORow, UserId)
    End Function

    Public Function DeliveryOrderList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryOrderList
        Return XList(Of ObjectList)("DeliveryOrderList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function DeliveryOrderRow(DeliveryOrderId As Integer) As CRM.DeliveryOrder Implements ISCOBALService.DeliveryOrderRow
        Return XRow(Of CRM.DeliveryOrder)("DeliveryOrderRow", DeliveryOrderId)
    End Function

    Public Function DeliverySlotList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliverySlotList
        Return XList(Of ObjectList)("DeliverySlotList", CompanyId, WithDeleted)
    End Function

    Public Function DeliverySlotRow(Id As Integer) As CRM.DeliverySlot Implements ISCOBALService.DeliverySlotRow
        Return XRow(Of CRM.DeliverySlot)("DeliverySlotRow", Id)
    End Function

    Public Function DeliverySlotSave(Row As CRM.DeliverySlot, UserId As Integer) As Integer Implements ISCOBALService.DeliverySlotSave
        Return XSave("DeliverySlotSave", Row, UserId)
    End Function

    Public Function DeliveryStatusList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DeliveryStatusList
        Return XList(Of ObjectList)("DeliveryStatusList", WithDeleted)
    End Function

    Public Function DeliveryStatusRow(Id As Integer) As CRM.DeliveryStatus Implements ISCOBALService.DeliveryStatusRow
        Return XRow(Of CRM.DeliveryStatus)("DeliveryStatusRow", Id)
    End Function

    Public Function DeliveryStatusSave(Ct As CRM.DeliveryStatus, UserId As Integer) As Integer Implements ISCOBALService.DeliveryStatusSave
        Return XSave("DeliveryStatusSave", Ct, UserId)
    End Function

    Public Function DimensionList(CompanyId As Integer, WithDeleted As Boolean) As List(Of Finance.FDimension) Implements ISCOBALService.DimensionList
        Return XList(Of List(Of Finance.FDimension))("DimensionList", CompanyId, WithDeleted)
    End Function

    Public Function DimensionRow(Id As Integer) As Finance.FDimension Implements ISCOBALService.DimensionRow
        Return XRow(Of Finance.FDimension)("DimensionRow", Id)
    End Function

    Public Sub DocNumSave(Lst As BindingList(Of Common.DocNum), UserId As Integer) Implements ISCOBALService.DocNumSave
        XSaveList("DocNumSave", Lst, UserId)
    End Sub

    Public Function DocTypeList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DocTypeList
        Return XList(Of ObjectList)("DocTypeList", WithDeleted)
    End Function

    Public Function DocTypeRow(Id As Integer) As DMS.DocType Implements ISCOBALService.DocTypeRow
        Return XRow(Of DMS.DocType)("DocTypeRow", Id)
    End Function

    Public Function DocTypeSave(Status As DMS.DocType, UserId As Integer) As Integer Implements ISCOBALService.DocTypeSave
        Return XSave("DocTypeSave", Status, UserId)
    End Function



    Public Function DocumentListGeneral(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.DocumentListGeneral
        Return XList(Of ObjectList)("DocumentListGeneral", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function DocumentRow(DocId As Integer) As DMS.Document Implements ISCOBALService.DocumentRow
        Return XRow(Of DMS.Document)("DocumentRow", DocId)
    End Function


    Public Function EmailSettingList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmailSettingList
        Return XList(Of ObjectList)("EmailSettingList", WithDeleted)
    End Function

    Public Function EmployeeEvalList(CompanyId As Integer, UserId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EmployeeEvalList
        Return XList(Of ObjectList)("EmployeeEvalList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function EmployeeRow(Id As Integer) As HR.Employee Implements ISCOBALService.EmployeeRow
        Return XRow(Of HR.Employee)("EmployeeRow", Id)
    End Function

    Public Function EvalTemplateList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.EvalTemplateList
        Return XList(Of ObjectList)("EvalTemplateList", CompanyId, WithDeleted)
    End Function

    Public Function ExceptionList(FromDate As Date, ToDate As Date, Arg3 As Boolean) As List(Of Utility.utException) Implements ISCOBALService.ExceptionList
        Return XList(Of List(Of Utility.utException))("ExceptionList", FromDate, ToDate, Arg3)
    End Function

    Public Function ExceptionRow(ExceptionId As Integer) As Utility.utException Implements ISCOBALService.ExceptionRow
        Return XRow(Of Utility.utException)("ExceptionRow", ExceptionId)
    End Function

    Public Sub ExceptionSave(UtException As Utility.utException) Implements ISCOBALService.ExceptionSave
        XSave("ExceptionSave", UtException)
    End Sub

    Public Function ExchangeList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ExchangeList
        Return XList(Of ObjectList)("ExchangeList", CompanyId, WithDeleted)
    End Function

    Public Function ExchangeRow(Id As Integer) As Common.Exchange Implements ISCOBALService.ExchangeRow
        Return XRow(Of Common.Exchange)("ExchangeRow", Id)
    End Function

    Public Function ExchangeSave(O As Common.Exchange, UserId As Integer) As Integer Implements ISCOBALService.ExchangeSave
        Return XSave("ExchangeSave", O, UserId)
    End Function

    Public Function ExtensionList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ExtensionList
        Return XList(Of ObjectList)("ExtensionList", CompanyId, WithDeleted)
    End Function

    Public Function ExtensionRow(Id As Integer) As HR.Extension Implements ISCOBALService.ExtensionRow
        Return XRow(Of HR.Extension)("ExtensionRow", Id)
    End Function

    Public Function ExtensionSave(DRow As HR.Extension, UserId As Integer) As Integer Implements ISCOBALService.ExtensionSave
        Return XSave("ExtensionSave", DRow, UserId)
    End Function

    Public Function FACategoryList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FACategoryList
        Return XList(Of ObjectList)("FACategoryList", CompanyId, WithDeleted)
    End Function

    Public Function FACategoryRow(Id As Integer) As Finance.FACategory Implements ISCOBALService.FACategoryRow
        Return XRow(Of Finance.FACategory)("FACategoryRow", Id)
    End Function

    Public Function FACategorySave(Obj As Finance.FACategory, UserId As Integer) As Integer Implements ISCOBALService.FACategorySave
        Return XSave("FACategorySave", Obj, UserId)
    End Function

    Public Function FACustodianList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FACustodianList
        Return XList(Of ObjectList)("FACustodianList", CompanyId, WithDeleted)
    End Function

    Public Function FACustodianRow(Id As Integer) As Finance.FACustodian Implements ISCOBALService.FACustodianRow
        Return XRow(Of Finance.FACustodian)("FACustodianRow", Id)
    End Function

    Public Function FACustodianSave(Obj As Finance.FACustodian, UserId As Integer) As Integer Implements ISCOBALService.FACustodianSave
        Return XSave("FACustodianSave", Obj, UserId)
    End Function

    Public Function FAItemList(CompanyId As Integer, WithDeleted As Boolean, Optional Param1 As Integer = -1, Optional Param2 As Integer = -1) As List(Of Finance.FAItem) Implements ISCOBALService.FAItemList
        Return XList(Of List(Of Finance.FAItem))("FAItemList", CompanyId, WithDeleted, Param1, Param2)
    End Function

    Public Function FAItemRow(Id As Long) As Finance.FAItem Implements ISCOBALService.FAItemRow
        Return XRow(Of Finance.FAItem)("FAItemRow", Id)
    End Function

    Public Function FALocationList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FALocationList
        Return XList(Of ObjectList)("FALocationList", CompanyId, WithDeleted)
    End Function

    Public Function FAPostProfileList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FAPostProfileList
        Return XList(Of ObjectList)("FAPostProfileList", CompanyId, WithDeleted)
    End Function

    Public Function FAPostProfileRow(Id As Integer) As Finance.FAPostProfile Implements ISCOBALService.FAPostProfileRow
        Return XRow(Of Finance.FAPostProfile)("FAPostProfileRow", Id)
    End Function

    Public Function FAPostProfileSave(Obj As Finance.FAPostProfile, UserId As Integer) As Integer Implements ISCOBALService.FAPostProfileSave
        Return XSave("FAPostProfileSave", Obj, UserId)
    End Function

    Public Function FormDrawerList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FormDrawerList
        Return XList(Of ObjectList)("FormDrawerList", WithDeleted)
    End Function

    Public Function FormDrawerRow(Id As Integer) As Utility.FormDrawer Implements ISCOBALService.FormDrawerRow
        Return XRow(Of Utility.FormDrawer)("FormDrawerRow", Id)
    End Function

    Public Function FormDrawerSave(ORow As Utility.FormDrawer, UserId As Integer) As Integer Implements ISCOBALService.FormDrawerSave
        Return XSave("FormDrawerSave", ORow, UserId)
    End Function

    Public Function FormList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.FormList
        Return XList(Of ObjectList)("FormList", WithDeleted)
    End Function

    Public Function FormRow(Id As Integer) As Utility.utForm Implements ISCOBALService.FormRow
        Return XRow(Of Utility.utForm)("FormRow", Id)
    End Function

    Public Function FormSave(Form As Utility.utForm, UserId As Integer) As Integer Implements ISCOBALService.FormSave
        Return XSave("FormSave", Form, UserId)
    End Function

    Public Function GFormList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.GFormList
        Return XList(Of ObjectList)("GFormList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function HolidayList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HolidayList
        Return XList(Of ObjectList)("HolidayList", WithDeleted)
    End Function

    Public Function HolidayRow(Id As Integer) As HR.Holiday Implements ISCOBALService.HolidayRow
        Return XRow(Of HR.Holiday)("HolidayRow", Id)
    End Function

    Public Function HolidaySave(Obj As HR.Holiday, UserId As Integer) As Integer Implements ISCOBALService.HolidaySave
        Return XSave("HolidaySave", Obj, UserId)
    End Function

    Public Function HRFormList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRFormList
        Return XList(Of ObjectList)("HRFormList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function HRFormTypeList(Arg1 As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRFormTypeList
        Return XList(Of ObjectList)("HRFormTypeList", Arg1, WithDeleted)
    End Function

    Public Function HRFormTypeRow(Id As Integer) As HR.HRFormType Implements ISCOBALService.HRFormTypeRow
        Return XRow(Of HR.HRFormType)("HRFormTypeRow", Id)
    End Function

    Public Function HRFormTypeSave(Data As HR.HRFormType, UserId As Integer) As Integer Implements ISCOBALService.HRFormTypeSave
        Return XSave("HRFormTypeSave", Data, UserId)
    End Function

    Public Function HRPaymentList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, ShowAll As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRPaymentList
        Return XList(Of ObjectList)("HRPaymentList", CompanyId, UserId, FromDate, ToDate, ShowAll, WithDeleted)
    End Function

    Public Function HRSettlementList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, ShowAll As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.HRSettlementList
        Return XList(Of ObjectList)("HRSettlementList", CompanyId, UserId, FromDate, ToDate, ShowAll, WithDeleted)
    End Function

    Public Function ImageList(Arg1 As Boolean) As List(Of Common.IImage) Implements ISCOBALService.ImageList
        Return XList(Of List(Of Common.IImage))("ImageList", Arg1)
    End Function

    Public Function ImageRow(Id As Integer) As Common.IImage Implements ISCOBALService.ImageRow
        Return XRow(Of Common.IImage)("ImageRow", Id)
    End Function

    Public Function ImageSave(O As Common.IImage, UserId As Integer) As Integer Implements ISCOBALService.ImageSave
        Return XSave("ImageSave", O, UserId)
    End Function

    Public Function JobList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobList
        Return XList(Of ObjectList)("JobList", WithDeleted)
    End Function

    Public Function JobOfferList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobOfferList
        Return XList(Of ObjectList)("JobOfferList", CompanyId, WithDeleted)
    End Function

    Public Function JobPostList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.JobPostList
        Return XList(Of ObjectList)("JobPostList", CompanyId, WithDeleted)
    End Function

    Public Function JobPostRow(Id As Integer, Arg2 As String) As HR.JobPost Implements ISCOBALService.JobPostRow
        Return XRow(Of HR.JobPost)("JobPostRow", Id, Arg2)
    End Function

    Public Function JobPostSave(Obj As HR.JobPost, UserId As Integer) As Integer Implements ISCOBALService.JobPostSave
        Return XSave("JobPostSave", Obj, UserId)
    End Function

    Public Function JobRow(Id As Integer) As Utility.Job Implements ISCOBALService.JobRow
        Return XRow(Of Utility.Job)("JobRow", Id)
    End Function

    Public Function JobSave(Obj As Utility.Job, UserId As Integer) As Integer Implements ISCOBALService.JobSave
        Return XSave("JobSave", Obj, UserId)
    End Function

    Public Function LabelList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LabelList
        Return XList(Of ObjectList)("LabelList", CompanyId, WithDeleted)
    End Function

    Public Function LabelRow(Id As Integer) As Finance.fnLabel Implements ISCOBALService.LabelRow
        Return XRow(Of Finance.fnLabel)("LabelRow", Id)
    End Function

    Public Function LabelSave(FnLabel As Finance.fnLabel, UserId As Integer) As Integer Implements ISCOBALService.LabelSave
        Return XSave("LabelSave", FnLabel, UserId)
    End Function

    Public Function LeadList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LeadList
        Return XList(Of ObjectList)("LeadList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function LetterHeadList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LetterHeadList
        Return XList(Of ObjectList)("LetterHeadList", CompanyId, WithDeleted)
    End Function

    Public Function LetterHeadRow(Id As Integer) As Common.LetterHead Implements ISCOBALService.LetterHeadRow
        Return XRow(Of Common.LetterHead)("LetterHeadRow", Id)
    End Function

    Public Function LetterHeadSave(OLetterHead As Common.LetterHead, UserId As Integer) As Integer Implements ISCOBALService.LetterHeadSave
        Return XSave("LetterHeadSave", OLetterHead, UserId)
    End Function

    Public Function LoanList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.LoanList
        Return XList(Of ObjectList)("LoanList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function LogTableChildrenList(TableName As String) As List(Of Common.LogTable) Implements ISCOBALService.LogTableChildrenList
        Return XList(Of List(Of Common.LogTable))("LogTableChildrenList", TableName)
    End Function

    Public Function LogTableList() As ObjectList Implements ISCOBALService.LogTableList
        Return XList(Of ObjectList)("LogTableList")
    End Function

    Public Function LogTableRow(Id As Integer) As Common.LogTable Implements ISCOBALService.LogTableRow
        Return XRow(Of Common.LogTable)("LogTableRow", Id)
    End Function

    Public Function LogTableSave(Obj As Common.LogTable, UserId As Integer) As Integer Implements ISCOBALService.LogTableSave
        Return XSave("LogTableSave", Obj, UserId)
    End Function

    Public Function LookupTypeList(Arg1 As Boolean) As List(Of Common.LookupType) Implements ISCOBALService.LookupTypeList
        Return XList(Of List(Of Common.LookupType))("LookupTypeList", Arg1)
    End Function

    Public Function MGRPAllowanceList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.MGRPAllowanceList
        Return XList(Of ObjectList)("MGRPAllowanceList", CompanyId, WithDeleted)
    End Function

    Public Function MGRPAllowanceRow(Id As Integer) As HR.MGRPAllowance Implements ISCOBALService.MGRPAllowanceRow
        Return XRow(Of HR.MGRPAllowance)("MGRPAllowanceRow", Id)
    End Function

    Public Function MGRPAllowanceSave(ORow As HR.MGRPAllowance, UserId As Integer) As Integer Implements ISCOBALService.MGRPAllowanceSave
        Return XSave("MGRPAllowanceSave", ORow, UserId)
    End Function

    Public Function NotfPlanList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.NotfPlanList
        Return XList(Of ObjectList)("NotfPlanList", WithDeleted)
    End Function

    Public Function NotfPlanRow(Id As Integer) As Utility.NotfPlan Implements ISCOBALService.NotfPlanRow
        Return XRow(Of Utility.NotfPlan)("NotfPlanRow", Id)
    End Function

    Public Function NotfPlanSave(ByRef Obj As Utility.NotfPlan, UserId As Integer) As Integer Implements ISCOBALService.NotfPlanSave
        Return XSave("NotfPlanSave", Obj, UserId)
    End Function

    Public Function OpportunityList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean, RefTypeId As Integer, RefId As Integer) As ObjectList Implements ISCOBALService.OpportunityList
        Return XList(Of ObjectList)("OpportunityList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function OUListByUser(CompanyId As Integer, UserId As Integer, OUTypeId As Integer, RoleTypeId As Integer) As List(Of Common.OU) Implements ISCOBALService.OUListByUser
        Return XList(Of List(Of Common.OU))("OUListByUser", CompanyId, UserId, OUTypeId, RoleTypeId)
    End Function

    Public Function OURow(Id As Integer) As Common.OU Implements ISCOBALService.OURow
        Return XRow(Of Common.OU)("OURow", Id)
    End Function

    Public Function OUSave(Obj As Common.OU, UserId As Integer) As Integer Implements ISCOBALService.OUSave
        Return XSave("OUSave", Obj, UserId)
    End Function

    Public Function PassportTransList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PassportTransList
        Return XList(Of ObjectList)("PassportTransList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PaymentPostSetupList(CompanyId As Integer) As BindingList(Of Finance.PaymentPostSetup) Implements ISCOBALService.PaymentPostSetupList
        Return XList(Of BindingList(Of Finance.PaymentPostSetup))("PaymentPostSetupList", CompanyId)
    End Function

    Public Sub PaymentPostSetupSaveList(PP As BindingList(Of Finance.PaymentPostSetup), UserId As Integer) Implements ISCOBALService.PaymentPostSetupSaveList
        XSaveList("PaymentPostSetupSaveList", PP, UserId)
    End Sub

    Public Function PermissionList(ModuleId As Integer, WithDeleted As Boolean) As List(Of Utility.Permission) Implements ISCOBALService.PermissionList
        Return XList(Of List(Of Utility.Permission))("PermissionList", ModuleId, WithDeleted)
    End Function

    Public Function PermissionRow(Id As Integer) As Utility.Permission Implements ISCOBALService.PermissionRow
        Return XRow(Of Utility.Permission)("PermissionRow", Id)
    End Function

    Public Function PermissionSave(OPermission As Utility.Permission, UserId As Integer) As Integer Implements ISCOBALService.PermissionSave
        Return XSave("PermissionSave", OPermission, UserId)
    End Function

    Public Function PolicyGeneralList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PolicyGeneralList
        Return XList(Of ObjectList)("PolicyGeneralList", CompanyId, WithDeleted)
    End Function

    Public Function PolicyGeneralRow(Id As Integer, Arg2 As Integer) As HR.PolicyGeneral Implements ISCOBALService.PolicyGeneralRow
        Return XRow(Of HR.PolicyGeneral)("PolicyGeneralRow", Id, Arg2)
    End Function

    Public Sub PolicyGeneralSave(Obj As HR.PolicyGeneral, UserId As Integer) Implements ISCOBALService.PolicyGeneralSave
        XSave("PolicyGeneralSave", Obj, UserId)
    End Sub

    Public Function PositionList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PositionList
        Return XList(Of ObjectList)("PositionList", CompanyId, WithDeleted)
    End Function

    Public Function PositionRow(Id As Integer) As HR.Position Implements ISCOBALService.PositionRow
        Return XRow(Of HR.Position)("PositionRow", Id)
    End Function

    Public Function PositionSave(C As HR.Position, UserId As Integer) As Integer Implements ISCOBALService.PositionSave
        Return XSave("PositionSave", C, UserId)
    End Function

    Public Function POSLocationList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.POSLocationList
        Return XList(Of ObjectList)("POSLocationList", CompanyId, WithDeleted)
    End Function

    Public Function POSLocationRow(Id As Integer) As POS.POSLocation Implements ISCOBALService.POSLocationRow
        Return XRow(Of POS.POSLocation)("POSLocationRow", Id)
    End Function

    Public Function POSPaymentRow(Id As Integer) As POS.Payment Implements ISCOBALService.POSPaymentRow
        Return XRow(Of POS.Payment)("POSPaymentRow", Id)
    End Function

    Public Function POSResourceList(CompanyId As Integer, Arg2 As Boolean) As List(Of POS.Resource) Implements ISCOBALService.POSResourceList
        Return XList(Of List(Of POS.Resource))("POSResourceList", CompanyId, Arg2)
    End Function

    Public Function POSSessionList(CompanyId As Integer, FromDate As Date, ToDate As Date, Arg4 As Integer, Arg5 As Boolean, WithDeleted As Boolean, Arg7 As Boolean) As ObjectList Implements ISCOBALService.POSSessionList
        Return XList(Of ObjectList)("POSSessionList", CompanyId, FromDate, ToDate, Arg4, Arg5, WithDeleted, Arg7)
    End Function

    Public Function POSSessionRow(Id As Integer) As POS.Session Implements ISCOBALService.POSSessionRow
        Return XRow(Of POS.Session)("POSSessionRow", Id)
    End Function

    Public Function PREmployeeJobRoleSave(Lst As BindingList(Of HR.PREmployeeJobRole), UserId As Integer) As Integer Implements ISCOBALService.PREmployeeJobRoleSave
        Return XSaveList("PREmployeeJobRoleSave", Lst, UserId)
    End Function

    Public Function PriceListList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PriceListList
        Return XList(Of ObjectList)("PriceListList", CompanyId, WithDeleted)
    End Function

    Public Function PriceListRow(Id As Integer) As Inventory.PriceList Implements ISCOBALService.PriceListRow
        Return XRow(Of Inventory.PriceList)("PriceListRow", Id)
    End Function

    Public Function PriceListSave(Obj As Inventory.PriceList, UserId As Integer) As Integer Implements ISCOBALService.PriceListSave
        Return XSave("PriceListSave", Obj, UserId)
    End Function

    Public Function PRJobRoleList(CompanyId As Integer, Param1 As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRJobRoleList
        Return XList(Of ObjectList)("PRJobRoleList", CompanyId, Param1, WithDeleted)
    End Function

    Public Function PRJobRoleRow(Id As Integer) As HR.PRJobRole Implements ISCOBALService.PRJobRoleRow
        Return XRow(Of HR.PRJobRole)("PRJobRoleRow", Id)
    End Function

    Public Function PRJobRoleSave(Row As HR.PRJobRole, UserId As Integer) As Integer Implements ISCOBALService.PRJobRoleSave
        Return XSave("PRJobRoleSave", Row, UserId)
    End Function

    Public Function ProcessList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProcessList
        Return XList(Of ObjectList)("ProcessList", WithDeleted)
    End Function

    Public Function ProductList(CompanyId As Integer, Param1 As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProductList
        Return XList(Of ObjectList)("ProductList", CompanyId, Param1, WithDeleted)
    End Function

    Public Function ProspectList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProspectList
        Return XList(Of ObjectList)("ProspectList", CompanyId, WithDeleted)
    End Function

    Public Function ProspectRow(Id As Integer) As CRM.Prospect Implements ISCOBALService.ProspectRow
        Return XRow(Of CRM.Prospect)("ProspectRow", Id)
    End Function

    Public Function ProspectSave(Obj As CRM.Prospect, UserId As Integer) As Integer Implements ISCOBALService.ProspectSave
        Return XSave("ProspectSave", Obj, UserId)
    End Function

    Public Function ProvisionAdjustmentList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ProvisionAdjustmentList
        Return XList(Of ObjectList)("ProvisionAdjustmentList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PRProjectList(CompanyId As Integer, UserId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRProjectList
        Return XList(Of ObjectList)("PRProjectList", CompanyId, UserId, WithDeleted)
    End Function

    Public Function PRProjectRow(Id As Integer) As HR.PRProject Implements ISCOBALService.PRProjectRow
        Dim p = XRow(Of HR.PRProject)("PRProjectRow", Id)
        ' Each job role counts the employees that the project holds in it.
        If p IsNot Nothing AndAlso p.JobRoles IsNot Nothing Then
            For Each r In p.JobRoles
                r.EmployeesCount = Store.List(Of HR.PREmployeeJobRole)(Function(x) x.ProjectId = p.ProjectId AndAlso x.JobRoleId = r.JobRoleId AndAlso Not x.IsDeleted).Select(Function(x) x.EmployeeId).Distinct().Count()
            Next
        End If
        Return p
    End Function

    Public Function PRProjectSave(ByRef Obj As HR.PRProject, UserId As Integer) As Integer Implements ISCOBALService.PRProjectSave
        Return XSave("PRProjectSave", Obj, UserId)
    End Function

    Public Function PRSalesIncentiveList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRSalesIncentiveList
        Return XList(Of ObjectList)("PRSalesIncentiveList", CompanyId, WithDeleted)
    End Function

    Public Function PRSalesIncentiveRow(Id As Integer) As HR.PRSalesIncentive Implements ISCOBALService.PRSalesIncentiveRow
        Return XRow(Of HR.PRSalesIncentive)("PRSalesIncentiveRow", Id)
    End Function

    Public Function PRSalesIncentiveSave(Obj As HR.PRSalesIncentive, UserId As Integer) As Integer Implements ISCOBALService.PRSalesIncentiveSave
        Return XSave("PRSalesIncentiveSave", Obj, UserId)
    End Function

    Public Function PRSalesInsuranceList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRSalesInsuranceList
        Return XList(Of ObjectList)("PRSalesInsuranceList", CompanyId, WithDeleted)
    End Function

    Public Function PRSalesInsuranceRow(Id As Integer) As HR.PRSalesInsurance Implements ISCOBALService.PRSalesInsuranceRow
        Return XRow(Of HR.PRSalesInsurance)("PRSalesInsuranceRow", Id)
    End Function

    Public Function PRSalesInsuranceSave(Obj As HR.PRSalesInsurance, UserId As Integer) As Integer Implements ISCOBALService.PRSalesInsuranceSave
        Return XSave("PRSalesInsuranceSave", Obj, UserId)
    End Function

    Public Function PRStatusList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRStatusList
        Return XList(Of ObjectList)("PRStatusList", WithDeleted)
    End Function

    Public Function PRStatusRow(Id As Integer) As Finance.PRStatus Implements ISCOBALService.PRStatusRow
        Return XRow(Of Finance.PRStatus)("PRStatusRow", Id)
    End Function

    Public Function PRStatusSave(Rec As Finance.PRStatus, UserId As Integer) As Integer Implements ISCOBALService.PRStatusSave
        Return XSave("PRStatusSave", Rec, UserId)
    End Function

    Public Function PRTransList(CompanyId As Integer, FnPRTransType As Finance.fnPRTransType, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PRTransList
        Return XList(Of ObjectList)("PRTransList", CompanyId, FnPRTransType, FromDate, ToDate, WithDeleted)
    End Function

    Public Function PublishList(CompanyId As Integer, PubllishSource As Common.PubllishSource, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PublishList
        Return New ObjectList(XList(Of List(Of Common.Publish))("PublishList", CompanyId, PubllishSource, FromDate, ToDate, WithDeleted).Where(Function(x) x.PublishSourceId = PubllishSource))
    End Function

    Public Function PublishRow(Id As Integer) As Common.Publish Implements ISCOBALService.PublishRow
        Return XRow(Of Common.Publish)("PublishRow", Id)
    End Function

    Public Function PunchEnrollmentList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.PunchEnrollmentList
        Return XList(Of ObjectList)("PunchEnrollmentList", CompanyId, WithDeleted)
    End Function

    Public Function PunchEnrollmentRow(Id As Integer, Arg2 As Integer, Arg3 As String) As HR.PunchEnrollment Implements ISCOBALService.PunchEnrollmentRow
        Return XRow(Of HR.PunchEnrollment)("PunchEnrollmentRow", Id, Arg2, Arg3)
    End Function

    Public Function PunchEnrollmentSave(Obj As HR.PunchEnrollment, UserId As Integer) As Integer Implements ISCOBALService.PunchEnrollmentSave
        Return XSave("PunchEnrollmentSave", Obj, UserId)
    End Function

    Public Function PunchMigrationList() As List(Of HR.PunchMigration) Implements ISCOBALService.PunchMigrationList
        Return XList(Of List(Of HR.PunchMigration))("PunchMigrationList")
    End Function

    Public Function PunchRow(PunchId As Integer) As HR.Punch Implements ISCOBALService.PunchRow
        Return XRow(Of HR.Punch)("PunchRow", PunchId)
    End Function

    Public Function QuotationList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean, RefTypeId As Integer, RefId As Integer) As ObjectList Implements ISCOBALService.QuotationList
        Return XList(Of ObjectList)("QuotationList", CompanyId, UserId, FromDate, ToDate, WithDeleted, RefTypeId, RefId)
    End Function

    Public Function ResumeDutyList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ResumeDutyList
        Return XList(Of ObjectList)("ResumeDutyList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function RoleList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.RoleList
        Return XList(Of ObjectList)("RoleList", WithDeleted)
    End Function

    Public Function RoleRow(Id As Integer) As Common.Role Implements ISCOBALService.RoleRow
        Return XRow(Of Common.Role)("RoleRow", Id)
    End Function

    Public Function RoleSave(RoleObj As Common.Role, UserId As Integer) As Integer Implements ISCOBALService.RoleSave
        Return XSave("RoleSave", RoleObj, UserId)
    End Function

    Public Function SalesOrderList(CompanyId As Integer, CrTransType As CRM.crTransType, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean, RefId As Integer) As ObjectList Implements ISCOBALService.SalesOrderList
        Return XList(Of ObjectList)("SalesOrderList", CompanyId, CrTransType, UserId, FromDate, ToDate, WithDeleted, RefId)
    End Function

    Public Function SalesOrderStatusReport(CompanyId As Integer) As List(Of CRM.SalesOrderItem) Implements ISCOBALService.SalesOrderStatusReport
        Return Store.List(Of CRM.SalesOrderItem)()
    End Function

    Public Function ScheduleList(RefName As String, RefId As Integer, VhrItemId As Integer) As BindingList(Of Finance.Schedule) Implements ISCOBALService.ScheduleList
        Return XList(Of BindingList(Of Finance.Schedule))("ScheduleList", RefName, RefId, VhrItemId)
    End Function

    Public Sub ScheduleSave(Schedule As BindingList(Of Finance.Schedule), UserId As Integer) Implements ISCOBALService.ScheduleSave
        XSaveList("ScheduleSave", Schedule, UserId)
    End Sub

    Public Function SessionList(UserId As Integer, FromDate As Date, ToDate As Date) As List(Of Common.USession) Implements ISCOBALService.SessionList
        Return XList(Of List(Of Common.USession))("SessionList", UserId, FromDate, ToDate)
    End Function

    Public Function ShiftEmployeeList(CompanyId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ShiftEmployeeList
        Return XList(Of ObjectList)("ShiftEmployeeList", CompanyId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ShiftList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ShiftList
        Return XList(Of ObjectList)("ShiftList", CompanyId, WithDeleted)
    End Function

    Public Function SignatoryList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.SignatoryList
        Return XList(Of ObjectList)("SignatoryList", CompanyId, WithDeleted)
    End Function

    Public Function SignatoryRow(Id As Integer) As HR.Signatory Implements ISCOBALService.SignatoryRow
        Return XRow(Of HR.Signatory)("SignatoryRow", Id)
    End Function

    Public Function SignatorySave(Row As HR.Signatory, UserId As Integer) As Integer Implements ISCOBALService.SignatorySave
        Return XSave("SignatorySave", Row, UserId)
    End Function

    Public Function SPAccountList(CompanyId As Integer) As List(Of Finance.SPAccount) Implements ISCOBALService.SPAccountList
        Return XList(Of List(Of Finance.SPAccount))("SPAccountList", CompanyId)
    End Function

    Public Sub SPAccountSaveList(SP As List(Of Finance.SPAccount), UserId As Integer) Implements ISCOBALService.SPAccountSaveList
        XSaveList("SPAccountSaveList", SP, UserId)
    End Sub

    Public Function SubAccountList(CompanyId As Integer, ActiveOnly As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.SubAccountList
        Return XList(Of ObjectList)("SubAccountList", CompanyId, ActiveOnly, WithDeleted)
    End Function

    Public Function SubAccountRow(Id As Integer) As Finance.SubAccount Implements ISCOBALService.SubAccountRow
        Return XRow(Of Finance.SubAccount)("SubAccountRow", Id)
    End Function

    Public Function SubAccountSave(SubAccount As Finance.SubAccount, UserId As Integer) As Integer Implements ISCOBALService.SubAccountSave
        Return XSave("SubAccountSave", SubAccount, UserId)
    End Function

    Public Function TaxList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TaxList
        Return XList(Of ObjectList)("TaxList", CompanyId, WithDeleted)
    End Function

    Public Function TaxRow(Id As Integer) As Finance.Tax Implements ISCOBALService.TaxRow
        Return XRow(Of Finance.Tax)("TaxRow", Id)
    End Function

    Public Function TaxSave(Obj As Finance.Tax, UserId As Integer) As Integer Implements ISCOBALService.TaxSave
        Return XSave("TaxSave", Obj, UserId)
    End Function

    Public Function TicketCategoryList(CompanyId As Integer, Arg2 As Boolean, Arg3 As Boolean, UserId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TicketCategoryList
        Return XList(Of ObjectList)("TicketCategoryList", CompanyId, Arg2, Arg3, UserId, WithDeleted)
    End Function

    Public Function TicketCategoryRow(Id As Integer) As CRM.TicketCategory Implements ISCOBALService.TicketCategoryRow
        Return XRow(Of CRM.TicketCategory)("TicketCategoryRow", Id)
    End Function

    Public Function TicketCategorySave(Obj As CRM.TicketCategory, UserId As Integer) As Integer Implements ISCOBALService.TicketCategorySave
        Return XSave("TicketCategorySave", Obj, UserId)
    End Function

    Public Function TicketList(FromDate As Date, ToDate As Date, Arg3 As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.TicketList
        Return XList(Of ObjectList)("TicketList", FromDate, ToDate, Arg3, WithDeleted)
    End Function

    Public Function TicketRow(Id As Integer, Arg2 As Boolean) As CRM.Ticket Implements ISCOBALService.TicketRow
        Return XRow(Of CRM.Ticket)("TicketRow", Id, Arg2)
    End Function

    Public Function TransRow(TransId As Integer) As Inventory.Trans Implements ISCOBALService.TransRow
        Return XRow(Of Inventory.Trans)("TransRow", TransId)
    End Function

    Public Function TransTypeList(CompanyId As Integer, LanguageId As Integer, WithDeleted As Boolean) As List(Of HR.TransType) Implements ISCOBALService.TransTypeList
        Return XList(Of List(Of HR.TransType))("TransTypeList", CompanyId, LanguageId, WithDeleted)
    End Function

    Public Function UOMList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.UOMList
        Return XList(Of ObjectList)("UOMList", WithDeleted)
    End Function

    Public Function UOMRow(Id As Integer) As Common.UOM Implements ISCOBALService.UOMRow
        Return XRow(Of Common.UOM)("UOMRow", Id)
    End Function

    Public Function UOMSave(UOM As Common.UOM, UserId As Integer) As Integer Implements ISCOBALService.UOMSave
        Return XSave("UOMSave", UOM, UserId)
    End Function

    Public Function UserList(WithDeleted As Boolean) As ObjectList Implements ISCOBALService.UserList
        Return XList(Of ObjectList)("UserList", WithDeleted)
    End Function

    Public Function VendorList(CompanyId As Integer, ActiveOnly As Boolean, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VendorList
        Return XList(Of ObjectList)("VendorList", CompanyId, ActiveOnly, WithDeleted)
    End Function

    Public Function VhrTypeList(CompanyId As Integer, SecuredOnly As Boolean, UserId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.VhrTypeList
        Return XList(Of ObjectList)("VhrTypeList", CompanyId, SecuredOnly, UserId, WithDeleted)
    End Function

    Public Function VhrTypeRow(Id As Integer) As Finance.VhrType Implements ISCOBALService.VhrTypeRow
        Return XRow(Of Finance.VhrType)("VhrTypeRow", Id)
    End Function

    Public Function VhrTypeSave(VhrTyperow As Finance.VhrType, UserId As Integer) As Integer Implements ISCOBALService.VhrTypeSave
        Return XSave("VhrTypeSave", VhrTyperow, UserId)
    End Function

    Public Function ViolationList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ViolationList
        Return XList(Of ObjectList)("ViolationList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

    Public Function ViolationTypeList(CompanyId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.ViolationTypeList
        Return XList(Of ObjectList)("ViolationTypeList", CompanyId, WithDeleted)
    End Function

    Public Function ViolationTypeRow(Id As Integer) As HR.ViolationType Implements ISCOBALService.ViolationTypeRow
        Return XRow(Of HR.ViolationType)("ViolationTypeRow", Id)
    End Function

    Public Function ViolationTypeSave(ByRef Obj As HR.ViolationType, UserId As Integer) As Integer Implements ISCOBALService.ViolationTypeSave
        Return XSave("ViolationTypeSave", Obj, UserId)
    End Function

    Public Function WarehouseList(CompanyId As Integer, ActiveOnly As Boolean, SecuredOnly As Boolean, UserId As Integer, LanguageId As Integer, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.WarehouseList
        Return XList(Of ObjectList)("WarehouseList", CompanyId, ActiveOnly, SecuredOnly, UserId, LanguageId, WithDeleted)
    End Function

    Public Function WarehouseRow(Id As Integer) As Inventory.Warehouse Implements ISCOBALService.WarehouseRow
        Return XRow(Of Inventory.Warehouse)("WarehouseRow", Id)
    End Function

    Public Function WarningList(CompanyId As Integer, UserId As Integer, FromDate As Date, ToDate As Date, WithDeleted As Boolean) As ObjectList Implements ISCOBALService.WarningList
        Return XList(Of ObjectList)("WarningList", CompanyId, UserId, FromDate, ToDate, WithDeleted)
    End Function

End Class
