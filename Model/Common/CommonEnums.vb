Namespace Model.Common

    ''' <summary>
    ''' The values are set explicitly starting at 1, so a RoleTypeEnum field left at its default of
    ''' 0 names no member. User.HasRoleType converts the member with CInt and compares it with
    ''' Role.TypeId, so SupportAgent matches a role whose TypeId is 1.
    ''' </summary>
    Public Enum RoleTypeEnum
        SupportAgent = 1
    End Enum

    ''' <summary>
    ''' Both members have fixed numbers, 1 and 2. CType can still put another number, such as 3,
    ''' into a TransTypeEnum variable, and it then prints as the bare number because no member has
    ''' that value.
    ''' </summary>
    Public Enum TransTypeEnum
        SalesOrder = 1
        PurchaseOrder = 2
    End Enum

    ''' <summary>
    ''' Because values 1 to 5 are fixed, reordering the members does not change any number.
    ''' Account.AccountCategoryId and AccountBalance.AccountCategoryId are plain Integers, so
    ''' comparing one of them with a member here needs CInt or CType under Option Strict.
    ''' </summary>
    Public Enum AccountCategoryEnum
        Revenue = 1
        OtherIncomeExpense = 2
        COGS = 3
        Expenses = 4
        OtherExpenses = 5
    End Enum

    ''' <summary>
    ''' No values are given, so members are numbered from 0 in the order written: Accounts is 0,
    ''' Areas 1, Customer 4 and Vendor 5. Inserting or reordering a member renumbers every member
    ''' after it.
    ''' </summary>
    Public Enum AssociateType
        Accounts
        Areas
        Attribute
        Category
        Customer
        Vendor
    End Enum

    ''' <summary>
    ''' The numbers jump from 2 to 6, so 3, 4 and 5 name no member here. A new member added after
    ''' TextOnly without a value would take 8, one more than the member before it.
    ''' </summary>
    Public Enum AttributeTypeEnum
        Text = 1
        Numeric = 2
        Lookup = 6
        TextOnly = 7
    End Enum

    ''' <summary>
    ''' The only member is 1, so a ChequeStatus field that was never assigned holds 0 and matches no
    ''' member.
    ''' </summary>
    Public Enum ChequeStatus
        OnStock = 1
    End Enum

    ''' <summary>
    ''' Text is the only member and gets 0, which is also the value of any ColumnFormat field that
    ''' was never set.
    ''' </summary>
    Public Enum ColumnFormat
        Text
    End Enum

    ''' <summary>
    ''' Banks is numbered 0, so an unassigned DataSource field already equals DataSource.Banks.
    ''' </summary>
    Public Enum DataSource
        Banks
    End Enum

    ''' <summary>
    ''' Values come from position: Account is 0, AccountConsolidation 1, Accounts 2 and Activities
    ''' 3. A ListType stored or sent as a number keeps its meaning only as long as no member is
    ''' inserted or removed before it, because that shifts every later value by one.
    ''' </summary>
    Public Enum ListType
        Account
        AccountConsolidation
        Accounts
        Activities
        Activity
        AdditionDeduction
        AdjustTrans
        AgingProfile
        AllAccount
        AllAccountNoCompany
        AllFormList
        AllLeave
        AnnualLeave
        APCNInvoice
        APInvoice
        APPayment
        AppointmentStatus
        AppointmentWeek
        APPRPayment
        APPRRegister
        APPRStatus
        ARCNInvoice
        Area
        AreaGroup
        ARInvoice
        ARPayment
        ArticleCategory
        AttendanceStatus
        Attribute
        AttributeSet
        Bank
        Bankaccount
        BankAccountByCurrency
        Banks
        Branch
        BusinessPlan
        Campaign
        Candidate
        CashFlow
        Category
        CFAINS
        ChequeBook
        ChequeDesign
        ChequePrint
        coCustomer
        coLetterHead
        Commitment
        Company
        CompanyInformation
        CompanyLicense
        Competitor
        CompetitorList
        ConsumptionTrans
        ContractTemplate
        Country
        CountSheet
        coUser
        coVendor
        crLead
        CRMTicketCategory
        crProspect
        Currency
        ''' <summary>
        ''' Customer and Customers are separate members with different numbers, not aliases. The
        ''' same holds for Employee and Employees, User and Users, and Bank and Banks.
        ''' </summary>
        Customer
        Customers
        Dashboard
        DashboardWidget
        ''' <summary>
        ''' Default is a Visual Basic keyword, so the declaration needs brackets. After a dot it can
        ''' be written plainly, as ListType.Default.
        ''' </summary>
        [Default]
        DeliveryAgent
        DeliveryOrder
        DeliverySlot
        DeliveryStatus
        Department
        Design
        Dimension
        DisposeTrans
        DocType
        Document
        Donor
        EmailSetting
        Employee
        EmployeeEval
        EmployeeJobRoleAll
        EmployeeReport
        EmployeeReportEditableOnly
        Employees
        EmployeeSimplified
        EmpPosition
        enuNone
        EvalTemplate
        ExchangeRate
        Extension
        FACategory
        FACustodian
        FAINS
        FAItem
        FALocation
        FAPostProfile
        FATrans
        FinancialTransaction
        FinBanks
        FiscalYear
        Form
        FormDrawer
        FormsPackageList
        GForm
        GLAccount
        GLAccountList
        GLCashBox
        GLChartAccounts
        HoldTrans
        Holiday
        hrCandidate
        hrEmployee
        HRForm
        HRFormType
        HRLeave
        HRPayment
        HRSettlement
        Image
        INBal
        INIBal
        Ins
        inWarehouse
        ISS
        IssueTrans
        Job
        JobOffer
        JobOrder
        JobPost
        Label
        Lead
        Ledger_Account
        Ledger_Dimension_Value
        LedgerAccounts
        LetterHead
        LifeInsuranceLeave
        LKP_USER
        Loan
        Location
        LogTable
        Lookup
        lstHRJobRole
        MaternalLeave
        Memo
        MgrpAllowance
        NotfPlan
        ObjectDimension
        OIR
        OISS
        Opportunity
        OrgUnit
        OU
        Party
        PassportTrans
        PaternalLeave
        Payments
        Permission
        POAllocation
        PolicyGeneral
        Position
        POSLocation
        POSSalesInvoice
        POSSalesPayment
        POSSalesReturnInvoice
        POSSalesReturnPayment
        POSSession
        PriceList
        PRJobRole
        Process
        Product
        ProductionTrans
        Project
        Prospect
        ProspectList
        ProvisionAdjustment
        PRProject
        PRSalesIncentive
        PRSalesInsurance
        PRTransType
        PunchEnrollment
        PurchaseInvoice
        PurchaseOrder
        PurchasePayment
        Quotation
        ReceiveTrans
        RejectTrans
        Report
        REQ
        ResumeDuty
        ReturnCriteria
        ReturnPurchase
        ReturnSales
        ReturnTrans
        Rins
        RISS
        ROISS
        Role
        Rsins
        RSISS
        SalesInvoice
        SalesOrder
        SalesPayment
        SalesReturn
        Shift
        ShiftEmployee
        SickLeave
        Signatory
        Sins
        SISS
        STKTrans
        StockAvailTrans
        StoreHouse
        Student
        SubAccount
        Tax
        tblTables
        Ticket
        TicketCategory
        TransferMoney
        TransferTrans
        UnPaidLeave
        UOM
        User
        Users
        Vendor
        VendorsCRM
        VHR
        VhrType
        Violation
        ViolationType
        Warehouse
        Warning
        Webform
        Workflow
    End Enum

    ''' <summary>
    ''' Like ListType, the numbers follow declaration order: AccountType is 0, ADCalcMethod 1 and
    ''' AdhocModule 2. Inserting a name renumbers everything after it.
    ''' </summary>
    Public Enum LookupTypeEnum
        AccountType
        ADCalcMethod
        AdhocModule
        AdminLookups
        AdminOrgUnit
        AlignmentType
        AppLanguages
        Area
        Area_Group
        AttendanceLeaveStatus
        AttendanceStatus
        AttendanceStatusGroup
        AttributeDisplayType
        Attributeset
        AttributeType
        BankLetterCode
        BankLetterViewCode
        BankMachine
        BarcodeOption
        BusinessPlanSalesType
        BusinessPlanType
        CampaignStatus
        CampaignTypes
        CASH_FLOW_ITEM_DIRECTION
        CASH_FLOW_ITEM_TYPE
        ChequeStatus
        CivilIdType
        Companies
        Company
        CompanyBank
        CompanyLicenseType
        ConfigType
        ContractSubType
        ContractType
        ContractTypeId
        CostMethod
        Country
        ''' <summary>
        ''' Currencies and Currency, Warehouse and Warehouses, and Dimension and Dimensions are each
        ''' pairs of distinct members with their own numbers.
        ''' </summary>
        Currencies
        Currency
        CustodianStatus
        DatamotsStatus
        DefaultValue
        Delivery_Status
        Dimension
        Dimensions
        DimensionType
        DisciplineStatus
        DocNumType
        DocNumTypeGrp
        DocType
        Document
        DocumentType
        DocumentTypes
        DrawingsLookups
        eInfoItemType
        EmailValidationStatus
        Employee
        EmployeeContractTypes
        EmployeeStatus
        ExecInfo_Dimension
        FAItemCategory
        FAItemCondition
        FAItemDeprcMethod
        FAItemLocation
        FAItemStatus
        FAItemType
        FinanceAccountType
        FixedAssetCountStatus
        FnVhrTypeCategory
        FormDrawerTypeList
        FreqTypes
        Gender
        GeneralRefType
        Governate
        Governates
        GraceType
        HRJobRole
        HRProject
        Id
        Image
        ImageIndex
        ImageList
        InventoryControlMethod
        InventoryItemStatus
        IsEmployeeSponsored
        ItemActionType
        JobCategory
        JobRoleGroup
        Language
        LanguageLookup
        LeaveStatus
        LeaveTypes
        LetterHeadType
        LicenseType
        ''' <summary>
        ''' Module is a keyword, so the declaration needs brackets. Qualified use reads
        ''' LookupTypeEnum.Module.
        ''' </summary>
        [Module]
        Modules
        ModuleType
        Months
        Nationality
        Order_Type
        OrderImage
        OU_Types
        OUName
        PageOrientation
        ParameterInput
        Passport
        PaymentMethod
        PaymentType
        PayrollPolicy
        PDType
        People_Title
        Period
        Permission
        PersonalTitle
        PositionGroup
        PostProfileLevel
        PriceMethod
        ProductCostMethod
        ProductType
        Projects
        Prospect_Status
        PRProject
        PRSalesInsuranceStatus
        PRTRANSITEMSTATUS
        Publish_DistributionMethod
        Publish_FormatType
        Publish_Type
        PunchStatus
        RecordTransType
        RefContactTitle
        Reports
        ResumeDutyStatus
        Role
        ScheduleJobs
        SCM
        SignatureStatuses
        Status
        StatusImages
        StockWarehouse
        StockWarehousesActive
        SummaryType
        SystemImage
        TaxType
        TicketCategory
        TicketPriority
        TicketProgress
        TicketStatus
        TimeUnitType
        Title
        TranslationType
        TransStatus
        TransType
        Uom
        Utility
        vContractType
        VhrType
        ViolationMajor
        VoucherProfile
        Warehouse
        Warehouses
        Weekdays
        WorkingDaysCalendarCalcMethod
        WorkingShift
        WorkShift
    End Enum

    ''' <summary>
    ''' First is 0, Last 1, Next 2 and Previous 3, so an unset NavigateEnum field means First. Next
    ''' is a keyword and needs brackets unless it is qualified.
    ''' </summary>
    Public Enum NavigateEnum
        First
        Last
        [Next]
        Previous
    End Enum

    ''' <summary>
    ''' The values are fixed at 1 to 4, and the default of 0 names no member.
    ''' </summary>
    Public Enum PeriodTypes
        CurrentMonth = 1
        CurrentQuarter = 2
        CurrentYear = 3
        BetweenfromtoDates = 4
    End Enum

    ''' <summary>
    ''' No values are given, so CRMActivities is 0 and ProbationEvaluation is 5, in the order
    ''' written.
    ''' </summary>
    Public Enum PlanType
        CRMActivities
        Documents
        IdExpiry
        PassportExpiry
        PendingTransactions
        ProbationEvaluation
    End Enum

    ''' <summary>
    ''' Passed is fixed at 2, and neither 0 nor 1 has a member here.
    ''' </summary>
    Public Enum PrintChequeStatus
        Passed = 2
    End Enum

    ''' <summary>
    ''' The enum name is spelled PubllishSource, and every reference must use that same spelling.
    ''' Members are numbered 0 (Dashboard) to 9 (Workflow).
    ''' </summary>
    Public Enum PubllishSource
        Dashboard
        Design
        Marketing
        MiniCRM
        Report
        SalesAutomation
        SocialNetwork
        VMS
        Webform
        Workflow
    End Enum

    ''' <summary>
    ''' Members are numbered by position from AccentColor1 at 0. Date, Default, Integer, Optional
    ''' and ReadOnly are keywords, which is why those members are written in brackets.
    ''' </summary>
    Public Enum ThemeColorType
        AccentColor1
        AccentColor2
        AccountAmount
        AccountName
        ActiveControl
        ActiveText
        Alert
        AlternativeColor
        Amber2
        Amount
        BackColor
        Balance
        Blue
        Brown
        Brown2
        Brown7
        C1
        C2
        C3
        ColumnHeader
        ConfirmationText
        Control
        Cost
        Counter
        Credit
        CurrentRow
        Dark
        DarkGrayLbl
        [Date]
        Debit
        Decimal_Positive
        [Default]
        Description
        Detail
        Difference
        Disabled
        EditableColumns
        EditableCurrencyFields
        EOFLineColor
        Expense
        Fifth
        First
        Footer
        Foreground
        Fourth
        General
        GrandTotal
        Gray
        GrayLbl
        Green
        Green1
        GreenControl
        GreenLbl
        GRID_COLUMN
        GridAchieve
        GridAttendance
        GridColor
        GridEmployeeCount
        GridJobRole
        GridMonthSalary
        GridTarget
        Group
        GroupName
        Header
        HeaderColor
        HeaderField
        Highlighed
        HighLight
        HighlightColumns
        HighlightField
        HighLightMore
        HighLightMost
        Holiday
        IdNumber
        ImportantBackColor
        Income
        Info
        Info1
        Info2
        InfoEditableColumns
        [Integer]
        Key
        Large
        LeavePaidBalance
        LeavePaidBalanceSalary
        LightBlue
        LightColor
        LightText
        LightYellow
        Link
        Lookup
        LowPriority
        MainColor
        Mandatory
        Master
        Max
        Medium
        MediumPriority
        Minus
        MoneyOrange
        Navigation
        NegativeFigures
        NeutralBackColor
        NeutralBackColor2
        NonEditable
        Number
        NumericColor
        OddRowCell
        Operation
        [Optional]
        Orange
        PartNos
        Payments2
        Plus
        Position1
        Position2
        Position7
        Positive
        PositiveFigures
        Price
        Primary
        PrimaryForeColor
        Products
        Profit
        Purple
        QuickLinkItem1
        QuickLinkItem2
        QuickLinkItem4
        QuickLinkItem7
        [ReadOnly]
        ReadOnlyCell
        ReadOnlyColumn
        Recurring
        Red
        RedControl
        Reference1
        Reference2
        Remark
        ReqField
        Required
        RestDay
        Sales
        Second
        Secondary
        SecondaryForeColor
        SecondColor
        SECTION_HEADER
        SectionText
        SelectedText
        Shift
        Standard
        Strong
        Success
        SummaryFooter
        SyrolioBlueSecondaryText
        SyrolioMainText
        SyrolioMenuItemText
        SyrolioOrange
        SyrolioRed
        Teal
        Text
        TextBox
        TextRBlueColor
        TextRGreenColor
        TextROrangeColor
        ThemeDark
        ThemeGreen
        ThemeOrange
        Time
        Title
        Total
        TotalLineColor
        TotalRow
        UIHover
        Unit
        Warning
        Weekend
    End Enum

    ''' <summary>
    ''' FACustodian is fixed at 1, and the default of 0 names no member.
    ''' </summary>
    Public Enum TransactionReferenceType
        FACustodian = 1
    End Enum

    ''' <summary>
    ''' BankCash is the only member, so it is 0 and is also the default.
    ''' </summary>
    Public Enum VoucherType
        BankCash
    End Enum

    ''' <summary>
    ''' Numbered by position: Card is 0, Chart 1 and SmartMenu 13. Module needs brackets because it
    ''' is a keyword.
    ''' </summary>
    Public Enum WidgetType
        Card
        Chart
        Dashboard
        Gauge
        GaugeLinear
        Grid
        List
        ModernGauge
        [Module]
        ParetoWidget
        Pivot
        Scheduler
        SearchBox
        SmartMenu
    End Enum

    ''' <summary>
    ''' Bar is fixed at 1, so an unset ChartType field holds 0 and names no member.
    ''' </summary>
    Public Enum ChartType
        Bar = 1
    End Enum

    ''' <summary>
    ''' English is 1 and Arabic 2. An Integer id such as Language.LanguageId must be converted with
    ''' CInt or CType before it is compared with these under Option Strict.
    ''' </summary>
    Public Enum LanguageType
        English = 1
        Arabic = 2
    End Enum

End Namespace
