''' <summary>
''' Prorates a yearly day allowance by CalDays, then prices those days from BasicSalary, recomputing
''' both on every read.
''' </summary>
Public Class IndCalc

    Public Property Description As String
    Public Property BasicSalary As Decimal
    Public Property CalDays As Integer
    Public Property IndDaysPerYear As Integer

    Public ReadOnly Property IndDays As Decimal
        Get
            Dim ind As Decimal
            ' Full year: 365 × 30 / 365 = 30.
            ind = (CalDays * IndDaysPerYear) / 365
            Return ind
        End Get
    End Property
    Public ReadOnly Property IndProvision As Decimal
        Get
            Dim ind As Decimal
            ' Example: 30 days × 2600 / 26 = 3000.
            ind = (IndDays * BasicSalary) / 26
            Return ind
        End Get
    End Property

End Class
