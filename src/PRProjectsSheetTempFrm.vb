' Edits one month of per-day project attendance for employees and job roles, loaded from and saved
' through a WCF service. BindCalDay turns the service's flat list of day entries into a DataTable
' with one row per employee and job role and one att_N column per day. It also builds a matching
' banded grid column for each day, plus a total band fixed on the right. Grid edits and Excel
' imports write back into the same entries in lstCalDay, flag them HasChanged and recompute the
' row total from the status values in lstStatus, which must be loaded before any bind. Save sends
' only the flagged entries, and HasChanges drives a save prompt before the month or project
' changes or the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports LORSAZO.Model.HR
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Public Class PRProjectsSheetTempFrm

#Region "variables and Properties"
    ''' <summary>
    ''' Holds the day entries for the current project and month. Saves and totals read from this
    ''' list, and the DataTable only mirrors it for display.
    ''' </summary>
    Private lstCalDay As List(Of PRCalDayTemp)
    ''' <summary>
    ''' Display table that is rebuilt on every bind and disposed before it is replaced.
    ''' </summary>
    Private dta As System.Data.DataTable
    ''' <summary>
    ''' Number of distinct days from the last bind. ImportTarget reads exactly this many day cells
    ''' from each sheet row.
    ''' </summary>
    Private DaysCount As Integer = 0
    ''' <summary>
    ''' These four public values are read only in the Load handler, so a caller must set them before
    ''' the form is shown.
    ''' </summary>
    Public WKDate As Date?
    Public EmployeeId As Integer = -1
    Public ProjectId As Integer = -1
    Public JobRoleId As Integer = -1
    ''' <summary>
    ''' Set by grid edits and imports, and cleared only by a save that completes or by a No answer
    ''' in AvoidChanges.
    ''' </summary>
    Private HasChanges As Boolean = False
    Private lstStatus As List(Of AttendanceStatus)
#End Region

#Region "Form Events"
    ''' <summary>
    ''' LocalizeMe and SetRTL run after InitializeComponent because they work on the controls it
    ''' creates.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub
    Private Sub LocalizeMe()


        ' Each label gets a localized caption; the second argument is appended, so these read like
        ' "Month:".
        lblMonth.SetRes("Month", ":")
        lblProject.SetRes("Project", ":")
        lblTotalDays.SetRes("TotalDays", ":")
        btnExport.SetRes("Export", "")
        btnImport.SetRes("Import", "")
        btnRefresh.SetRes("Refresh", "")
        btnSave.SetRes("Save", "")
        bndEmployeeInformation.SetRes("EmployeeInfo", "")
        colEmployeeName.SetRes("EmployeeName", "")
        colJobRoleGroup.SetRes("Group", "")
        colJobRoleName.SetRes("JobRole", "")
    End Sub
    Private Sub ProjectsCalendarFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvCalDay.InitiateGridView



        ddlProject.FillLookup(LookupTypeEnum.PRProject, False, "", True, True, -1, -1, "")

        ' ddlAttStatus is a repository editor, and every day column shares it as its cell editor.
        ddlAttStatus.FillLookup(LookupTypeEnum.AttendanceStatus, False, "", "", "LookupName")

        colEmployeeName.SetColor(ThemeColorType.General)
        colIdNumber.SetColor(ThemeColorType.General)
        colJobRoleGroup.SetColor(ThemeColorType.General)
        colJobRoleName.SetColor(ThemeColorType.General)

        ' Statuses are fetched once per form. Totals, cell colouring and import all look status
        ' ids up in this list, so it must be filled before BindCalDay.
        Using client As New WCFServiceProvider
            lstStatus = client.channel.AttendanceStatusList(False)
        End Using
        ' Setting EditValue raises the changing and changed events, which run ClearData and
        ' EnableDisableSave, so Save and Import are already enabled or disabled to match the month
        ' on load.
        If WKDate.HasValue Then
            dtpWKMonth.EditValue = WKDate
            dtpWKMonth.ReadOnly = True
        Else
            dtpWKMonth.EditValue = Today
        End If
        If Not ProjectId = -1 Then
            ddlProject.EditValue = ProjectId
            ddlProject.ReadOnly = True
        End If

        ' The grid is bound automatically only when a caller named both an employee and a job
        ' role; otherwise the user presses Refresh.
        If Not EmployeeId = -1 And Not JobRoleId = -1 Then
            BindCalDay()
            LocateEmployee(grdvCalDay, EmployeeId, JobRoleId)
        End If

    End Sub
    ''' <summary>
    ''' Linear scan over the data rows that focuses the first row matching both ids; with no match
    ''' the focus stays where it was.
    ''' </summary>
    Private Sub LocateEmployee(ByVal grdView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal EmployeeId As Integer, ByVal JobRoleId As Integer)
        For i As Integer = 0 To grdView.DataRowCount - 1
            If CInt(grdView.GetRowCellValue(i, "EmployeeId")) = EmployeeId AndAlso CInt(grdView.GetRowCellValue(i, "JobRoleId")) = JobRoleId Then
                grdView.FocusedRowHandle = i
                Exit Sub
            End If
        Next

    End Sub
