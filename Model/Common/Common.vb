Namespace Model.Common

    ''' <summary>
    ''' An Adhoc object carries query text, page layout numbers and three child lists (columns,
    ''' labels, parameters) together in one message. The children travel inside the parent rather
    ''' than being fetched separately.
    ''' </summary>
    <DataContract>
    Public Class Adhoc
        <DataMember> Public Property AdhocId As Integer
        <DataMember> Public Property AdhocName As String
        <DataMember> Public Property ColumnAutoWidth As Boolean
        ''' <summary>
        ''' BindingList(Of T) raises ListChanged on add, remove and replace, so a bound grid
        ''' refreshes as the list changes. Like the other initialized lists, it is Nothing after
        ''' deserializing a payload that lacks it.
        ''' </summary>
        <DataMember> Public Property Columns As New ComponentModel.BindingList(Of AdhocColumn)
        <DataMember> Public Property Description As String
        <DataMember> Public Property FReportName As String
        <DataMember> Public Property GroupByCount As Boolean
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property IsScheduled As Boolean
        <DataMember> Public Property Labels As New ComponentModel.BindingList(Of AdhocLabel)
        ''' <summary>
        ''' Logo and margin sizes are Decimal values, and this class fixes no unit for them.
        ''' </summary>
        <DataMember> Public Property LogoHeight As Decimal
        <DataMember> Public Property LogoWidth As Decimal
        <DataMember> Public Property MarginBottom As Decimal
        <DataMember> Public Property MarginLeft As Decimal
        <DataMember> Public Property MarginRight As Decimal
        <DataMember> Public Property MarginTop As Decimal
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property OrientationId As Integer
        <DataMember> Public Property PageHeaderHeight As Decimal
        <DataMember> Public Property Parameters As New ComponentModel.BindingList(Of AdhocParameter)
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property RowHeight As Integer
        ''' <summary>
        ''' ScheduleJobId is kept separately from IsScheduled. Clearing the flag does not reset the
        ''' id here.
        ''' </summary>
        <DataMember> Public Property ScheduleJobId As Integer
        ''' <summary>
        ''' SortNo is a Decimal here, where most other SortNo members are Integer, so a value such
        ''' as 1.5 can sit between 1 and 2 without renumbering.
        ''' </summary>
        <DataMember> Public Property SortNo As Decimal
        ''' <summary>
        ''' The query text is an ordinary string. This class neither parses nor checks it.
        ''' </summary>
        <DataMember> Public Property SQLStatement As String
        <DataMember> Public Property WebEnabled As Boolean
    End Class

    <DataContract>
    Public Class AdhocLabel
        ''' <summary>
        ''' Position and height are Decimal values, and no width is carried. XLeft, XTop and YHeight
        ''' are the wire names, so they must keep their spelling.
        ''' </summary>
        <DataMember> Public Property FontSize As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property LabelText As String
        <DataMember> Public Property PrintOnAllPages As Boolean
        <DataMember> Public Property TextColor As String
        <DataMember> Public Property XLeft As Decimal
        <DataMember> Public Property XTop As Decimal
        <DataMember> Public Property YHeight As Decimal
    End Class

    <DataContract>
    Public Class Area
        ''' <summary>
        ''' The area refers to a country, a governate and a group by id. Nothing checks that the
        ''' group's CountryId matches CountryId here.
        ''' </summary>
        <DataMember> Public Property AltAreaName As String
        <DataMember> Public Property AreaId As Integer
        <DataMember> Public Property AreaName As String
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property GovernateId As Integer
        <DataMember> Public Property GroupId As Integer
        <DataMember> Public Property RecordInfo As RecordInfo
    End Class

    <DataContract>
    Public Class AreaGroup
        <DataMember> Public Property AltGroupName As String
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property GroupId As Integer
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property RecordInfo As RecordInfo
    End Class

    <DataContract>
    Public Class BankAccount
        ''' <summary>
        ''' There is no RecordInfo member here, unlike Area or Country, so no record metadata
        ''' travels with a bank account.
        ''' </summary>
        <DataMember> Public Property BankAccountId As Integer
        <DataMember> Public Property BankAccountName As String
        <DataMember> Public Property AccountNo As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property IsActive As Boolean
    End Class

    <DataContract>
    Public Class ChequeBook
        ''' <summary>
        ''' The class does not relate NoOfCheques and StartingNumber to BookItems. The count of
        ''' items is whatever the producer placed in the list.
        ''' </summary>
        <DataMember> Public Property BankAccountId As Integer
        <DataMember> Public Property BookId As Integer
        ''' <summary>
        ''' The list is created when the object is built in code. It is Nothing after reading a
        ''' payload that omits it.
        ''' </summary>
        <DataMember> Public Property BookItems As New List(Of ChequeBookItem)
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DesignId As Integer
        <DataMember> Public Property NoOfCheques As Integer
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property StartingNumber As Integer
    End Class

    ''' <summary>
    ''' BankAccountName and DesignName are copied text beside their ids. CurrencyId and DesignId
    ''' repeat values that the account and the design also hold, with no check that they agree.
    ''' </summary>
    <DataContract>
    Public Class ChequeBookItem
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property ItemNo As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property BankAccountName As String
        <DataMember> Public Property DesignName As String
        <DataMember> Public Property ItemId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property DesignId As Integer
    End Class

    <DataContract>
    Public Class ChequeDesign
        ''' <summary>
        ''' Each printed block has its own Left, Top, Width and Height. The AText block also has a
        ''' line height, and SPText carries its own text plus a placement, all as Decimal with no
        ''' unit fixed here.
        ''' </summary>
        <DataMember> Public Property AmountHeight As Decimal
        <DataMember> Public Property AmountLeft As Decimal
        <DataMember> Public Property AmountTop As Decimal
        <DataMember> Public Property AmountWidth As Decimal
        <DataMember> Public Property ATextHeight As Decimal
        <DataMember> Public Property ATextLeft As Decimal
        <DataMember> Public Property ATextLineHeight As Decimal
        <DataMember> Public Property ATextTop As Decimal
        <DataMember> Public Property ATextWidth As Decimal
        ''' <summary>
        ''' DataContractSerializer writes a Byte() as base64 text, which grows it by about a third.
        ''' For example, a 300 KB image becomes roughly 400 KB in the message.
        ''' </summary>
        <DataMember> Public Property ChequeImage As Byte()
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' The format is kept as text and is not validated when set or read.
        ''' </summary>
        <DataMember> Public Property DateFormat As String
        <DataMember> Public Property DateHeight As Decimal
        <DataMember> Public Property DateLeft As Decimal
        <DataMember> Public Property DateTop As Decimal
        <DataMember> Public Property DateWidth As Decimal
        <DataMember> Public Property DesignId As Integer
        <DataMember> Public Property DesignName As String
        <DataMember> Public Property FontSize As Decimal
        <DataMember> Public Property Height As Decimal
        <DataMember> Public Property PayeeHeight As Decimal
        <DataMember> Public Property PayeeLeft As Decimal
        <DataMember> Public Property PayeeTop As Decimal
        <DataMember> Public Property PayeeWidth As Decimal
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property SPText As String
        <DataMember> Public Property SPTextHeight As Decimal
        <DataMember> Public Property SPTextLeft As Decimal
        <DataMember> Public Property SPTextTop As Decimal
        <DataMember> Public Property SPTextWidth As Decimal
        <DataMember> Public Property Width As Decimal
    End Class

    ''' <summary>
    ''' ItemId, ItemNo and DesignId use the same names as members of ChequeBookItem and
    ''' ChequeDesign. The class does not check that the values agree with those objects.
    ''' </summary>
    <DataContract>
    Public Class ChequePrint
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property ChequeDate As Date
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property DesignId As Integer
        <DataMember> Public Property ItemId As Integer
        <DataMember> Public Property ItemNo As String
        <DataMember> Public Property LanguageId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property PayeeId As Integer
        <DataMember> Public Property PayeeName As String
        <DataMember> Public Property PrintId As Integer
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property WithSPText As Boolean
    End Class

    <DataContract>
    Public Class Company
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CompanyName As String
        ''' <summary>
        ''' The property name CorporatProfile is also its wire name. The DataContractSerializer
        ''' element is matched by that exact spelling.
        ''' </summary>
        <DataMember> Public Property CorporatProfile As CorporateProfile
        <DataMember> Public Property DefaultBankAccountId As Integer
        <DataMember> Public Property HeadingForeColor As String
        <DataMember> Public Property LCCurrencyId As Integer
        ''' <summary>
        ''' This byte array goes out as base64 like any Byte() member, so every Company message that
        ''' carries it grows by the image's size plus about a third.
        ''' </summary>
        <DataMember> Public Property LetterHeadImage As Byte()
        <DataMember> Public Property PrimaryColor As String
        <DataMember> Public Property PrimaryForeColor As String
        ''' <summary>
        ''' The GUID is held as a String, not a Guid, so no format check happens on assignment or on
        ''' deserialization.
        ''' </summary>
        <DataMember> Public Property PublicGUID As String
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property SecondaryColor As String
        <DataMember> Public Property SecondaryForeColor As String
    End Class

    <DataContract>
    Public Class CompanyClone
        ''' <summary>
        ''' These values are strings and a flag only. The class neither looks up nor verifies
        ''' EntityCode.
        ''' </summary>
        <DataMember> Public Property EntityCode As String
        <DataMember> Public Property IsAllowed As Boolean
        <DataMember> Public Property EntityName As String
        <DataMember> Public Property ModuleName As String
    End Class

    ''' <summary>
    ''' This is a reduced company view. LCDecimalPlaces is a String here while
    ''' Currency.DecimalPlaces is an Integer, so code doing arithmetic with it must convert first.
    ''' </summary>
    <DataContract>
    Public Class CompanyMini
        <DataMember> Public Property Logo As Byte()
        <DataMember> Public Property CompanyName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property LCCurrencyCode As String
        <DataMember> Public Property LCCurrencyId As Integer
        <DataMember> Public Property LCDecimalPlaces As String
        <DataMember> Public Property PublicGUID As String
    End Class

    <DataContract>
    Public Class Config
        <DataMember> Public Property ConfigTypeName As String
        ''' <summary>
        ''' Every setting value travels as text whatever its kind. Readers convert it and must
        ''' handle text that does not convert.
        ''' </summary>
        <DataMember> Public Property ConfigValue As String
        <DataMember> Public Property ConfigDescription As String
        <DataMember> Public Property ConfigTypeId As Integer
        <DataMember> Public Property ModuleId As Integer
    End Class

    <DataContract>
    Public Class Contact
        ''' <summary>
        ''' The business-card images are raw bytes, sent as base64 like the other Byte() members.
        ''' </summary>
        <DataMember> Public Property BCBack As Byte()
        <DataMember> Public Property BCFront As Byte()
        <DataMember> Public Property ContactId As Integer
        <DataMember> Public Property Email As String
        <DataMember> Public Property Extension As String
        <DataMember> Public Property FirstName As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property JobTitle As String
        <DataMember> Public Property LastName As String
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property PhoneNo As String
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property TitleId As Integer
        ''' <summary>
        ''' FullName is its own stored member, not computed from FirstName and LastName, so it stays
        ''' as the producer set it.
        ''' </summary>
        <DataMember> Public Property FullName As String
    End Class

    ''' <summary>
    ''' The contact person's fields are flattened into this type with a Contact prefix instead of
    ''' nesting a Contact object. The profile serializes as one flat record.
    ''' </summary>
    <DataContract>
    Public Class CorporateProfile
        <DataMember> Public Property AddressLine1 As String
        <DataMember> Public Property AddressLine2 As String
        <DataMember> Public Property AddressTypeId As Integer
        <DataMember> Public Property AltAddressLine1 As String
        <DataMember> Public Property AltAddressLine2 As String
        <DataMember> Public Property AltCorporateName As String
        <DataMember> Public Property AltLOB As String
        <DataMember> Public Property AltPhoneNo As String
        <DataMember> Public Property AreaId As Integer
        ''' <summary>
        ''' AreaName and CountryName sit beside AreaId and CountryId as copied text. Nothing here
        ''' refreshes them when the ids change.
        ''' </summary>
        <DataMember> Public Property AreaName As String
        <DataMember> Public Property Block As String
        <DataMember> Public Property Building As String
        <DataMember> Public Property ContactEmail As String
        <DataMember> Public Property ContactExtension As String
        <DataMember> Public Property ContactFirstName As String
        <DataMember> Public Property ContactJobTitle As String
        <DataMember> Public Property ContactLastName As String
        <DataMember> Public Property ContactMobileNo As String
        <DataMember> Public Property ContactPhoneNo As String
        <DataMember> Public Property ContactTitleId As Integer
        <DataMember> Public Property CorporateId As Integer
        <DataMember> Public Property CorporateInfo As String
        <DataMember> Public Property CorporateName As String
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property CountryName As String
        <DataMember> Public Property Email As String
        <DataMember> Public Property FaxNo As String
        <DataMember> Public Property FileBoxNo As String
        <DataMember> Public Property Floor As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property LOB As String
        <DataMember> Public Property Logo As Byte()
        <DataMember> Public Property Note As String
        <DataMember> Public Property Office As String
        <DataMember> Public Property PhoneNo As String
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property Street As String
        <DataMember> Public Property Website As String
    End Class

    <DataContract>
    Public Class Country
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property CountryName As String
        <DataMember> Public Property DialingCode As String
        <DataMember> Public Property ISOCode As String
        <DataMember> Public Property NationalityName As String
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property UNCode As String
    End Class

    ''' <summary>
    ''' ColumnsCount and RowsCount are Decimal, and Layout is an opaque Byte() that this class never
    ''' reads. Items is created when the object is built in code and is Nothing after a payload that
    ''' omits it.
    ''' </summary>
    <DataContract>
    Public Class Dashboard
        <DataMember> Public Property ColumnsCount As Decimal
        <DataMember> Public Property DashboardId As Integer
        <DataMember> Public Property DashboardName As String
        ''' <summary>
        ''' FromDate, ToDate and PeriodId are all stored. The class derives neither date from
        ''' PeriodId, nor checks FromDate against ToDate.
        ''' </summary>
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property Items As New List(Of DashboardItem)
        <DataMember> Public Property ItemSpacing As Decimal
        <DataMember> Public Property Layout As Byte()
        <DataMember> Public Property OnStartup As Boolean
        <DataMember> Public Property PeriodId As Integer
        <DataMember> Public Property RowsCount As Decimal
        <DataMember> Public Property ToDate As Date
        <DataMember> Public Property UserId As Integer
    End Class

    ''' <summary>
    ''' Nothing here checks that StartValue is not above EndValue, or that the ranges in one list do
    ''' not overlap.
    ''' </summary>
    <DataContract>
    Public Class DashboardGaugeRange
        <DataMember> Public Property EndValue As Decimal
        <DataMember> Public Property RangeColor As String
        <DataMember> Public Property StartValue As Decimal
    End Class

    <DataContract>
    Public Class DashboardItem
        <DataMember> Public Property ButtonHeight As Integer
        <DataMember> Public Property ButtonWidth As Integer
        <DataMember> Public Property ChartTypeId As Integer
        <DataMember> Public Property FormNameBG As String
        <DataMember> Public Property GaugeLayout As Byte()
        <DataMember> Public Property IconBG As String
        <DataMember> Public Property IconSize As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property ItemGUID As String
        <DataMember> Public Property ItemId As Integer
        <DataMember> Public Property ItemName As String
        <DataMember> Public Property PaletteName As String
        <DataMember> Public Property ShowLegend As Boolean
        ''' <summary>
        ''' Both the whole widget and its WidgetId travel, and the class does not keep them equal.
        ''' </summary>
        <DataMember> Public Property Widget As DashboardWidget
        <DataMember> Public Property WidgetId As Integer
        ''' <summary>
        ''' This member is typed as the WidgetType enum, whereas DashboardWidget.DefaultWidgetTypeId
        ''' is an Integer. DataContractSerializer writes enum members by name and fails on a number
        ''' that has no named member.
        ''' </summary>
        <DataMember> Public Property WidgetTypeId As WidgetType
    End Class

    <DataContract>
    Public Class DashboardWidget
        <DataMember> Public Property ArgumentDataMember As String
        <DataMember> Public Property DefaultChartTypeId As Integer
        <DataMember> Public Property DefaultWidgetTypeId As Integer
        ''' <summary>
        ''' ValueDataMembers is a single String that this class never splits. Any separator between
        ''' member names is up to the code that reads it.
        ''' </summary>
        <DataMember> Public Property ValueDataMembers As String
        <DataMember> Public Property WidgetId As Integer
        <DataMember> Public Property WidgetName As String
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property WidgetType As String
        <DataMember> Public Property Description As String
        ''' <summary>
        ''' The list is created for objects built in code. After deserialization it is present only
        ''' if the payload contained it.
        ''' </summary>
        <DataMember> Public Property GaugeRanges As New List(Of DashboardGaugeRange)
        <DataMember> Public Property SeriesDataMember As String
    End Class

    <DataContract>
    Public Class DefaultValue
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DefaultTypeId As Integer
        <DataMember> Public Property DefaultTypeName As String
        <DataMember> Public Property DefaultValueId As Integer
        <DataMember> Public Property DefaultValueText As String
        <DataMember> Public Property RecordInfo As RecordInfo
    End Class

    ''' <summary>
    ''' Digits, Prefix, Suffix and NextNumber are separate members, and Preview is an ordinary
    ''' stored String. Nothing here builds Preview from the others, so the two can disagree.
    ''' </summary>
    <DataContract>
    Public Class DocNum
        <DataMember> Public Property Digits As Integer
        <DataMember> Public Property DocNumCode As String
        <DataMember> Public Property DocNumId As Integer
        <DataMember> Public Property NextNumber As Integer
        <DataMember> Public Property Prefix As String
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property Suffix As String
        <DataMember> Public Property DocNumTypeId As Integer
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property Preview As String
    End Class

    <DataContract>
    Public Class Email
        <DataMember> Public Property Body As String
        <DataMember> Public Property EmailBCC As String
        <DataMember> Public Property EmailCC As String
        ''' <summary>
        ''' Each recipient field is a single String. The class fixes neither how many addresses it
        ''' may hold nor how they are separated.
        ''' </summary>
        <DataMember> Public Property EmailTo As String
        <DataMember> Public Property PreparedBy As Integer
        <DataMember> Public Property RecepientName As String
        <DataMember> Public Property Subject As String
        <DataMember> Public Property WithEmailTemplate As Boolean
    End Class

    ''' <summary>
    ''' With no data members, this class serializes as an empty element and carries no values.
    ''' </summary>
    <DataContract>
    Public Class EmailSetting
    End Class

    <DataContract>
    Public Class EmailValidation
        <DataMember> Public Property Email As String
        <DataMember> Public Property EmailValidationStatusId As Integer
        ''' <summary>
        ''' IsSaved and IsValidated are independent flags beside the status code, and no rule here
        ''' ties one to the other.
        ''' </summary>
        <DataMember> Public Property IsSaved As Boolean
        <DataMember> Public Property IsValidated As Boolean
        <DataMember> Public Property RecordName As String
    End Class

    ''' <summary>
    ''' A rate is stored per currency pair and date. The class does not fix which way ExchRate
    ''' converts, nor does it stop CurrencyId from equalling ToCurrencyId.
    ''' </summary>
    <DataContract>
    Public Class Exchange
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property ExchangeId As Integer
        <DataMember> Public Property ExchDate As Date
        <DataMember> Public Property ExchRate As Decimal
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property ToCurrencyId As Integer
    End Class

    <DataContract>
    Public Class IImage
        <DataMember> Public Property ImageId As Integer
        <DataMember> Public Property RecordInfo As RecordInfo
        ''' <summary>
        ''' The image is a Byte(). Its content is not checked here and is sent as base64.
        ''' </summary>
        <DataMember> Public Property SVGImage As Byte()
    End Class

    <DataContract>
    Public Class LetterHead
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property LetterHeadId As Integer
        <DataMember> Public Property LetterHeadTypeId As Integer
        <DataMember> Public Property LogoHeight As Decimal
        <DataMember> Public Property LogoLeft As Decimal
        <DataMember> Public Property LogoTop As Decimal
        <DataMember> Public Property LogoWidth As Decimal
        <DataMember> Public Property PageFooterHeight As Decimal
        <DataMember> Public Property PageHeaderHeight As Decimal
        <DataMember> Public Property PageNoLeft As Decimal
        <DataMember> Public Property PageNoTop As Decimal
        <DataMember> Public Property PrintedOnLeft As Decimal
        <DataMember> Public Property PrintedOnTop As Decimal
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property ReportId As Integer
        <DataMember> Public Property ReportName As String
        ''' <summary>
        ''' Each Show flag has its own Left and Top values. The positions are still stored and sent
        ''' when their flag is False.
        ''' </summary>
        <DataMember> Public Property ShowLogo As Boolean
        <DataMember> Public Property ShowPageFooter As Boolean
        <DataMember> Public Property ShowPageNo As Boolean
        <DataMember> Public Property ShowPrintedOn As Boolean
        <DataMember> Public Property ShowSignature As Boolean
        <DataMember> Public Property ShowTitle As Boolean
        <DataMember> Public Property SignatureLeft As Decimal
        <DataMember> Public Property SignatureTop As Decimal
        <DataMember> Public Property TitleLeft As Decimal
        <DataMember> Public Property TitleTop As Decimal
    End Class

    <DataContract>
    Public Class Log
        <DataMember> Public Property RecordId As Integer
        ''' <summary>
        ''' The record snapshot is carried as one XML string and is not parsed by this class.
        ''' </summary>
        <DataMember> Public Property RecordXML As String
        <DataMember> Public Property ModifiedAt As Date
        <DataMember> Public Property ModifiedByName As String
    End Class

    <DataContract>
    Public Class LogAttribute
        <DataMember> Public Property FieldName As String
        <DataMember> Public Property HasChanged As Boolean
        ''' <summary>
        ''' Old and new values travel as text whatever the field's real type. HasChanged is stored,
        ''' not computed by comparing them.
        ''' </summary>
        <DataMember> Public Property NewValue As String
        <DataMember> Public Property OldValue As String
    End Class

    <DataContract>
    Public Class LogTable
        <DataMember> Public Property Enabled As Boolean
        <DataMember> Public Property LogTableId As Integer
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property ParentId As Integer
        ''' <summary>
        ''' The key column name and the table name are stored as text and are not checked against
        ''' any database here.
        ''' </summary>
        <DataMember> Public Property PKColumnName As String
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property TableName As String
    End Class

    <DataContract>
    Public Class Lookup
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property LookupId As Integer
        <DataMember> Public Property LookupName As String
        ''' <summary>
        ''' The path text is stored beside LookupName and ParentId. It is not rebuilt here when
        ''' either changes.
        ''' </summary>
        <DataMember> Public Property LookupNameAsPath As String
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property SortNo As Integer
    End Class

    <DataContract>
    Public Class LookupType
        <DataMember> Public Property LookupTypeId As Integer
        <DataMember> Public Property LookupTypeName As String
        <DataMember> Public Property ModuleName As String
    End Class

    <DataContract>
    Public Class OU
        <DataMember> Public Property AltOUName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property Description As String
        ''' <summary>
        ''' Finance.ObjectDimension is found by searching outward from Model.Common, so it names the
        ''' Model.Finance namespace. The list is Nothing after deserializing a payload that lacks
        ''' it.
        ''' </summary>
        <DataMember> Public Property Dimensions As New List(Of Finance.ObjectDimension)
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' Latitude, Longitude and MaxDistance are Decimal values with no range check, so any
        ''' number is accepted and no unit is fixed here.
        ''' </summary>
        <DataMember> Public Property Latitude As Decimal
        <DataMember> Public Property Longitude As Decimal
        <DataMember> Public Property MaxDistance As Decimal
        <DataMember> Public Property OUId As Integer
        <DataMember> Public Property OUName As String
        <DataMember> Public Property OUTypeId As Integer
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property SortNo As Decimal
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property UserId As Integer
    End Class

    <DataContract>
    Public Class PersonProfile
        <DataMember> Public Property AddressLine1 As String
        <DataMember> Public Property AddressLine2 As String
        <DataMember> Public Property AddressTypeId As Integer
        <DataMember> Public Property AltAddressLine1 As String
        <DataMember> Public Property AltAddressLine2 As String
        <DataMember> Public Property AltIdNumber As String
        <DataMember> Public Property AltMobileNo As String
        <DataMember> Public Property AltName As String
        <DataMember> Public Property AreaId As Integer
        <DataMember> Public Property Block As String
        <DataMember> Public Property Building As String
        <DataMember> Public Property CompanyName As String
        <DataMember> Public Property CountryId As Integer
        ''' <summary>
        ''' An unset DOB holds Date.MinValue because the member is not nullable.
        ''' </summary>
        <DataMember> Public Property DOB As Date
        <DataMember> Public Property Email As String
        <DataMember> Public Property FaxNo As String
        <DataMember> Public Property FileBoxNo As String
        <DataMember> Public Property FirstName As String
        <DataMember> Public Property Floor As String
        <DataMember> Public Property GenderId As Integer
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IdTypeId As Integer
        <DataMember> Public Property LastName As String
        <DataMember> Public Property MiddleName As String
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property NationalityId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property Office As String
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property Street As String
        <DataMember> Public Property TitleId As Integer
    End Class

    <DataContract>
    Public Class Publish
        <DataMember> Public Property Body As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DistributionMethodId As Integer
        <DataMember> Public Property PublishDate As Date
        <DataMember> Public Property PublishDays As Integer
        <DataMember> Public Property PublishFormatId As Integer
        <DataMember> Public Property PublishId As Integer
        <DataMember> Public Property PublishSourceId As Integer
        <DataMember> Public Property PublishTypeId As Integer
        ''' <summary>
        ''' The recipient list is created for objects built in code. After deserialization it is
        ''' present only if the payload carried it.
        ''' </summary>
        <DataMember> Public Property Recepients As New List(Of PublishRecepient)
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property Subject As String
    End Class

    <DataContract>
    Public Class PublishRecepient
        ''' <summary>
        ''' IsChanged and IsDeleted are per-recipient flags. This class only carries them.
        ''' </summary>
        <DataMember> Public Property IsChanged As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property RecordId As Integer
        <DataMember> Public Property RecordName As String
        <DataMember> Public Property RefName As String
        <DataMember> Public Property Email As String
    End Class

    <DataContract>
    Public Class QuickSearchResult
        <DataMember> Public Property Description As String
        <DataMember> Public Property RecordId As Integer
        <DataMember> Public Property RecordName As String
    End Class

    <DataContract>
    Public Class ReportParameter
        <DataMember> Public Property ParameterName As String
        ''' <summary>
        ''' The value always travels as a String, so code at each end converts typed values to and
        ''' from text.
        ''' </summary>
        <DataMember> Public Property ParameterValue As String
    End Class

    <DataContract>
    Public Class ReturnInfo
        <DataMember> Public Property FriendlyMessage As String
        ''' <summary>
        ''' IsSuccessfull, RetNo and RetNote are set independently. The class does not tie any RetNo
        ''' value to success or failure.
        ''' </summary>
        <DataMember> Public Property IsSuccessfull As Boolean
        <DataMember> Public Property RetNo As Integer
        <DataMember> Public Property RetNote As String
    End Class

    <DataContract>
    Public Class Role
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property RequiresComplexPassword As Boolean
        <DataMember> Public Property RoleId As Integer
        <DataMember> Public Property RoleName As String
        <DataMember> Public Property TypeId As Integer
    End Class

    <DataContract>
    Public Class Signature
        <DataMember> Public Property SignatureId As Integer
        <DataMember> Public Property ActionOn As Date
        <DataMember> Public Property DeviceId As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property RequestedOn As Date
        <DataMember> Public Property SignatureGUID As String
        ''' <summary>
        ''' The signature payload and its GUID are both Strings. Neither is parsed or validated
        ''' here.
        ''' </summary>
        <DataMember> Public Property SSignature As String
        <DataMember> Public Property StatusId As Integer
    End Class

    <DataContract>
    Public Class ThemeColor
        <DataMember> Public Property BackColor As String
        ''' <summary>
        ''' ColorType uses the ThemeColorType enum, so DataContractSerializer sends its member name.
        ''' A number with no named member cannot be serialized.
        ''' </summary>
        <DataMember> Public Property ColorType As ThemeColorType
        <DataMember> Public Property ForeColor As String
        <DataMember> Public Property Sample As String
    End Class

    <DataContract>
    Public Class UOM
        <DataMember> Public Property RecordInfo As RecordInfo
        <DataMember> Public Property UOMCode As String
        <DataMember> Public Property UOMId As Integer
        <DataMember> Public Property UOMName As String
    End Class

    <DataContract>
    Public Class UserDiscountPolicy
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DisplayName As String
        ''' <summary>
        ''' The percentage is a Decimal with no bound checked here.
        ''' </summary>
        <DataMember> Public Property MaxDiscountPerc As Decimal
        <DataMember> Public Property UserId As Integer
    End Class

    <DataContract>
    Public Class UserMini
        <DataMember> Public Property DisplayName As String
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property Username As String
    End Class

    ''' <summary>
    ''' The row holds ids together with copied names for user, role and OU. The names are not
    ''' refreshed when the ids change.
    ''' </summary>
    <DataContract>
    Public Class UserRoleOU
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property OUId As Integer
        <DataMember> Public Property OUName As String
        <DataMember> Public Property RoleId As Integer
        <DataMember> Public Property RoleName As String
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property UserName As String
        <DataMember> Public Property IsHeadOfOU As Boolean
    End Class

    ''' <summary>
    ''' Nothing in this class updates LastAction, IsLoggedIn or SessionEnd. An instance keeps the
    ''' values it was filled with.
    ''' </summary>
    <DataContract>
    Public Class USession
        <DataMember> Public Property SessionId As Integer
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property AllowMultiSession As Boolean
        <DataMember> Public Property ClientAppTypeName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CompanyName As String
        <DataMember> Public Property DefaultRoleName As String
        <DataMember> Public Property DisplayName As String
        <DataMember> Public Property Email As String
        <DataMember> Public Property IdNo As String
        <DataMember> Public Property IPAddress As String
        <DataMember> Public Property IsLoggedIn As Boolean
        <DataMember> Public Property IsSuspended As Boolean
        <DataMember> Public Property LastAction As Date
        <DataMember> Public Property LicenseTypeId As Integer
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property PhoneNo As String
        <DataMember> Public Property SessionEnd As Date
        <DataMember> Public Property SessionStart As Date
        <DataMember> Public Property TicketNo As String
        <DataMember> Public Property VersionNo As String
    End Class

    ''' <summary>A supplier of the company: picked by the fixed assets, their custodians and the vouchers; no form creates one.</summary>
    <DataContract>
    Public Class Vendor
        <DataMember> Public Property VendorId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property VendorNo As String
        <DataMember> Public Property VendorName As String
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' AccountId is a plain Integer, so 0 is both the default and what an unassigned account
        ''' shows.
        ''' </summary>
        <DataMember> Public Property AccountId As Integer
    End Class

    <DataContract>
    Public Class AdhocColumn
        <DataMember> Public Property AdhocId As Integer
        <DataMember> Public Property ColumnId As Integer
        <DataMember> Public Property IsDeleted As Boolean
        ''' <summary>
        ''' The type ids here are bare Integers. Any value passes through without an enum check.
        ''' </summary>
        <DataMember> Public Property ThemeColorTypeId As Integer
        <DataMember> Public Property FieldName As String
        <DataMember> Public Property FieldCaption As String
        <DataMember> Public Property ColumnFormatTypeId As Integer
        <DataMember> Public Property CustomFormat As String
        <DataMember> Public Property HeaderAlignmentTypeId As Integer
        <DataMember> Public Property CellAlignmentTypeId As Integer
        ''' <summary>
        ''' ColumnWidth is kept even when the parent Adhoc has ColumnAutoWidth set; this class does
        ''' not clear it.
        ''' </summary>
        <DataMember> Public Property ColumnWidth As Integer
        <DataMember> Public Property GroupBy As Boolean
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property SummaryTypeId As Integer
    End Class

    <DataContract>
    Public Class AdhocParameter
        <DataMember> Public Property AdhocId As Integer
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property ParameterId As Integer
        <DataMember> Public Property ParameterInputId As Integer
        <DataMember> Public Property DisplayName As String
    End Class

    <DataContract>
    Public Class Currency
        <DataMember> Public Property CurrencyCode As String
        <DataMember> Public Property CurrencyId As Integer
        <DataMember> Public Property CurrencyName As String
        ''' <summary>
        ''' DecimalPlaces is an Integer here, while CompanyMini.LCDecimalPlaces holds the same kind
        ''' of value as a String.
        ''' </summary>
        <DataMember> Public Property DecimalPlaces As Integer
        <DataMember> Public Property AltCurrencyName As String
    End Class

    ''' <summary>
    ''' CollectionDataContract makes this serialize as a bare sequence of AddtionalInfo elements. It
    ''' adds no members of its own to List(Of AddtionalInfo).
    ''' </summary>
    <CollectionDataContract>
    Public Class AddtionalInfoList
        Inherits List(Of AddtionalInfo)
    End Class

    <DataContract>
    Public Class AddtionalInfo
        <DataMember> Public Property Description As String
        ''' <summary>
        ''' The value is free text. Its meaning comes only from the Description beside it.
        ''' </summary>
        <DataMember> Public Property Value As String
    End Class

End Namespace
