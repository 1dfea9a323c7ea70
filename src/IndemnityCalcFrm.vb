''' <summary>
''' Splits the net service period into a first block of at most 1825 days and the remainder, then
''' binds one row for each block to the grid. Each row carries the same salary but its own
''' days-per-year rate.
''' </summary>
Public Class IndemnityCalcFrm

	Private Sub IndemnityCalcFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If txtGrossBasicSalary.Value = 0 Then
			txtGrossBasicSalary.Value = 400
			dtpJoiningDate.DateTime = Today
			dtpTillDate.DateTime = Today
		Else
			' When a salary is already present at load, the grid is filled at once by calling the
			' click handler directly; it never reads sender or e.
			Call btnCalculate_Click(Nothing, Nothing)
		End If

		dtpJoiningDate.FormatAsDate
		dtpTillDate.FormatAsDate

		colCalDays.FormatAsDecimal
		colIndDays.FormatAsDecimal
		colIndProvision.FormatAsDecimal
	End Sub

	Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
		Dim CalendarDays As Integer

		'CALCULATE CALENDAR DAYS
		CalendarDays = DateDiff(DateInterval.Day, dtpJoiningDate.DateTime, dtpTillDate.DateTime) + 1
		txtCalendarDays.value = CalendarDays
		' Net days are the inclusive span minus unpaid leave, e.g. joining and till dates nine
		' days apart give 10 days, and 2 unpaid leaves leave 8.
		CalendarDays = CalendarDays - CInt(txtUnpaidLeaves.Value)
		txtNETCalDays.Value = CalendarDays

		Dim IndCalcList As List(Of IndCalc)
		Dim Year5Days As Integer = 1825
		Dim After5YearsDays As Integer

		'CHECK IF NET CALENDAR DAYS > 5 Year (1825 DAYS) CALC
		If CalendarDays < 1825 Then
			' Under 1825 days the whole period goes to the first row and After5YearsDays keeps its
			' default 0. For example, 2000 net days give rows of 1825 and 175.
			Year5Days = CalendarDays
		Else
			After5YearsDays = CalendarDays - Year5Days
		End If

		IndCalcList = New List(Of IndCalc)
		IndCalcList.add(New IndCalc With {.BasicSalary = txtGrossBasicSalary.Value, _
										  .Description = "First 5 Years", _
										  .CalDays = Year5Days, _
										  .IndDaysPerYear = CInt(txtFirst5Years.Value)})

		IndCalcList.add(New IndCalc With {.BasicSalary = txtGrossBasicSalary.Value, _
										  .Description = "After 5 Years", _
										  .CalDays = After5YearsDays, _
										  .IndDaysPerYear= CInt(txtAfter5Years.Value)})

		grdData.DataSource = IndCalcList
	End Sub
End Class