#End Region
#Region "Refrsh"
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' If the user cancels the save prompt, the grid keeps its unsaved data.
        If AvoidChanges() Then Return
        BindCalDay()
    End Sub
    Private Sub BindCalDay()

        Try
            Using client As New WCFServiceProvider
                ' Year and month come from the picker; any day inside the month gives the same
                ' request. EmployeeId is the form field, -1 unless a caller set it.
                lstCalDay = client.channel.PRCalDayTempList(ddlProject.EditValue, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, EmployeeId)

            End Using
            If dta IsNot Nothing Then
                dta.Dispose()
            End If
            dta = New System.Data.DataTable
            ' None of the columns sets a DataType, so every cell holds a string, which is why
            ' later reads go through CInt and CBool.
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "EmployeeId"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "EmployeeName"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "IdNumber"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "JobRoleId"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "JobRoleName"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "JobRoleGroup"})
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "AttTotal"})

            Dim dro As System.Data.DataRow


            ' Produces one grid row for each distinct combination of employee, job role and their
            ' display fields, whatever the number of day entries behind it.
            Dim dist = (From c In lstCalDay Select c.JobRoleId, c.JobRoleName, c.JobRoleGroup, c.EmployeeId, c.EmployeeName, c.IdNumber).Distinct
            For Each row In dist
                dro = Me.dta.NewRow
                dro("EmployeeId") = row.EmployeeId
                dro("EmployeeName") = row.EmployeeName
                dro("IdNumber") = row.IdNumber

                dro("JobRoleId") = row.JobRoleId
                dro("JobRoleName") = row.JobRoleName
                dro("JobRoleGroup") = row.JobRoleGroup


                Me.dta.Rows.Add(dro)
            Next


            ' Keeps the first four columns and the first band and removes everything after them,
            ' namely the day and total columns an earlier bind appended, so columns do not pile up
            ' across refreshes.
            If grdvCalDay.Columns.Count > 4 Then
                For i As Integer = grdvCalDay.Columns.Count - 1 To 4 Step -1
                    grdvCalDay.Columns.Remove(grdvCalDay.Columns(i))
                Next
                For j As Integer = grdvCalDay.Bands.Count - 1 To 1 Step -1
                    grdvCalDay.Bands.Remove(grdvCalDay.Bands(j))
                Next
            End If


            ' Days appear in the order the service returned them, and their count becomes
            ' DaysCount.
            Dim distDay = (From c In lstCalDay Select c.WKDayNum, c.WKDate).Distinct
            Dim attField As String = ""
            Dim BandCaption As String = ""
            DaysCount = distDay.Count
            lblDaysCount.Text = DaysCount.ToString & " Days"

            Dim IsToday As Boolean = False
            For Each row In distDay
                ' Day number 12 gives the field "att_12". CellValueChanged later splits this name
                ' on "_" to recover the day.
                attField = "att_" & row.WKDayNum.ToString
                ' The band caption shows the abbreviated weekday, the two-digit day and the
                ' abbreviated month.
                BandCaption = Format(row.WKDate, "ddd,dd-MMM")
                If row.WKDate = Today Then
                    IsToday = True
                Else
                    IsToday = False
                End If

                dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = attField})
                AddGridColumns(BandCaption, attField, IsToday)
            Next

            ' HasAttendance gets a table column but no grid column; ShowingEditor reads it to
            ' decide whether a row may be edited.
            dta.Columns.Add(New System.Data.DataColumn With {.ColumnName = "HasAttendance"})
            AddTotalGridColumns()

            For Each row As System.Data.DataRow In dta.Rows
                ' Copies each entry's status id into its day column. A day with no entry for this
                ' employee and role stays DBNull.
                Dim lstRow As List(Of PRCalDayTemp) = (From c In lstCalDay Where c.EmployeeId = CInt(row("EmployeeId")) And c.JobRoleId = CInt(row("JobRoleId"))).ToList

                For Each rowTarget In lstRow
                    row("att_" & rowTarget.WKDayNum.ToString) = rowTarget.AttStatusId
                    ' Assigned once per entry, so the row keeps the value of the last matching
                    ' entry.
                    row("HasAttendance") = rowTarget.HasAttendance
                Next
            Next

            ' Walks backwards so RemoveAt does not shift rows not yet visited. A row is dropped
            ' when every entry for that employee and role has status id 30. Entries 30, 30, 30
            ' drop the row, while 30, 30 and any other id keep it.
            For i As Integer = dta.Rows.Count - 1 To 0 Step -1
                Dim row As DataRow = dta.Rows(i)
                If Not lstCalDay.Exists(Function(x) x.EmployeeId = CInt(row("EmployeeId")) And x.JobRoleId = CInt(row("JobRoleId")) AndAlso Not x.AttStatusId = 30) Then
                    dta.Rows.RemoveAt(i)
                End If
            Next

            grdCalDay.DataSource = dta
            ' Totals are computed after binding, from lstCalDay and lstStatus rather than from the
            ' cells.
            CalculateTotals()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region
