Imports LORSAZO.Model.Common

''' <summary>
''' An amount in words in its currency, e.g. 1250.5 KWD (3 places) gives
''' "One Thousand Two Hundred Fifty Kuwaiti Dinar and 500/1000 Only".
''' </summary>
Public Class NumToWords

    Private ReadOnly Amount As Decimal
    Private ReadOnly objCurrency As Currency

    Private Shared ReadOnly Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
        "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
    Private Shared ReadOnly Scales() As String = {"", "Thousand", "Million", "Billion", "Trillion"}

    Public Sub New(Amount As Decimal, objCurrency As Currency)
        Me.Amount = Amount
        Me.objCurrency = objCurrency
    End Sub

    ''' <summary>
    ''' The fraction is written as digits over its unit (1000 for three places); none when the
    ''' currency has no places or the fraction is zero.
    ''' </summary>
    Public Function ConvertToEnglish() As String
        ' Without a currency, two decimal places are used and no currency name is written.
        Dim places As Integer = If(objCurrency Is Nothing, 2, objCurrency.DecimalPlaces)
        ' Rounding comes first, so the fraction fits in the currency's places. For example, 1250.5
        ' with 3 places gives value 1250.500, whole 1250, unit 1000 and fraction 500.
        Dim value As Decimal = Math.Round(Math.Abs(Amount), places, MidpointRounding.AwayFromZero)
        Dim whole As Decimal = Decimal.Truncate(value)
        Dim unit As Long = CLng(10 ^ places)
        Dim fraction As Long = CLng((value - whole) * unit)

        Dim words As String = If(whole = 0, "Zero", WholeToWords(whole))
        ' The words are built from the absolute value, and the sign of the unrounded Amount adds
        ' the prefix.
        If Amount < 0 Then words = "Minus " & words
        If objCurrency IsNot Nothing AndAlso objCurrency.CurrencyName <> "" Then words &= " " & objCurrency.CurrencyName
        ' PadLeft keeps the leading zeros of the fraction. For example, 0.05 with 2 places gives
        ' fraction 5, which is written "05/100".
        If fraction > 0 Then words &= String.Format(" and {0}/{1}", fraction.ToString.PadLeft(places, "0"c), unit)
        Return words & " Only"
    End Function

    ''' <summary>
    ''' Splits the whole part into groups of three digits, lowest first, and inserts each group at
    ''' the front with its scale word. Zero groups are skipped, so 1000005 (groups 5, 0, 1) gives
    ''' "One Million Five".
    ''' </summary>
    Private Shared Function WholeToWords(n As Decimal) As String
        Dim parts As New List(Of String)
        Dim scale As Integer = 0
        While n > 0
            Dim group As Integer = CInt(n Mod 1000)
            If group > 0 Then parts.Insert(0, (HundredsToWords(group) & " " & Scales(scale)).Trim)
            n = Decimal.Truncate(n / 1000)
            scale += 1
        End While
        Return String.Join(" ", parts)
    End Function

    Private Shared Function HundredsToWords(n As Integer) As String
        Dim words As String = ""
        ' Handles 1 to 999. For example, 250 gives "Two Hundred", then the remainder 50 adds
        ' "Fifty". Trim drops the leading space when there are no hundreds.
        If n >= 100 Then words = Ones(n \ 100) & " Hundred"
        n = n Mod 100
        If n >= 20 Then
            words &= " " & Tens(n \ 10) & If(n Mod 10 > 0, " " & Ones(n Mod 10), "")
        ElseIf n > 0 Then
            words &= " " & Ones(n)
        End If
        Return words.Trim
    End Function

End Class
