Namespace Model.HR

    ''' <summary>
    ''' Values are implicit, numbered from zero in listed order, so None equals four.
    ''' </summary>
    Public Enum hrLeaveType
        AnnualLeave
        hrVacation
        LifeInsuranceLeave
        MaternalLeave
        None
        PaternalLeave
        SickLeave
        UnpaidLeave
    End Enum

End Namespace