#Region "Totals and calculations"
    Private Sub CalculateTotals()
        For Each row As System.Data.DataRow In dta.Rows
            CalculateRowTotals(row)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the total from lstCalDay, not from the row's cells. Callers must therefore update
    ''' the day entries first, as CellValueChanged and ImportTarget both do.
    ''' </summary>
    Private Sub CalculateRowTotals(ByVal dro As System.Data.DataRow)

        Dim EmployeeId As Integer = dro("EmployeeId")
        Dim JobRoleId As Integer = dro("JobRoleId")

        Dim AttTotal As Decimal = 0
        Dim lst As List(Of PRCalDayTemp) = (From c In lstCalDay Where c.EmployeeId = EmployeeId And c.JobRoleId = JobRoleId).ToList

        AttTotal = GetStatusValue(lst)

        ' The edit block commits AttTotal as one change so the bound grid shows the new value.
        dro.BeginEdit()
        dro("AttTotal") = AttTotal
        dro.EndEdit()

    End Sub


#End Region
#Region "Add Columns"
    ''' <summary>
    ''' Adds up the ProjectsAttendanceValue of each entry's status. Three entries whose statuses
    ''' carry 1, 0.5 and 0 total 1.5.
    ''' </summary>
    Private Function GetStatusValue(ByVal lst As List(Of PRCalDayTemp)) As Decimal
        Dim val As Decimal = 0
        For Each rowTarget In lst
            val += (From c In lstStatus Where c.StatusId = rowTarget.AttStatusId).FirstOrDefault.ProjectsAttendanceValue
        Next
        Return val
    End Function

    ''' <summary>
    ''' Each day gets its own band, appended after the existing ones, so the days show in the order
    ''' BindCalDay passes them.
    ''' </summary>
    Private Sub AddGridColumns(ByVal BandCaption As String, ByVal AttFieldName As String, ByVal IsToday As Boolean)

        Dim bnd As New GridBand With {.Caption = BandCaption}
        Dim col As New BandedGridColumn()

        col.Name = "col" & AttFieldName
        col.Caption = "Att."
        col.FieldName = AttFieldName
        col.Width = 50
        col.Visible = True
        col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        ' Cells edit through the status lookup, so they store and display status ids.
        col.ColumnEdit = ddlAttStatus
        If IsToday Then
            col.AppearanceHeader.ForeColor = Color.Blue
        End If

        grdvCalDay.Columns.Add(col)

        grdvCalDay.Bands.Add(bnd)
        bnd.Columns.Add(col)
    End Sub

    ''' <summary>
    ''' The Sum summary gives a footer total of AttTotal over all rows. The column is read-only
    ''' because its value is always recomputed.
    ''' </summary>
    Private Sub AddTotalGridColumns()
        Dim bnd As New GridBand With {.Caption = "Total"}
        Dim col As New BandedGridColumn()

        col.Name = "colAttTotal"
        col.Caption = "Att."
        col.FieldName = "AttTotal"
        col.Width = 50
        col.Visible = True
        col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        col.OptionsColumn.AllowEdit = False
        col.SummaryItem.SummaryType = SummaryItemType.Sum
        col.FormatAsDecimal(False, True, -1)

        grdvCalDay.Columns.Add(col)

        grdvCalDay.Bands.Add(bnd)
        bnd.Columns.Add(col)
        ' Fixing the band on the right keeps the total visible while the day columns scroll.
        bnd.Fixed = FixedStyle.Right
        col.SetColor(ThemeColorType.NonEditable)
    End Sub


