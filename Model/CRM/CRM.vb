Namespace Model.CRM

    ''' <summary>
    ''' Only members marked DataMember are sent by DataContractSerializer. Each goes under its
    ''' property name and, with no Order given, in alphabetical order, so renaming a property
    ''' changes the wire contract for every client that exchanges Prospect objects.
    ''' </summary>
    <DataContract>
    Public Class Prospect
        <DataMember> Public Property Company As String
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' This is a plain Date, not a nullable Date?. An instance that was never given a value
        ''' holds Date.MinValue, and that is what a reader receives in place of an empty value.
        ''' </summary>
        <DataMember> Public Property CreatedOn As Date
        <DataMember> Public Property Email As String
        ''' <summary>
        ''' This is a bare Integer code with no enum type behind it. 0 is both the default and a
        ''' possible code, so an unset status cannot be told apart from one set to 0.
        ''' </summary>
        <DataMember> Public Property EmailValidationStatusId As Integer
        <DataMember> Public Property IsSubscribed As Boolean
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property OwnerId As Integer
        <DataMember> Public Property Position As String
        <DataMember> Public Property ProspectId As Integer
        <DataMember> Public Property ProspectName As String
        ''' <summary>
        ''' Common.RecordInfo is found by searching outward from Model.CRM, so it names the type in
        ''' the Model.Common namespace. Left unset it is Nothing, so code that reads its members
        ''' must check for that first.
        ''' </summary>
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property Source As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property Tag As String
    End Class

    <DataContract>
    Public Class DeliveryStatus
        ''' <summary>
        ''' This is only an index. The image collection it points into is not part of this class,
        ''' and the value is stored as given with no range check.
        ''' </summary>
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        ''' <summary>
        ''' The colour is kept as text, and nothing here parses or validates its format. Any code
        ''' that draws with it must cope with whatever string was stored.
        ''' </summary>
        <DataMember> Public Property StatusColor As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property StatusName As String
    End Class

    <DataContract>
    Public Class DeliveryAgent
        ''' <summary>
        ''' The agent has its own key and, separately, a UserId. The class does not link the two, so
        ''' an agent with UserId 0 simply has no user set.
        ''' </summary>
        <DataMember> Public Property AgentId As Integer
        <DataMember> Public Property AgentName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property UserId As Integer
    End Class

    <DataContract>
    Public Class AppointmentStatus
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property StatusColor As String
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property StatusName As String
    End Class

    <DataContract>
    Public Class Campaign
        ''' <summary>
        ''' Money values are Decimal, which keeps base-10 fractions exact. Sums and differences such
        ''' as ActualCost minus BudgetedCost therefore carry no binary rounding error.
        ''' </summary>
        <DataMember> Public Property ActualCost As Decimal
        <DataMember> Public Property BudgetedCost As Decimal
        <DataMember> Public Property CampaignId As Integer
        <DataMember> Public Property CampaignName As String
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' No rule here keeps EndDate after StartDate, and both hold Date.MinValue when never
        ''' assigned.
        ''' </summary>
        <DataMember> Public Property EndDate As Date
        <DataMember> Public Property ExpectedResponse As String
        <DataMember> Public Property ExpectedRevenue As Decimal
        <DataMember> Public Property GracePeriod As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property StartDate As Date
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property TypeId As Integer
    End Class

    <DataContract>
    Public Class Competitor
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CompetitorId As Integer
        <DataMember> Public Property CompetitorName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property Website As String
    End Class

    ''' <summary>
    ''' The agent, area and slot travel as name strings rather than ids, next to a numeric
    ''' DeliveryStatusId. An instance already built keeps the old text if a name changes elsewhere.
    ''' </summary>
    <DataContract>
    Public Class DeliveryOrder
        <DataMember> Public Property Address As String
        <DataMember> Public Property DeliveryAgentName As String
        <DataMember> Public Property DeliveryAreaName As String
        <DataMember> Public Property DeliverySlotName As String
        <DataMember> Public Property DeliveryStatusId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property OrderDate As Date
        <DataMember> Public Property OrderNo As String
        <DataMember> Public Property DeliveryOrderId As Integer
    End Class

    <DataContract>
    Public Class DeliverySlot
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' TimeSpan values are written by DataContractSerializer as xs:duration text. Nothing here
        ''' checks that FromTime lies before ToTime or that either falls within a single day.
        ''' </summary>
        <DataMember> Public Property FromTime As TimeSpan
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SlotId As Integer
        <DataMember> Public Property SlotName As String
        <DataMember> Public Property ToTime As TimeSpan
    End Class

    ''' <summary>
    ''' This row links one opportunity to one competitor, holding both ids and both names. The
    ''' free-text Strengths and Weaknesses belong to that pairing.
    ''' </summary>
    <DataContract>
    Public Class OpportunityCompetitor
        <DataMember> Public Property CompetitorId As Integer
        <DataMember> Public Property CompetitorName As String
        <DataMember> Public Property OpportunityCompetitorId As Integer
        <DataMember> Public Property OpportunityId As Integer
        <DataMember> Public Property OpportunityName As String
        <DataMember> Public Property Strengths As String
        <DataMember> Public Property Weaknesses As String
    End Class

    <DataContract>
    Public Class Schedule
        ''' <summary>
        ''' Amount, DueAmount, SettledAmount and LCAmount are independent Decimal fields. The class
        ''' computes none of them from the others, so any relation between them must be kept by
        ''' whoever fills the object.
        ''' </summary>
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property DueAmount As Decimal
        <DataMember> Public Property DueDate As Date
        ''' <summary>
        ''' This row-level flag only travels with the object. Setting it removes nothing from any
        ''' list; the code that reads the list decides what a set flag means.
        ''' </summary>
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property LCAmount As Decimal
        ''' <summary>
        ''' The percentage is stored as entered. Whether it uses a 0–1 or a 0–100 scale is not fixed
        ''' by this class.
        ''' </summary>
        <DataMember> Public Property Perc As Decimal
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property ScheduleId As Integer
        <DataMember> Public Property SettledAmount As Decimal
        <DataMember> Public Property AltOrderNo As String
        <DataMember> Public Property CurrencyCode As String
        <DataMember> Public Property CustomerName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property OrderDate As Date
        <DataMember> Public Property OrderNo As String
    End Class

    <DataContract>
    Public Class AppointmentDay
        <DataMember> Public Property AppointmentDayId As Integer
        ''' <summary>
        ''' The New initializer runs only when the object is built in code. DataContractSerializer
        ''' skips constructors and initializers when deserializing, so a payload without this member
        ''' leaves lstSlots as Nothing, not an empty list.
        ''' </summary>
        <DataMember> Public Property lstSlots As New List(Of AppointmentSlot)
        <DataMember> Public Property WeekDayId As Integer
    End Class

    <DataContract>
    Public Class AppointmentSlot
        ''' <summary>
        ''' This is a back-reference to the owning day by id. It is not kept in step with that day's
        ''' lstSlots automatically.
        ''' </summary>
        <DataMember> Public Property AppointmentDayId As Integer
        <DataMember> Public Property AppointmentSlotId As Integer
        <DataMember> Public Property FromTime As TimeSpan
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property MaxCapacity As Integer
        <DataMember> Public Property SlotName As String
        <DataMember> Public Property ToTime As TimeSpan
    End Class

    <DataContract>
    Public Class AppointmentWeek
        <DataMember> Public Property AppointmentWeekId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' Unlike lstSlots on AppointmentDay, this list has no initializer. A new AppointmentWeek
        ''' starts with lstDays as Nothing, and callers must create the list before adding days.
        ''' </summary>
        <DataMember> Public Property lstDays As List(Of AppointmentDay)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property WeekName As String
    End Class

    <DataContract>
    Public Class Ticket
        <DataMember> Public Property AssignedTo As Integer
        <DataMember> Public Property CategoryId As Integer
        ''' <summary>
        ''' The list is created for objects built in code. After deserialization it exists only if
        ''' the payload carried it.
        ''' </summary>
        <DataMember> Public Property Comments As New List(Of TicketComment)
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property Description As String
        <DataMember> Public Property PriorityId As Integer
        <DataMember> Public Property ProgressId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ReportedBy As Integer
        ''' <summary>
        ''' This is a copied name beside the ReportedBy id. Nothing here keeps the two in step.
        ''' </summary>
        <DataMember> Public Property ReportedByName As String
        <DataMember> Public Property ReportedOn As Date
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property Subject As String
        <DataMember> Public Property TicketId As Integer
        <DataMember> Public Property TicketNo As String
    End Class

    <DataContract>
    Public Class TicketCategory
        <DataMember> Public Property CategoryId As Integer
        <DataMember> Public Property CategoryName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' ParentId is a plain Integer defaulting to 0. No check against this category's own
        ''' CategoryId is made here.
        ''' </summary>
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class TicketComment
        <DataMember> Public Property CommentText As String
        <DataMember> Public Property CreatedAt As Date
        <DataMember> Public Property CreatedBy As Integer
        <DataMember> Public Property CreatedByName As String
        ''' <summary>
        ''' HasChanged and IsDeleted are flags carried per comment. The class acts on neither, so
        ''' the list's consumer decides which comments to save or drop.
        ''' </summary>
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property IsInternal As Boolean
        <DataMember> Public Property TicketId As Integer
    End Class

    <DataContract>
    Public Class SalesOrderItem
        <DataMember> Public Property TransId As Integer
        ''' <summary>
        ''' TransTypeId is a plain Integer, so any value passes through. No enum check happens on
        ''' assignment or on deserialization.
        ''' </summary>
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property AltTransNo As String
        <DataMember> Public Property Delivered As Boolean
        <DataMember> Public Property Description As String
        <DataMember> Public Property LineTotal As Decimal
        <DataMember> Public Property ProductName As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property RefName As String
        ''' <summary>
        ''' Remaining is its own stored Decimal, not computed from Quantity or Delivered. It stays
        ''' whatever the producer set.
        ''' </summary>
        <DataMember> Public Property Remaining As Decimal
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property TransDate As Date
        <DataMember> Public Property TransNo As String
        <DataMember> Public Property TransTypeName As String
        <DataMember> Public Property UnitPrice As Decimal
    End Class

End Namespace
