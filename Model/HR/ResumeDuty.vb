Namespace Model.HR

    ''' <summary>An employee's return to duty after a leave.</summary>
    <DataContract>
    Public Class ResumeDuty
        <DataMember> Public Property ResumeDutyId As Integer
        <DataMember> Public Property CompanyId As Integer
        ''' <summary>
        ''' LeaveId and EmployeeId are separate integer keys; nothing here ties them together.
        ''' </summary>
        <DataMember> Public Property LeaveId As Integer
        <DataMember> Public Property EmployeeId As Integer
        ''' <summary>
        ''' EmployeeName is stored beside EmployeeId, not looked up from it.
        ''' </summary>
        <DataMember> Public Property EmployeeName As String
        ''' <summary>
        ''' ResumeDate is non-nullable, so an unset value reads as Date.MinValue.
        ''' </summary>
        <DataMember> Public Property ResumeDate As Date
        <DataMember> Public Property Note As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

End Namespace
