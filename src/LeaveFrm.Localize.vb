' Prepares a leave form when it is constructed. Its public fields hold default values that callers
' can overwrite before using the form. The constructor builds the designer controls, gives
' resource keys to the labels, tabs, group boxes and buttons through LocalizeMe, and then calls
' SetRTL on the form and on some of its containers.
Imports DevExpress.XtraEditors
Imports LORSAZO.Common.BackgroundThread
Imports LORSAZO.Common

Partial Public Class LeaveFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts at -1 until a caller assigns a record id; ExtensionToLeaveId and OtherLeavesTypeId
    ''' start at the same -1 value.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public IsFromLeavePlan As Boolean = False
    Public OtherLeavesTypeId As Model.HR.hrLeaveType = -1
    Private IsLoading As Boolean = True

    Public IsExtension As Boolean = False
    Public ExtensionToLeaveId As Integer = - 1

    Public LeaveStatusId As Integer = 2

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        ' SetRTL runs after localization, once on the form itself and then separately on four tabs
        ' and three group boxes.
        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(tabDocuments)
        SetRTL(tabCalendar)
        SetRTL(tabList)
        SetRTL(grpLeaveInfo)
        SetRTL(grpLeaveAmount)
        SetRTL(grpLeaveSummary)
    End Sub

    Private Sub LocalizeMe()
        ' Each label call passes ":" as its second argument, while the tab, group and button calls
        ' from tabGeneral onward pass an empty string.
        lblEmployee.SetRes("Employee", ":")
        lblLeaveType.SetRes("LeaveType", ":")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblIssueDate.SetRes("IssueDate", ":")
        lblStatus.SetRes("Status", ":")
        ' LabelControl2 and LabelControl1 are both given the "LeaveDays" key.
        LabelControl2.SetRes("LeaveDays", ":")
        lblReplacement.SetRes("Replacement", ":")
        lblContactInfo.SetRes("ContactInfo", ":")
        lblBalance.SetRes("Balance", ":")
        lblCalendarDays.SetRes("CalendarDays", ":")
        lblWeekends.SetRes("Weekends", ":")
        lblHolidays.SetRes("Holidays", ":")
        lblRestDays.SetRes("RestDays", ":")
        lblPaid.SetRes("Paid", ":")
        lblUnPaid.SetRes("UnPaid", ":")
        lblNewBalance.SetRes("NewBalance", ":")
        lblLostBalance.SetRes("LostBalance", ":")
        lblNetBalance.SetRes("NetBalance", ":")
        lblToCity.SetRes("ToCity", ":")
        LabelControl1.SetRes("LeaveDays", ":")
        lblPerdiemPerDay.SetRes("PerdiemPerDay", ":")
        lblTotalPerdiem.SetRes("TotalPerdiem", ":")
        lblAirlineTicket.SetRes("AirlineTicket", ":")
        lblHotel.SetRes("Hotel", ":")
        lblEntryVISA.SetRes("EntryVISA", ":")
        lblAdvancedPayment.SetRes("AdvancedPayment", ":")
        lblTotalExpenses.SetRes("TotalExpenses", ":")
        lblDue.SetRes("Due", ":")
        tabGeneral.SetRes("General", "")
        tabExpenses.SetRes("Expenses", "")
        tabSummary.SetRes("Summary", "")
        tabNote.SetRes("Note", "")
        tabDocuments.SetRes("Documents", "")
        tabWorkflow.SetRes("Workflow", "")
        tabList.SetRes("List", "")
        tabCalendar.SetRes("Calendar", "")
        grpLeaveInfo.SetRes("Leave", "")
        grpLeaveSummary.SetRes("Summary", "")
        grpLeaveAmount.SetRes("Amount", "")
        btnCalculate.SetRes("Calculate", "")
        btnPay.SetRes("Pay", "")
        btnMedicalReport.SetRes("MedicalReport", "")
        btnProvisionAdjustmentOnly.SetRes("ProvisionAdjustmentOnly", "")
    End Sub

End Class