#End Region
#Region "Editors"
    ''' <summary>
    ''' Day columns are named "colatt_N" and match the lowercase "att". The total column,
    ''' "colAttTotal", does not match, because Contains is case-sensitive.
    ''' </summary>
    Private Sub grdvCalDay_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdvCalDay.CustomDrawCell
        If e.Column.Name.Contains("att") Then
            If e.Column.Name.Contains("att") AndAlso e.CellValue IsNot Nothing AndAlso Not IsDBNull(e.CellValue) Then

                Dim status As AttendanceStatus = (From c In lstStatus Where c.StatusId = CInt(e.CellValue)).FirstOrDefault
                ' Status colours are stored as ARGB integers and converted directly.
                e.Appearance.BackColor = Color.FromArgb(status.BackColor)
                e.Appearance.ForeColor = Color.FromArgb(status.ForeColor)
                status = Nothing
            End If
        End If
    End Sub





    ''' <summary>
    ''' Blocks the editor on any day cell of a row whose HasAttendance value converts to False.
    ''' </summary>
    Private Sub grdvCalDay_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles grdvCalDay.ShowingEditor
        If grdvCalDay.FocusedColumn.FieldName.Contains("att") Then
            Dim AttStatus As Integer = grdvCalDay.GetRowCellValue(grdvCalDay.FocusedRowHandle, grdvCalDay.FocusedColumn.FieldName)

            If Not CBool(grdvCalDay.GetFocusedDataRow()("HasAttendance")) Then
                e.Cancel = True
            End If


        End If

    End Sub
    ''' <summary>
    ''' Checks the lowest bit: 6 is binary 110, so 6 And 1 is 0 and the result is True.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function

#End Region
#Region "EditValueChanging and EditValueChanged "

#Region "Month and project Change"
    ''' <summary>
    ''' Setting EditValue raises the changing event, where AvoidChanges may cancel. The value then
    ''' stays as it was, the equality check catches that, and no rebind happens. Otherwise the
    ''' changed event has already cleared the grid before BindCalDay reloads it.
    ''' </summary>
    Private Sub btnPrevMonth_Click(sender As Object, e As EventArgs) Handles btnPrevMonth.Click
        Dim oldMonth As Object = dtpWKMonth.EditValue
        ' AddMonths clamps to the end of a shorter month, and only the year and month are used
        ' afterwards.
        dtpWKMonth.EditValue = CDate(dtpWKMonth.EditValue).AddMonths(-1)
        If Object.Equals(dtpWKMonth.EditValue, oldMonth) Then Return
        BindCalDay()
    End Sub

    Private Sub btnNexMonth_Click(sender As Object, e As EventArgs) Handles btnNexMonth.Click
        Dim oldMonth As Object = dtpWKMonth.EditValue
        dtpWKMonth.EditValue = CDate(dtpWKMonth.EditValue).AddMonths(1)
        If Object.Equals(dtpWKMonth.EditValue, oldMonth) Then Return
        BindCalDay()

    End Sub
    ''' <summary>
    ''' Any unsaved-changes prompt has already run in the changing handler, so the old data can be
    ''' dropped here.
    ''' </summary>
    Private Sub ddlProject_EditValueChanged(sender As Object, e As EventArgs) Handles ddlProject.EditValueChanged
        ClearData()
    End Sub
    ''' <summary>
    ''' Does nothing before the first bind, while lstCalDay is still Nothing.
    ''' </summary>
    Private Sub ClearData()
        If LstCalDay IsNot Nothing Then
            LstCalDay.Clear()
            grdCalDay.DataSource = Nothing

        End If

    End Sub
    Private Sub dtpWKMonth_EditValueChanged(sender As Object, e As EventArgs) Handles dtpWKMonth.EditValueChanged
        ClearData()
        EnableDisableSave()
    End Sub

#End Region
    ''' <summary>
    ''' Does nothing before a bind. A locked month exits early and leaves HasChanges set, which
    ''' AvoidChanges treats as a failed save.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If lstCalDay IsNot Nothing Then
                If dtpWKMonth.IsPayrollMonthLockedByCompany(CurrentUser.CurrentCompany.CompanyId) Then
                    XtraMessageBox.Show("Payroll month is already locked!", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If
                Dim ProjectId As Integer = ddlProject.EditValue
                Dim FiscalYear As Integer = dtpWKMonth.DateTime.Year
                Dim FiscalMonth As Integer = dtpWKMonth.DateTime.Month

                Using client As New WCFServiceProvider
                    ' Sends only entries flagged HasChanged, plus every entry whose status id is
                    ' 30, whether or not it changed.
                    client.channel.PRCalDayTempSave(ProjectId, FiscalYear, FiscalMonth, lstCalDay.Where(Function(x) x.HasChanged Or x.AttStatusId = 30).ToList, CurrentUser.UserId)

                End Using
                ' Flags are reset only after the service call returns. If the call throws, the
                ' catch skips this, so HasChanges stays True and AvoidChanges keeps the pending
                ' action cancelled.
                For Each row In lstCalDay.Where(Function(x) x.HasChanged).ToList
                    row.HasChanged = False
                Next
                HasChanges = False
                XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfull", "") _
                                    , Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub
#End Region
#Region "Calculations and Edits"

    Private Sub grdvCalDay_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdvCalDay.CellValueChanged

        Try

            ' For the field "att_7", fldName(0) is "att" and fldName(1) is "7", so the edit lands
            ' on day 7.
            Dim fldName() As String = e.Column.FieldName.Split("_")
            Dim WKDayNum As Integer = fldName(1)

            Dim row As PRCalDayTemp = LocateWKDay(e.RowHandle, WKDayNum)


            Select Case fldName(0)
                Case "att"
                    row.AttStatusId = e.Value
            End Select

            row.HasChanged = True
            HasChanges = True
            ' The row whose cell was just edited is the focused one, so its total is recomputed
            ' from the updated entry.
            CalculateRowTotals(grdvCalDay.GetFocusedDataRow)
        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Matches on employee, job role and day number, and also on the project currently selected; it
    ''' returns Nothing if no entry matches.
    ''' </summary>
    Private Function LocateWKDay(ByVal RowHandle As Integer, ByVal WKDayNum As Integer) As PRCalDayTemp
        Dim row As Data.DataRow = grdvCalDay.GetDataRow(RowHandle)

        Dim EmployeeId As Integer = row("EmployeeId")
        Dim JobRoleId As Integer = row("JobRoleId")
        Dim ProjectId As Integer = ddlProject.EditValue
        Return lstCalDay.Find(Function(x) x.EmployeeId = EmployeeId And x.ProjectId = ProjectId And x.JobRoleId = JobRoleId And x.WKDayNum = WKDayNum)

    End Function
#End Region
#Region "Grid events"
    ''' <summary>
    ''' Enter moves focus down one row instead of running the grid's default Enter handling.
    ''' </summary>
    Private Sub grdAttendance_ProcessGridKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdCalDay.ProcessGridKey
        If e.KeyCode = Keys.Enter Then
            Dim grid = TryCast(grdCalDay.FocusedView, DevExpress.XtraGrid.Views.Base.ColumnView)
            grid.FocusedRowHandle = grid.FocusedRowHandle + 1
            e.Handled = True
        End If
    End Sub
#End Region
#Region "Import and export"
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Try
            ImportTarget()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub ImportTarget()
        Try
            ' Reads the worksheet named "Sheet1" into a table. A Nothing result imports no rows,
            ' and the count message still appears.
            Dim BankDt As System.Data.DataTable = ExcelHelper.ReadData("", "Sheet1")
            Dim cnt As Integer = 0
            If Not BankDt Is Nothing Then
                Dim IdNumber As String
                Dim JobRoleName As String

                Dim rowGrid As DataRow = Nothing

                Dim rowDta As PRCalDayTemp = Nothing
                Dim DayNum As Integer = -1
                For Each rowTarget As Data.DataRow In BankDt.Rows

                    ' Fixed sheet layout: column index 2 holds the Id number, index 3 the job role
                    ' name, and day i sits at index i + 4. Columns 0, 1 and 4 are not read.
                    IdNumber = rowTarget(2)
                    JobRoleName = rowTarget(3)

                    ' Rows with no matching grid row are skipped after LocateDataRow shows its
                    ' message.
                    rowGrid = LocateDataRow(IdNumber, JobRoleName)
                    If rowGrid IsNot Nothing Then
                        'TO BE ALIGNED WITH THE DEFAULT EXCEL TEMPLATE
                        For i As Integer = 1 To DaysCount
                            ' Days already holding one of these status ids keep their value. Only
                            ' the other days, empty ones included, are overwritten from the sheet.
                            If IsDBNull(rowGrid("Att_" & i.ToString)) OrElse Not CInt(rowGrid("Att_" & i.ToString)) = 1 AndAlso
                                Not CInt(rowGrid("Att_" & i.ToString)) = 2 AndAlso
                                Not CInt(rowGrid("Att_" & i.ToString)) = 3 AndAlso
                                Not CInt(rowGrid("Att_" & i.ToString)) = 4 AndAlso
                                 Not CInt(rowGrid("Att_" & i.ToString)) = 6 AndAlso
                                  Not CInt(rowGrid("Att_" & i.ToString)) = 7 AndAlso
                                 Not CInt(rowGrid("Att_" & i.ToString)) = 8 AndAlso
                                 Not CInt(rowGrid("Att_" & i.ToString)) = 20 AndAlso
                                 Not CInt(rowGrid("Att_" & i.ToString)) = 30 Then
                                ' Day 3 is read from column index 7. Its value is matched to a
                                ' status through ProjectsAttendanceValue.
                                DayNum = GetStatusId(rowTarget(i + 4))

                                ' The value is written to both the grid cell and the matching
                                ' entry in lstCalDay, so the save and CalculateRowTotals see it.
                                rowGrid("Att_" & i.ToString) = DayNum

                                ' Entries are matched by Id number and job role name, the same
                                ' keys the sheet carries, rather than by employee id.
                                rowDta = lstCalDay.FirstOrDefault(Function(x) x.IdNumber = IdNumber AndAlso x.JobRoleName = JobRoleName AndAlso x.WKDayNum = i)

                                If rowDta IsNot Nothing Then
                                    rowDta.AttStatusId = DayNum
                                    rowDta.HasChanged = True

                                End If
                            End If

                        Next
                        CalculateRowTotals(rowGrid)
                        cnt += 1
                    End If
                Next
            End If
            ' Importing at least one matched row counts as a pending change even if no day value
            ' changed.
            If cnt > 0 Then HasChanges = True
            grdCalDay.RefreshDataSource()
            XtraMessageBox.Show(String.Format("{0} employee(s) found.", cnt), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' Any value that is not numeric, equals 0 or matches no status's ProjectsAttendanceValue maps
    ''' to status id 40. For example "abc", 0 and an unmatched 2.5 all give 40, while a value shared
    ''' by several statuses gives the first one's id.
    ''' </summary>
    Private Function GetStatusId(ByVal ProjectsAttendanceValue As Object) As Integer
        If Not IsNumeric(ProjectsAttendanceValue) OrElse CDec(ProjectsAttendanceValue) = 0 OrElse Not lstStatus.Exists(Function(x) x.ProjectsAttendanceValue = CDec(ProjectsAttendanceValue)) Then
            Return 40
        End If
        Return lstStatus.Find(Function(x) x.ProjectsAttendanceValue = CDec(ProjectsAttendanceValue)).StatusId
    End Function
    ''' <summary>
    ''' Compares the two fields as strings and returns the first match. Every miss shows its own
    ''' message, so a sheet with several unknown Ids shows one box per row.
    ''' </summary>
    Private Function LocateDataRow(ByVal IdNumber As String, ByVal JobRoleName As String) As DataRow

        For Each row As Data.DataRow In dta.Rows
            If CStr(row("IdNumber")) = IdNumber AndAlso
                CStr(row("JobRoleName")) = JobRoleName Then
                Return row
            End If
        Next

        XtraMessageBox.Show(String.Format("Id #{0} could not be found!", IdNumber), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return Nothing

    End Function

    ''' <summary>
    ''' A cancelled prompt or a failed save keeps the form open.
    ''' </summary>
    Private Sub ProjectsCalendarFrm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If AvoidChanges() Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub
    Private Sub ddlProject_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles ddlProject.EditValueChanging
        If AvoidChanges() Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the user cancels, or answers Yes and the save fails. A Yes whose save
    ''' succeeds lets the action continue, and No discards the changes flag.
    ''' </summary>
    Private Function AvoidChanges() As Boolean
        If HasChanges Then
            Select Case XtraMessageBox.Show(String.Format(Res.GetRes("WantToSaveProjectChanges", ""), ddlProject.Text, dtpWKMonth.Text), Me.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    btnSave_Click(Nothing, Nothing)
                    If HasChanges Then Return True
                Case Windows.Forms.DialogResult.No
                    HasChanges = False
                Case Windows.Forms.DialogResult.Cancel
                    Return True
            End Select
        End If
        Return False
    End Function
    ''' <summary>
    ''' Called only after the month changes. A payroll month locked for the current company disables
    ''' both Save and Import.
    ''' </summary>
    Private Sub EnableDisableSave()
        If dtpWKMonth.IsPayrollMonthLockedByCompany(CurrentUser.CurrentCompany.CompanyId) Then
            btnSave.Enabled = False
            btnImport.Enabled = False
        Else
            btnSave.Enabled = True
            btnImport.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Cancelling here leaves the picker on the old month, which the month buttons detect with
    ''' their equality check.
    ''' </summary>
    Private Sub dtpWKMonth_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles dtpWKMonth.EditValueChanging
        If AvoidChanges() Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub
#End Region
#Region "Export"
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            ' Exports the grid as currently shown, including its bands, day columns and totals.
            grdvCalDay.ExportToExcel("")
        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub
#End Region

#Region "Download template"

    ''' <summary>
    ''' Opens the published Excel template with the system's default handler. ImportTarget's column
    ''' positions follow that template.
    ''' </summary>
    Private Sub lnkDownload_Click(sender As Object, e As EventArgs) Handles lnkDownload.Click
        Process.Start("http://www.vendor.example/public/Project_Sheet_Template.xlsx")

    End Sub
#End Region

    ''' <summary>
    ''' After a Yes, asks the service to delete the entries for the selected project and month. The
    ''' grid is not rebound here, so Refresh shows the result.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try

            If XtraMessageBox.Show(String.Format("Are you sure to reset '{0}' - {1}", ddlProject.Text, Format(dtpWKMonth.DateTime, "MMM-yyyy")), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Using client As New WCFServiceProvider

                    client.channel.PRCalDayTempDelete(ddlProject.EditValue, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)
                End Using
                XtraMessageBox.Show("Project reset successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub
End Class
