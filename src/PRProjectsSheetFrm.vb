' Edits a project's monthly timesheet in two DevExpress grids: a daily banded grid of attendance
' status and target quantity for each employee and job role, and a monthly grid of achievement
' quantities. Both are loaded from the WCF service for the chosen project, month and employee. The
' daily list is pivoted into a DataTable with an att_/tar_ column pair per day, while the monthly
' list is bound directly. Cell edits and spreadsheet imports write into the PRCalDay and
' PRCalMonth objects, mark them HasChanged and set the form-wide HasChanges flag, which Save
' clears once the changed items are sent. Refreshing, switching project or month, and closing all
' go through AvoidChanges first.
Imports DevExpress.XtraEditors.Repository
Imports LORSAZO.Model.Common
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports LORSAZO.Model.HR
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports LORSAZO.WCFInterface
Imports System.ComponentModel

Public Class PRProjectsSheetFrm

    'This Form is opened by three forms, when opened by Project form, both EmployeeId & ProjectID are passed to query the data
    'When calledby Employee form EmployeeId is passed only
    'When called by Attendance form the Date is passed
    Private lstCalDay As List(Of PRCalDay)
    ''' <summary>
    ''' Monthly achievement items, bound directly as the monthly grid's data source, so edits to
    ''' them show in the grid.
    ''' </summary>
    Private lstCalMonth As List(Of PRCalMonth)
    ''' <summary>
    ''' Pivoted daily table bound to the daily grid, rebuilt on each BindCalDay; LocateDataRow
    ''' searches it when importing targets.
    ''' </summary>
    Private dta As DataTable
    ''' <summary>
    ''' Number of distinct days in the last loaded daily list; ImportTarget walks day numbers 1 to
    ''' this value.
    ''' </summary>
    Private DaysCount As Integer = 0
    ''' <summary>
    ''' When set by the caller, Load fixes the month picker to this date and makes it read-only.
    ''' </summary>
    Public WKDate As Date?
    ''' <summary>
    ''' Default -1; this value is sent to both list services and, together with JobRoleId, selects
    ''' the row focused on load.
    ''' </summary>
    Public EmployeeId As Integer = -1
    Public ProjectId As Integer = -1
    Public JobRoleId As Integer = -1
    ''' <summary>
    ''' Set by every cell edit or import that changes an item; cleared only by a completed save or
    ''' by answering No in AvoidChanges.
    ''' </summary>
    Private HasChanges As Boolean = False

    ''' <summary>
    ''' All attendance statuses, loaded once in Load; used for cell colours, the attendance totals
    ''' and mapping imported values back to status ids.
    ''' </summary>
    Private lstStatus As List(Of AttendanceStatus)

    ''' <summary>
    ''' Runs localization and right-to-left layout after the designer controls exist, so both tab
    ''' pages are adjusted along with the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        LocalizeMe()
        Me.SetRTL()
        tabDay.SetRTL()
        tabMonth.SetRTL()
    End Sub

    ''' <summary>
    ''' Labels get a ":" suffix, while buttons, the band and the columns get none.
    ''' </summary>
    Private Sub LocalizeMe()
        tabDay.SetRes("DailyRecords", "")
        tabMonth.SetRes("MonthlyRecords", "")
        lblMonth.SetRes("Month", ":")
        lblProject.SetRes("Project", ":")
        lblTotalDays.SetRes("TotalDays", ":")

        btnExport.SetRes("Export", "")
        btnImport.SetRes("Import", "")
        btnRefresh.SetRes("Refresh", "")
        btnSave.SetRes("Save", "")

        bndEmployeeInformation.SetRes("EmployeeInfo", "")
        colAchQuantity.SetRes("Achievements", "")
        colIdNumber2.SetRes("IdNo", "")

        colEmployeeName.SetRes("EmployeeName", "")
        colJobRoleGroup.SetRes("Group", "")
        colJobRoleName.SetRes("JobRole", "")
    End Sub

    ''' <summary>
    ''' The grids and lookups are prepared before any value is assigned, because setting the month
    ''' or project below raises their change events, which clear the data and set the save buttons.
    ''' </summary>
    Private Sub ProjectsCalendarFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvCalDay.InitiateGridView()
        grdvCalMonth.InitiateGridView(-1)

        ddlProject.FillLookup(LookupTypeEnum.Projects, False, "", True, True, -1, -1, "")

        ddlAttStatus.FillLookup(LookupTypeEnum.AttendanceStatus, False, "", "", "LookupName")

        colAchQuantity.FormatAsDecimal(False, True, -1)

        ' Statuses must be loaded before any binding, since the totals and the cell colouring look
        ' up each cell's status in this list.
        Using WS As New WCFReference.WCFServiceProvider
            lstStatus = WS.channel.AttendanceStatusList(False)
        End Using

        ' Assigning the month raises EditValueChanged, so ClearData and EnableDisableSave run here
        ' too and set whether Save and Import are enabled for that month.
        If WKDate IsNot Nothing Then
            dtpWKMonth.EditValue = WKDate
            dtpWKMonth.ReadOnly = True
        Else
            dtpWKMonth.EditValue = Today
        End If

        If ProjectId <> -1 Then
            ddlProject.EditValue = ProjectId
            ddlProject.ReadOnly = True
        End If

        ' Data loads automatically only when both an employee and a job role were passed in;
        ' otherwise the user has to press Refresh.
        If EmployeeId <> -1 And JobRoleId <> -1 Then
            BindCalDay()
            BindCalMonth()

            ' Focuses the caller's row in both grids after both have been bound, so the row can be
            ' found in each.
            LocateEmployee(grdvCalDay, EmployeeId, JobRoleId)
            LocateEmployee(grdvCalMonth, EmployeeId, JobRoleId)
        End If

        colEmployeeName.SetColor(ThemeColorType.NeutralBackColor)
        colIdNumber.SetColor(ThemeColorType.NeutralBackColor)
        colJobRoleName.SetColor(ThemeColorType.NeutralBackColor)
        colJobRoleGroup.SetColor(ThemeColorType.NeutralBackColor)

        colEmployeeName2.SetColor(ThemeColorType.NeutralBackColor2)
        colIdNumber2.SetColor(ThemeColorType.NeutralBackColor2)
        colJobRole2.SetColor(ThemeColorType.NeutralBackColor2)
        colJobRoleGroup2.SetColor(ThemeColorType.NeutralBackColor2)
    End Sub

    ''' <summary>
    ''' Linear scan over data row handles 0 to DataRowCount-1, matching on both ids; the first hit
    ''' gets focus, and if nothing matches, focus stays where it was.
    ''' </summary>
    Private Sub LocateEmployee(grdView As GridView, EmployeeId As Integer, JobRoleId As Integer)
        For i As Integer = 0 To grdView.DataRowCount - 1
            If CInt(grdView.GetRowCellValue(i, "EmployeeId")) = EmployeeId AndAlso CInt(grdView.GetRowCellValue(i, "JobRoleId")) = JobRoleId Then
                grdView.FocusedRowHandle = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' A refresh only goes ahead when AvoidChanges reports nothing left pending, so unsaved edits
    ''' are never silently overwritten.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If Not AvoidChanges() Then
            BindCalDay()
            BindCalMonth()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the daily grid in three passes: one row per employee and job role combination, then
    ''' one att_/tar_ column pair and band per day plus a Total band, then the cell values from the
    ''' list. Rows with no day whose status differs from 30 are dropped before binding. Any
    ''' exception is shown to the user and leaves the grid as it was.
    ''' </summary>
    Private Sub BindCalDay()
        Try
            Using WS As New WCFReference.WCFServiceProvider
                lstCalDay = WS.channel.PRCalDayList(ddlProject.EditValue, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, EmployeeId)
            End Using

            If dta IsNot Nothing Then dta.Dispose()

            ' Columns are added without a type, so values are stored as text; later reads go
            ' through CInt, CBool and Decimal conversions.
            dta = New DataTable
            dta.Columns.Add(New DataColumn() With {.ColumnName = "EmployeeId"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "EmployeeName"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "IdNumber"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "JobRoleId"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "JobRoleName"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "JobRoleGroup"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "AttTotal"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "TarTotal"})

            Dim distinctObjectRow = (From c In lstCalDay Select c.JobRoleId, c.JobRoleName, c.JobRoleGroup, c.EmployeeId, c.EmployeeName, c.IdNumber).Distinct()
            For Each row In distinctObjectRow
                Dim dr As DataRow = dta.NewRow()
                dr("EmployeeId") = row.EmployeeId
                dr("EmployeeName") = row.EmployeeName
                dr("IdNumber") = row.IdNumber
                dr("JobRoleId") = row.JobRoleId
                dr("JobRoleName") = row.JobRoleName
                dr("JobRoleGroup") = row.JobRoleGroup
                dta.Rows.Add(dr)
            Next

            'Remove old gridcols
            If grdvCalDay.Columns.Count > 4 Then
                For i As Integer = grdvCalDay.Columns.Count - 1 To 4 Step -1
                    grdvCalDay.Columns.Remove(grdvCalDay.Columns(i))
                Next

                For i As Integer = grdvCalDay.Bands.Count - 1 To 1 Step -1
                    grdvCalDay.Bands.Remove(grdvCalDay.Bands(i))
                Next
            End If

            Dim distinctWKDays = (From c In lstCalDay Select c.WKDayNum, c.WKDate).Distinct()
            Dim AttFieldName As String = ""
            Dim TarFieldName As String = ""
            Dim BandCaption As String = ""

            ' Each distinct day-number and date pair counts once; for a 30-day month this gives 30
            ' and 60 day columns.
            DaysCount = distinctWKDays.Count

            lblDaysCount.Text = DaysCount.ToString & " Days"

            Dim IsToday As Boolean = False

            For Each row In distinctWKDays
                ' Day number 5 produces the fields att_5 and tar_5; CellValueChanged later splits
                ' these names on "_" to find the day again.
                AttFieldName = "att_" & row.WKDayNum.ToString
                TarFieldName = "tar_" & row.WKDayNum.ToString
                BandCaption = Format(row.WKDate, "ddd,dd-MMM")

                ' Only the current date's attendance header is drawn in blue.
                If row.WKDate = Today Then
                    IsToday = True
                Else
                    IsToday = False
                End If

                dta.Columns.Add(New DataColumn() With {.ColumnName = AttFieldName})
                dta.Columns.Add(New DataColumn() With {.ColumnName = TarFieldName})

                AddGridColumns(BandCaption, AttFieldName, TarFieldName, IsToday)
            Next

            dta.Columns.Add(New DataColumn() With {.ColumnName = "HasTarget"})
            dta.Columns.Add(New DataColumn() With {.ColumnName = "HasAttendance"})

            AddTotalGridColumns()

            Dim DayList As List(Of PRCalDay)


            ' Each row takes the flags of the last day it visits, because HasTarget and
            ' HasAttendance are overwritten on every iteration.
            For Each dr As DataRow In dta.Rows
                DayList = lstCalDay.Where(Function(x) x.EmployeeId = CInt(dr("EmployeeId")) And x.JobRoleId = CInt(dr("JobRoleId"))).ToList

                For Each dt As PRCalDay In DayList
                    dr("att_" & dt.WKDayNum.ToString) = dt.AttStatusId
                    dr("tar_" & dt.WKDayNum.ToString) = dt.TarQuantity
                    dr("HasTarget") = dt.HasTarget
                    dr("HasAttendance") = dt.HasAttendance
                Next
            Next

            'Now remove empty rows
            For i = dta.Rows.Count - 1 To 0 Step -1
                Dim dr As DataRow = dta.Rows(i)
                If Not lstCalDay.Exists(Function(x) x.EmployeeId = CInt(dr("EmployeeId")) And x.JobRoleId = CInt(dr("JobRoleId")) AndAlso x.AttStatusId <> 30) Then
                    dta.Rows.RemoveAt(i)
                End If
            Next

            grdCalDay.DataSource = dta

            ' Totals run after binding and read lstCalDay directly, not the grid.
            CalculateTotals()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes both total cells for every row in the daily table.
    ''' </summary>
    Private Sub CalculateTotals()
        For Each dro As DataRow In dta.Rows
            CalculateRowTotals(dro)
        Next
    End Sub

    ''' <summary>
    ''' Target total is the plain sum of TarQuantity over all of the pair's days. Attendance total
    ''' is the sum of each day's status value from GetStatusValue. BeginEdit and EndEdit wrap the
    ''' two writes so the row commits them together.
    ''' </summary>
    Private Sub CalculateRowTotals(ByVal dro As DataRow)
        Dim EmployeeId As Integer = dro("EmployeeId")
        Dim JobRoleId As Integer = dro("JobRoleId")

        Dim TotalTarget As Decimal = 0
        Dim TotalAttendance As Decimal = 0

        Dim lst As List(Of PRCalDay)

        lst = lstCalDay.Where(Function(x) x.EmployeeId = EmployeeId And x.JobRoleId = JobRoleId).ToList
        TotalTarget = lst.Sum(Function(x) x.TarQuantity)
        TotalAttendance = GetStatusValue(lst)

        dro.BeginEdit()
        dro("TarTotal") = TotalTarget
        dro("AttTotal") = TotalAttendance
        dro.EndEdit()
    End Sub

    ''' <summary>
    ''' Adds up ProjectsAttendanceValue for each day's status. For example, three days whose
    ''' statuses are worth 1, 0.5 and 0 give 1.5.
    ''' </summary>
    Private Function GetStatusValue(ByVal lst As List(Of PRCalDay)) As Decimal
        Dim ExactValue As Decimal = 0

        For Each Item As PRCalDay In lst
            Dim att As AttendanceStatus
            att = lstStatus.FirstOrDefault(Function(x) x.StatusId = Item.AttStatusId)
            ExactValue += att.ProjectsAttendanceValue
        Next

        Return ExactValue
    End Function

    ''' <summary>
    ''' Unlike the daily grid, the monthly list is bound as is, with no pivoting, so grid edits
    ''' reach the PRCalMonth objects through the focused row.
    ''' </summary>
    Private Sub BindCalMonth()
        Try
            Using WS As New WCFReference.WCFServiceProvider
                lstCalMonth = WS.channel.PRCalMonthList(ddlProject.EditValue, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month, EmployeeId)
            End Using

            grdCalMonth.DataSource = lstCalMonth
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Band and columns must be added to the view before they are placed in the band, so they
    ''' belong to grdvCalDay. Attendance cells use the status lookup editor, and target cells use
    ''' decimal formatting.
    ''' </summary>
    Private Sub AddGridColumns(ByVal BandCaption As String, ByVal AttFieldName As String, ByVal TarFieldName As String, ByVal IsToday As Boolean)
        Dim gridBand As GridBand = New GridBand()
        gridBand.Caption = BandCaption

        Dim colAtt As BandedGridColumn = New BandedGridColumn()
        colAtt.Name = "col" & AttFieldName
        colAtt.Caption = "Att."
        colAtt.FieldName = AttFieldName
        colAtt.Width = 50
        colAtt.Visible = True
        colAtt.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colAtt.ColumnEdit = ddlAttStatus

        Dim colTar As BandedGridColumn = New BandedGridColumn()
        colTar.Name = "col" & TarFieldName
        colTar.Caption = "Target"
        colTar.FieldName = TarFieldName
        colTar.Width = 30
        colTar.Visible = True
        colTar.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colTar.FormatAsDecimal(False, True, -1)

        If IsToday Then
            colAtt.AppearanceHeader.ForeColor = Color.Blue
        End If

        grdvCalDay.Columns.Add(colAtt)
        grdvCalDay.Columns.Add(colTar)
        grdvCalDay.Bands.Add(gridBand)
        gridBand.Columns.Add(colAtt)
        gridBand.Columns.Add(colTar)
    End Sub

    ''' <summary>
    ''' The Total band is pinned to the right so it stays visible while scrolling. Its columns are
    ''' read-only and carry grid-wide sums in the footer.
    ''' </summary>
    Private Sub AddTotalGridColumns()
        Dim gridBand As GridBand = New GridBand()
        gridBand.Caption = "Total"

        Dim colAttTotal As BandedGridColumn = New BandedGridColumn()
        colAttTotal.Name = "colAttTotal"
        colAttTotal.Caption = "Att."
        colAttTotal.FieldName = "AttTotal"
        colAttTotal.Width = 50
        colAttTotal.Visible = True
        colAttTotal.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colAttTotal.OptionsColumn.AllowEdit = False
        colAttTotal.SummaryItem.SummaryType = SummaryItemType.Sum
        colAttTotal.FormatAsDecimal(False, True, -1)

        Dim colTarTotal As BandedGridColumn = New BandedGridColumn()
        colTarTotal.Name = "colTarTotal"
        colTarTotal.Caption = "Target"
        colTarTotal.FieldName = "TarTotal"
        colTarTotal.Width = 30
        colTarTotal.Visible = True
        colTarTotal.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colTarTotal.OptionsColumn.AllowEdit = False
        colTarTotal.SummaryItem.SummaryType = SummaryItemType.Sum
        colTarTotal.FormatAsDecimal(False, True, -1)

        grdvCalDay.Columns.Add(colAttTotal)
        grdvCalDay.Columns.Add(colTarTotal)
        grdvCalDay.Bands.Add(gridBand)
        gridBand.Columns.Add(colAttTotal)
        gridBand.Columns.Add(colTarTotal)
        gridBand.Fixed = FixedStyle.Right

        colAttTotal.SetColor(ThemeColorType.NeutralBackColor2)
        colTarTotal.SetColor(ThemeColorType.NeutralBackColor2)
    End Sub

    ''' <summary>
    ''' Relies on the layout built by BindCalDay: four leading columns, then att/tar pairs, so
    ''' attendance columns land on even visible indices (4, 6, ...) and target columns on odd ones
    ''' (5, 7, ...). The case-sensitive "att"/"tar" tests don't match the capitalized total column
    ''' names, so the totals are never recoloured.
    ''' </summary>
    Private Sub grdvCalDay_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdvCalDay.CustomDrawCell
        Dim CellValue As Decimal
        Dim HasData As Boolean
        ' A target cell is greyed when the row has no target. An attendance cell is greyed when
        ' the row has no attendance, and otherwise takes the back and fore colours of its status.
        If e.Column.Name.Contains("tar") OrElse e.Column.Name.Contains("att") Then
            If Not isEven(e.Column.VisibleIndex) Then
                'Target Cell
                HasData = grdvCalDay.GetRowCellValue(e.RowHandle, "HasTarget")
                If Not HasData Then
                    'Paint Gray
                    e.Appearance.BackColor = Color.DarkGray
                    Exit Sub
                Else
                    'No Default background color
                    Dim AttFieldName As String = e.Column.FieldName.Replace("tar", "att")
                    CellValue = grdvCalDay.GetRowCellValue(e.RowHandle, AttFieldName)
                End If
            Else
                'Attendance Cell
                CellValue = e.CellValue
            End If
            If e.Column.Name.Contains("att") Then
                If isEven(e.Column.VisibleIndex) Then
                    HasData = grdvCalDay.GetRowCellValue(e.RowHandle, "HasAttendance")
                    If Not HasData Then
                        'Paint Gray
                        e.Appearance.BackColor = Color.DarkGray
                        Exit Sub
                    End If

                End If

                ' Colours come from the cell's own status id, looked up in lstStatus, and the ARGB
                ' integers are stored with each status.
                Dim att As AttendanceStatus
                att = lstStatus.FirstOrDefault(Function(x) x.StatusId = CInt(e.CellValue))
                e.Appearance.BackColor = Color.FromArgb(att.BackColor)
                e.Appearance.ForeColor = Color.FromArgb(att.ForeColor)
                att = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks the editor on target cells of rows whose HasTarget is false and on attendance cells
    ''' of rows whose HasAttendance is false, matching the grey cells drawn above.
    ''' </summary>
    Private Sub grdvCalDay_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdvCalDay.ShowingEditor
        If Me.grdvCalDay.FocusedColumn.FieldName.Contains("tar") Then
            If Not CBool(grdvCalDay.GetFocusedDataRow()("HasTarget")) Then
                e.Cancel = True
            End If
        ElseIf Me.grdvCalDay.FocusedColumn.FieldName.Contains("att") Then
            Dim AttTarget As Integer = grdvCalDay.GetRowCellValue(Me.grdvCalDay.FocusedRowHandle, Me.grdvCalDay.FocusedColumn.FieldName)
            If Not CBool(grdvCalDay.GetFocusedDataRow()("HasAttendance")) Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests the lowest bit: 4 And 1 = 0 is even, and 5 And 1 = 1 is odd.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function

    ''' <summary>
    ''' Changing the month raises EditValueChanging, where AvoidChanges may cancel it. If the user
    ''' cancelled, HasChanges is still True and the rebind is skipped; after a No or a completed
    ''' save it is False and the new month loads.
    ''' </summary>
    Private Sub btnPrevMonth_Click(sender As Object, e As EventArgs) Handles btnPrevMonth.Click
        dtpWKMonth.EditValue = CDate(dtpWKMonth.EditValue).AddMonths(-1)
        If HasChanges Then Exit Sub
        BindCalDay()
        BindCalMonth()
    End Sub

    Private Sub btnNexMonth_Click(sender As Object, e As EventArgs) Handles btnNexMonth.Click
        dtpWKMonth.EditValue = CDate(dtpWKMonth.EditValue).AddMonths(1)
        If HasChanges Then Exit Sub
        BindCalDay()
        BindCalMonth()
    End Sub

    ''' <summary>
    ''' Any project change that got past EditValueChanging empties both grids; the user must Refresh
    ''' to load the new project.
    ''' </summary>
    Private Sub ddlProject_EditValueChanged(sender As Object, e As EventArgs) Handles ddlProject.EditValueChanged
        ClearData()
    End Sub

    ''' <summary>
    ''' Clears the lists in place and unbinds both grids, but only once both lists have been loaded
    ''' at least once.
    ''' </summary>
    Private Sub ClearData()
        If lstCalDay IsNot Nothing AndAlso lstCalMonth IsNot Nothing Then
            lstCalDay.Clear()
            lstCalMonth.Clear()
            grdCalMonth.DataSource = Nothing
            grdCalDay.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates Save and Import for the newly chosen month, since a locked payroll month
    ''' disables both.
    ''' </summary>
    Private Sub dtpWKMonth_EditValueChanged(sender As Object, e As EventArgs) Handles dtpWKMonth.EditValueChanged
        ClearData()
        EnableDisableSave()
    End Sub

    ''' <summary>
    ''' Refuses to save into a locked payroll month. Sends day items that changed, plus every day
    ''' with status 30, and changed month items, then clears the item flags and HasChanges. An
    ''' exception skips the flag reset, so AvoidChanges sees HasChanges still True.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If lstCalDay IsNot Nothing AndAlso lstCalMonth IsNot Nothing Then
                If dtpWKMonth.IsPayrollMonthLockedByCompany(CurrentUser.CurrentCompany.CompanyId) Then
                    XtraMessageBox.Show("Payroll month is already locked!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim project_id As Integer = ddlProject.EditValue
                Dim year As Integer = dtpWKMonth.DateTime.Year
                Dim month As Integer = dtpWKMonth.DateTime.Month

                Using WS As New WCFReference.WCFServiceProvider
                    WS.channel.PRCalDaySave(project_id, year, month, lstCalDay.Where(Function(x) x.HasChanged = True OrElse x.AttStatusId = 30).ToList, CurrentUser.UserId)
                    WS.channel.PRCalMonthSave(project_id, year, month, lstCalMonth.Where(Function(x) x.HasChanged = True).ToList, CurrentUser.UserId)
                End Using


                For Each item As PRCalDay In lstCalDay.Where(Function(x) x.HasChanged).ToList
                    item.HasChanged = False
                Next

                For Each item As PRCalMonth In lstCalMonth.Where(Function(x) x.HasChanged).ToList
                    item.HasChanged = False
                Next

                HasChanges = False
                XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfull", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub

    ''' <summary>
    ''' Uses the att_/tar_ field name to find the edited day. For example, a cell in att_12 sets
    ''' AttStatusId on the PRCalDay with WKDayNum 12 for that row's employee, job role and current
    ''' project, and then recomputes that row's totals.
    ''' </summary>
    Private Sub grdvCalDay_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdvCalDay.CellValueChanged

        Try
            Dim fieldName As String() = e.Column.FieldName.Split("_")
            Dim WKDayNum As Integer = fieldName(1)
            Dim WKDay As PRCalDay
            WKDay = LocateWKDay(e.RowHandle, WKDayNum)
            Select Case fieldName(0)
                Case "att"
                    WKDay.AttStatusId = e.Value
                Case "tar"
                    WKDay.TarQuantity = e.Value
            End Select

            WKDay.HasChanged = True
            HasChanges = True
            CalculateRowTotals(grdvCalDay.GetFocusedDataRow)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try


    End Sub

    ''' <summary>
    ''' Writes the new value into the focused PRCalMonth, which is the grid's bound object, and
    ''' marks it for the next save.
    ''' </summary>
    Private Sub grdvCalMonth_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdvCalMonth.CellValueChanged

        Try
            Dim Item As PRCalMonth
            Item = grdvCalMonth.GetFocusedRow
            Item.AchQuantity = e.Value
            Item.HasChanged = True
            HasChanges = True

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub

    ''' <summary>
    ''' Matches the grid row back to its list item by employee, job role, the currently selected
    ''' project and day number; Find returns the first match or Nothing.
    ''' </summary>
    Private Function LocateWKDay(ByVal RowHandle As Integer, ByVal WKDayNum As Integer) As PRCalDay
        Dim dr = grdvCalDay.GetDataRow(RowHandle)
        Dim EmployeeId As Integer = dr("EmployeeId")
        Dim JobRoleId As Integer = dr("JobRoleId")
        Dim ProjectId As Integer = ddlProject.EditValue

        Return lstCalDay.Find(Function(x) x.EmployeeId = EmployeeId And x.ProjectId = ProjectId And x.JobRoleId = JobRoleId And x.WKDayNum = WKDayNum)
    End Function

    ''' <summary>
    ''' Enter moves focus one row down instead of using the grid's default Enter handling, allowing
    ''' fast vertical entry of a single day's column.
    ''' </summary>
    Private Sub grdAttendance_ProcessGridKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdCalDay.ProcessGridKey
        If (e.KeyCode = Keys.Enter) Then
            Dim view As ColumnView = TryCast(grdCalDay.FocusedView, ColumnView)
            view.FocusedRowHandle = view.FocusedRowHandle + 1
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-moves-down behaviour for the monthly grid.
    ''' </summary>
    Private Sub grdAch_ProcessGridKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdCalMonth.ProcessGridKey
        If (e.KeyCode = Keys.Enter) Then
            Dim view As ColumnView = TryCast(grdCalMonth.FocusedView, ColumnView)
            view.FocusedRowHandle = view.FocusedRowHandle + 1
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The import format depends on the active tab: achievements for the monthly tab, attendance
    ''' for the daily tab.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click

        Try
            Select Case XtraTabControl1.SelectedTabPage.Name
                Case tabMonth.Name
                    ImportAchievements()
                Case tabDay.Name
                    ImportTarget()
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try


    End Sub

    ''' <summary>
    ''' Sheet layout: column 0 holds the id number and column 2 the achievement quantity. Each sheet
    ''' row updates the first monthly item with that id; rows without a match are skipped, and the
    ''' message reports how many matched.
    ''' </summary>
    Private Sub ImportAchievements()
        Try
            Dim dta As DataTable

            dta = ExcelHelper.ReadData("", "Sheet1")

            Dim IdNumber As String
            Dim AchQuantity As Decimal
            Dim docItem As PRCalMonth

            Dim UpdCount As Integer = 0

            If dta IsNot Nothing AndAlso lstCalMonth IsNot Nothing Then
                For Each dr As DataRow In dta.Rows
                    IdNumber = dr(0)
                    AchQuantity = dr(2)

                    docItem = lstCalMonth.Find(Function(x) x.IdNumber = IdNumber)

                    If docItem IsNot Nothing Then
                        docItem.AchQuantity = AchQuantity
                        docItem.HasChanged = True

                        UpdCount += 1
                    End If
                Next

            End If

            If UpdCount > 0 Then HasChanges = True

            ' The list objects were changed directly, so the grid has to be told to re-read them.
            grdCalMonth.RefreshDataSource()

            XtraMessageBox.Show(String.Format("{0} employee(s) found.", UpdCount), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sheet layout: column 2 holds the id number, column 3 the job role name, and day i sits in
    ''' column i+4 (day 1 in column 5). Only days whose current status is not one of the listed ids
    ''' are overwritten, and both the pivot table and the matching PRCalDay are updated.
    ''' </summary>
    Private Sub ImportTarget()
        Try
            Dim dta As DataTable

            dta = ExcelHelper.ReadData("", "Sheet1")

            Dim UpdCount As Integer = 0

            If dta IsNot Nothing Then
                Dim IdNumber As String
                Dim JobRoleName As String
                Dim drChanged As DataRow = Nothing
                Dim docItem As PRCalDay = Nothing
                Dim newValue As Integer = -1

                For Each dr As DataRow In dta.Rows
                    IdNumber = dr(2)
                    JobRoleName = dr(3)

                    drChanged = LocateDataRow(IdNumber, JobRoleName)

                    If drChanged IsNot Nothing Then
                        ' "Att_" still reaches the "att_" columns because DataRow column lookup
                        ' falls back to a case-insensitive match.
                        For i As Integer = 1 To DaysCount
                            If CInt(drChanged("Att_" + i.ToString)) <> 1 AndAlso CInt(drChanged("Att_" + i.ToString)) <> 2 _
                                AndAlso CInt(drChanged("Att_" + i.ToString)) <> 3 AndAlso CInt(drChanged("Att_" + i.ToString)) <> 4 _
                             AndAlso CInt(drChanged("Att_" + i.ToString)) <> 6 AndAlso CInt(drChanged("Att_" + i.ToString)) <> 7 _
                             AndAlso CInt(drChanged("Att_" + i.ToString)) <> 8 AndAlso CInt(drChanged("Att_" + i.ToString)) <> 20 _
                             AndAlso CInt(drChanged("Att_" + i.ToString)) <> 30 Then

                                newValue = GetStatusId(dr(i + 4))
                                drChanged("Att_" + i.ToString) = newValue

                                ' Writing to the DataRow does not raise CellValueChanged, so the
                                ' list item must be updated here as well; CalculateRowTotals reads
                                ' the list, not the row.
                                docItem = lstCalDay.FirstOrDefault(Function(x) x.IdNumber = IdNumber AndAlso x.JobRoleName = JobRoleName AndAlso x.WKDayNum = i)
                                If docItem IsNot Nothing Then
                                    docItem.AttStatusId = newValue
                                    docItem.HasChanged = True
                                End If
                            End If
                        Next

                        CalculateRowTotals(drChanged)
                        UpdCount += 1
                    End If
                Next
            End If
            If UpdCount > 0 Then HasChanges = True

            grdCalDay.RefreshDataSource()

            XtraMessageBox.Show(String.Format("{0} employee(s) found.", UpdCount), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Converts a sheet value into a status id by matching ProjectsAttendanceValue. Non-numeric
    ''' text, zero or a value no status carries all give 40; otherwise the first matching status
    ''' wins.
    ''' </summary>
    Private Function GetStatusId(ProjectsAttendanceValue As Object) As Integer
        If Not IsNumeric(ProjectsAttendanceValue) Then
            Return 40
        Else
            If CDec(ProjectsAttendanceValue) = 0 Then
                Return 40
            End If
            If Not lstStatus.Exists(Function(x) x.ProjectsAttendanceValue = CDec(ProjectsAttendanceValue)) Then
                Return 40
            Else
                Return lstStatus.Find(Function(x) x.ProjectsAttendanceValue = CDec(ProjectsAttendanceValue)).StatusId
            End If
        End If
    End Function

    ''' <summary>
    ''' Searches the form's daily table (the field, not the imported sheet that shares its name
    ''' inside the import methods). It warns once for each unmatched sheet row and returns Nothing
    ''' so the caller skips it.
    ''' </summary>
    Private Function LocateDataRow(ByVal IdNumber As String, ByVal JobRoleName As String) As DataRow
        For Each drl As DataRow In dta.Rows
            If CStr(drl("IdNumber")) = IdNumber AndAlso CStr(drl("JobRoleName")) = JobRoleName Then
                Return drl
            End If
        Next
        XtraMessageBox.Show(String.Format("Id #{0} could not be found!", IdNumber), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return Nothing
    End Function

    ''' <summary>
    ''' Closing is cancelled when the user picks Cancel or the save does not complete.
    ''' </summary>
    Private Sub ProjectsCalendarFrm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If AvoidChanges() Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Cancelling here keeps the old project, so EditValueChanged and ClearData don't run.
    ''' </summary>
    Private Sub ddlProject_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles ddlProject.EditValueChanging
        If AvoidChanges() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the user picks Cancel or when Yes does not complete the save, and callers
    ''' then abort the refresh, close or change. Yes saves first, and No drops the unsaved-changes flag.
    ''' </summary>
    Private Function AvoidChanges() As Boolean
        If HasChanges Then
            Select Case XtraMessageBox.Show(String.Format(Res.GetRes("WantToSaveProjectChanges", ""), ddlProject.Text, dtpWKMonth.Text), Me.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    btnSave_Click(Nothing, Nothing)
                    ' btnSave_Click catches its own errors and returns early on a locked month, so
                    ' a still-True HasChanges is how a failed save is detected.
                    Return HasChanges
                Case Windows.Forms.DialogResult.No
                    HasChanges = False
                Case Windows.Forms.DialogResult.Cancel
                    Return True
            End Select
        End If
        Return False
    End Function

    ''' <summary>
    ''' The lock check is made for the current user's company and the picked month, and it governs
    ''' Import as well as Save.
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
    ''' Cancelling the change keeps the old month in the picker, so the loaded data stays consistent
    ''' with it.
    ''' </summary>
    Private Sub dtpWKMonth_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dtpWKMonth.EditValueChanging
        If AvoidChanges() Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Exports whichever grid is on the active tab, as it is currently shown.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click

        Try
            Select Case XtraTabControl1.SelectedTabPage.Name
                Case tabDay.Name
                    grdvCalDay.ExportToExcel("")
                Case tabMonth.Name
                    grdvCalMonth.ExportToExcel("")
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try


    End Sub
    ''' <summary>
    ''' Opens the daily or monthly spreadsheet template that matches the active tab, using the
    ''' system's default handler.
    ''' </summary>
    Private Sub lnkDownload_Click(sender As Object, e As EventArgs) Handles lnkDownload.Click
        Try
            Select Case XtraTabControl1.SelectedTabPage.Name
                Case tabMonth.Name
                    System.Diagnostics.Process.Start("http://www.lorsazo.example/public/Project_Sheet_Monthly_Template.xlsx")
                Case tabDay.Name
                    System.Diagnostics.Process.Start("http://www.lorsazo.example/public/Project_Sheet_Daily_Template.xlsx")
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try


    End Sub
End Class
