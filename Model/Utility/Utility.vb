Namespace Model.Utility

    ''' <summary>
    ''' NotfPlanRow returns one of these and NotfPlanSave takes it ByRef. PlanItems is a BindingList
    ''' for the same list-change notifications that POSLocation.POSCounters gives.
    ''' </summary>
    <DataContract>
    Public Class NotfPlan
        <DataMember> Public Property Color As String
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property PlanId As Integer
        ''' <summary>
        ''' Only a constructed plan gets this empty list; a deserialized plan depends on the message
        ''' to carry PlanItems.
        ''' </summary>
        <DataMember> Public Property PlanItems As New ComponentModel.BindingList(Of NotfPlanItem)
        <DataMember> Public Property PlanName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SendToReportingTo As Boolean
    End Class

    ''' <summary>
    ''' FromValue and ToValue are Decimal values kept exactly as sent; nothing here orders or
    ''' validates them.
    ''' </summary>
    <DataContract>
    Public Class NotfPlanItem
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property GraceId As Integer
        <DataMember> Public Property FromValue As Decimal
        <DataMember> Public Property ToValue As Decimal
        <DataMember> Public Property ValueTypeId As Integer
        <DataMember> Public Property ImageIndex As Integer
    End Class

    ''' <summary>
    ''' Holds only a PermissionCode and IsAllowed, so a cached list carries no company or user;
    ''' PermissionsByUser supplies those when the list is fetched.
    ''' </summary>
    <DataContract>
    Public Class PermissionCache
        <DataMember> Public Property IsAllowed As Boolean
        <DataMember> Public Property PermissionCode As String
    End Class

    <DataContract>
    Public Class FormDrawer
        <DataMember> Public Property DrawerName As String
        <DataMember> Public Property DrawerNameSingular As String
        <DataMember> Public Property FormDrawerId As Integer
        <DataMember> Public Property FormId As Integer
        <DataMember> Public Property FormURL As String
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SmallImageColor As String
        <DataMember> Public Property SmallImageName As String
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property TypeId As Integer
    End Class

    <DataContract>
    Public Class FormFavorite
        <DataMember> Public Property FavoriteTypeId As Integer
        <DataMember> Public Property FormCode As String
        <DataMember> Public Property FormFavoriteId As Integer
        <DataMember> Public Property FormName As String
        <DataMember> Public Property FormNameSingular As String
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IsDeleted As Boolean
        ''' <summary>
        ''' SVGImage is raw bytes carried inline with each favourite, like utForm.SVGImage.
        ''' </summary>
        <DataMember> Public Property SVGImage As Byte()
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property FormDescription As String
    End Class

    ''' <summary>
    ''' NextScheduleDateTime reads only RecursEvery, FreqTypeId, OccursAt, WeekDayId and MonthDay.
    ''' It leaves NextRun and LastSuccessfullRun as they are, so the caller must store its result.
    ''' </summary>
    <DataContract>
    Public Class Job
        <DataMember> Public Property Description As String
        <DataMember> Public Property ForAdhoc As Boolean
        <DataMember> Public Property FreqTypeId As Integer
        <DataMember> Public Property IsEnabled As Boolean
        <DataMember> Public Property JobCode As String
        <DataMember> Public Property JobId As Integer
        <DataMember> Public Property JobName As String
        <DataMember> Public Property LastSuccessfullRun As Date
        <DataMember> Public Property MonthDay As Integer
        <DataMember> Public Property NextRun As Date
        <DataMember> Public Property OccursAt As TimeSpan
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property RecursEvery As String
        <DataMember> Public Property SortNo As Decimal
        <DataMember> Public Property WeekDayId As Integer

        ''' <summary>
        ''' The first run after FromDate: every RecursEvery minutes (FreqTypeId 1) or hours (2), or at OccursAt every
        ''' RecursEvery days (3), weeks on WeekDayId (4; 1 = Sunday) or months on MonthDay (5).
        ''' </summary>
        Public Function NextScheduleDateTime(FromDate As Date) As Date
            Dim n As Integer
            ' RecursEvery is text. A missing, non-numeric, zero or negative value makes n 1, so
            ' "abc" and "0" both act as 1, while "3" gives 3.
            If Not Integer.TryParse(RecursEvery, n) OrElse n < 1 Then n = 1
            ' onDay rebuilds a date in m's month with MonthDay clamped to the range 1 to the
            ' month's length, then adds OccursAt. MonthDay 31 in a 30-day month gives day 30,
            ' MonthDay 0 gives day 1, and an OccursAt of a day or more spills into a later day.
            Dim onDay = Function(m As Date) New Date(m.Year, m.Month, Math.Min(Math.Max(1, MonthDay), Date.DaysInMonth(m.Year, m.Month))) + OccursAt
            Dim d As Date
            ' FreqTypeId 3, and any value not listed here including 0, falls to Case Else and
            ' schedules daily.
            Select Case FreqTypeId
                ' The minute and hour cases add n to FromDate itself and ignore OccursAt, so runs
                ' keep FromDate's offset instead of aligning to the clock.
                Case 1 : Return FromDate.AddMinutes(n)
                Case 2 : Return FromDate.AddHours(n)
                Case 4
                    ' Subtracting 1 lines up WeekDayId 1 (Sunday) with DayOfWeek 0. Adding 7 keeps
                    ' the dividend between 1 and 13 for WeekDayId 1 to 7, which matters because
                    ' VB's Mod keeps a negative dividend's sign. From a Wednesday (3), WeekDayId 6
                    ' gives (6-1-3+7) Mod 7 = 2 days ahead, a Friday at OccursAt.
                    d = FromDate.Date.AddDays((WeekDayId - 1 - FromDate.DayOfWeek + 7) Mod 7) + OccursAt
                    ' A same-day time that is not strictly after FromDate moves on by 7*n days. A
                    ' Friday at 10:00 with WeekDayId 6, OccursAt 09:00 and n 2 gives the Friday
                    ' two weeks later at 09:00. When the weekday is still ahead this week, n is
                    ' not applied.
                    Return If(d > FromDate, d, d.AddDays(7 * n))
                Case 5
                    ' The candidate falls in FromDate's own month, so a day still ahead this month
                    ' is returned whatever n is.
                    d = onDay(FromDate)
                    ' Only the year and month of FromDate.AddMonths(n) matter, because onDay
                    ' rebuilds the day from MonthDay. With MonthDay 31 and n 1, starting from day
                    ' 31 after OccursAt, the result lands on day 30 of a following 30-day month.
                    Return If(d > FromDate, d, onDay(FromDate.AddMonths(n)))
                Case Else
                    ' This is today at OccursAt. The strict > sends an exact match forward, so
                    ' passing a just-scheduled time returns the next occurrence, not the same
                    ' time.
                    d = FromDate.Date + OccursAt
                    ' From 10:00 with OccursAt 09:00 and n 3, the result is three days later at
                    ' 09:00.
                    Return If(d > FromDate, d, d.AddDays(n))
            End Select
        End Function
    End Class

    <DataContract>
    Public Class Notification
        <DataMember> Public Property PlanId As Integer
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property Description As String
        <DataMember> Public Property ExpiryPeriod As String
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property TransDate As Date
        <DataMember> Public Property TransName As String
        <DataMember> Public Property TransNo As String
        <DataMember> Public Property TransNo2 As String
        <DataMember> Public Property TransTypeName As String
    End Class

    <DataContract>
    Public Class Permission
        <DataMember> Public Property Description As String
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property PermissionCode As String
        <DataMember> Public Property PermissionId As Integer
        <DataMember> Public Property PermissionName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    <DataContract>
    Public Class Resource
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property ResId As Integer
        <DataMember> Public Property ResKey As String
        <DataMember> Public Property ResValue As String
    End Class

    <DataContract>
    Public Class Translation
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property RecordId As Integer
        <DataMember> Public Property RecordName As String
        <DataMember> Public Property TranslationText As String
    End Class

    ''' <summary>
    ''' ExceptionSave takes this object without a separate UserId, so UserId and UserName here are
    ''' the only user fields it receives.
    ''' </summary>
    <DataContract>
    Public Class utException
        <DataMember> Public Property ExceptionMessage As String
        <DataMember> Public Property ExceptionTime As Date
        <DataMember> Public Property ExceptionTrace As String
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property VersionNo As String
        <DataMember> Public Property ExceptionId As Integer
        <DataMember> Public Property UserName As String
    End Class

    ''' <summary>
    ''' FormDrawerMenu returns these rather than FormDrawer objects, each carrying a FormDrawerId.
    ''' </summary>
    <DataContract>
    Public Class utForm
        <DataMember> Public Property FormCode As String
        <DataMember> Public Property FormDescription As String
        <DataMember> Public Property FormDrawerId As Integer
        <DataMember> Public Property FormId As Integer
        <DataMember> Public Property FormName As String
        <DataMember> Public Property HasAddNew As Boolean
        <DataMember> Public Property HasQuickSearch As Boolean
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property ParentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SVGImage As Byte()
    End Class

End Namespace
