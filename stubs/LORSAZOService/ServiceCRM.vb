' Part of the replacement for the LORSAZO application server (the real one can't be had here): the prospects' e-mails
' to validate, ticket numbers, and a new appointment week.
Imports LORSAZO.Model.CRM

Partial Public Class Service

    ''' <summary>The e-mails of the company's prospects (RefName "crProspect"), with their validation status.</summary>
    Public Function EmailValidationList(CompanyId As Integer, Arg2 As String) As List(Of Common.EmailValidation) Implements ISCOBALService.EmailValidationList
        Return Store.List(Of Prospect)(Function(x) x.CompanyId = CompanyId AndAlso Not String.IsNullOrWhiteSpace(x.Email)).
            Select(Function(x) New Common.EmailValidation With {.Email = x.Email, .RecordName = x.ProspectName, .EmailValidationStatusId = x.EmailValidationStatusId}).ToList()
    End Function

    ''' <summary>Writes each validated e-mail's status back to the company's prospects of that e-mail.</summary>
    Public Sub EmailValidationSave(CompanyId As Integer, Arg2 As String, IsValidated As List(Of Common.EmailValidation)) Implements ISCOBALService.EmailValidationSave
        For Each v In IsValidated
            For Each p In Store.List(Of Prospect)(Function(x) x.CompanyId = CompanyId AndAlso String.Equals(x.Email, v.Email, StringComparison.OrdinalIgnoreCase))
                p.EmailValidationStatusId = v.EmailValidationStatusId
                SaveRecord(p, CallerUserId())
            Next
        Next
    End Sub

    ''' <summary>Stores the ticket; a new one gets its number.</summary>
    Public Function TicketSave(Obj As Ticket, Arg2 As Boolean) As Integer Implements ISCOBALService.TicketSave
        Dim id = CInt(XSave("TicketSave", Obj, Arg2))
        If String.IsNullOrEmpty(Obj.TicketNo) Then Obj.TicketNo = "TK-" & id.ToString("00000") : Store.Save(Obj)
        Return id
    End Function

    ''' <summary>The stored week, or for -1 a new one with its seven days (weekdays 1 to 7).</summary>
    Public Function AppointmentWeekRow(Id As Integer) As AppointmentWeek Implements ISCOBALService.AppointmentWeekRow
        If Id = -1 Then Return New AppointmentWeek With {.AppointmentWeekId = -1, .lstDays = Enumerable.Range(1, 7).Select(Function(d) New AppointmentDay With {.WeekDayId = d}).ToList()}
        Return XRow(Of AppointmentWeek)("AppointmentWeekRow", Id)
    End Function

End Class
