' Builds a four-tab attendance report (summary, detailed, absence and punches) from an attendance
' service, and lets the user post the summary to additions and deductions. On load, the form sets
' up the grids and lookups, sets the period to the current month, and loads the attendance
' statuses that colour the detailed grid's leave-status cells. Refresh asks the service for the
' report that matches the selected tab and binds it to that tab's grid. Posting sends the list
' kept from the last summary refresh, so the summary must be refreshed before it can be posted.
' Export, print and the record count all act on the selected tab's grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model
Imports LORSAZO.Model.Common

Partial Public Class AttendanceReportFrm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub AttendanceReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitiateGridView(grdvAbsense, -1)
        InitiateGridView(grdvDetailed)
        InitiateGridView(grdvPunches, -1)
        InitiateGridView(grdvSummary)
        FillLookup(ddlPunchStatus, Model.Common.LookupTypeEnum.PunchStatus, False, "", "", "LookupName")

        ddlOU.FillLookup(LookupTypeEnum.OUName, False, "")

        ' For any day in a month, From becomes the 1st and To the last day, because adding one
        ' month and then subtracting one day lands on the month's end whether the month has 28,
        ' 29, 30 or 31 days.
        dtpFrom.DateTime = New Date(Today.Year, Today.Month, 1)
        dtpTo.DateTime = dtpFrom.DateTime.AddMonths(1).AddDays(-1)

        ' The conditional-format rules are looked up by name, so these names must match the rules
        ' defined on grdvDetailed.
        SetColor(grdvDetailed.FormatRules("Format0"), ThemeColorType.BackColor)
        SetColor(grdvDetailed.FormatRules("Format1"), ThemeColorType.BackColor)
        FillLookup(ddlShift, Model.Common.LookupTypeEnum.WorkShift, False, "", "", "LookupName")

        FormatAsCustom(colWKDate, "ddd dd-MMM-yyyy")
        FormatAsDate(dtpFrom)
        FormatAsDate(dtpTo)
        FormatAsInteger(colOverall, False)
        FormatAsDecimal(colOverallHours, False, True, -1)
        FormatAsDecimal(colOverallDays, False, True, -1)
        FormatAsDateTime(colPunchTime)
        FormatAsTime(colCheckIn1)
        FormatAsTime(colCheckOut1)
        FormatAsTime(colCheckIn2)
        FormatAsTime(colCheckOut2)

        SetColor(colIdNumber1, ThemeColorType.IdNumber)

        SetColor(colEmployeeNo1, ThemeColorType.IdNumber)
        SetColor(colIdNumber2, ThemeColorType.IdNumber)
        SetColor(colEmployeeNo2, ThemeColorType.IdNumber)

        SetColor(colIdNumber3, ThemeColorType.IdNumber)
        SetColor(colEmployeeNo3, ThemeColorType.IdNumber)

        SetColor(colIdNumber4, ThemeColorType.IdNumber)
        SetColor(colEmployeeNo4, ThemeColorType.IdNumber)
        SetColor(colPunchTime, ThemeColorType.Remark)
        SetColor(colCheckOut1EarlyMin, ThemeColorType.LowPriority)
        SetColor(colCheckOut2EarlyMin, ThemeColorType.LowPriority)
        SetColor(coCheckOut2Early, ThemeColorType.LowPriority)
        SetColor(coCheckOutEarly, ThemeColorType.LowPriority)
        SetColor(coCheckInLat, ThemeColorType.LowPriority)

        SetColor(coCheckInLate, ThemeColorType.LowPriority)
        SetColor(colCheckIn1LateMin, ThemeColorType.LowPriority)
        SetColor(colCheckIn2LateMin, ThemeColorType.LowPriority)
        SetColor(coCheckIn2Extra, ThemeColorType.MediumPriority)
        SetColor(coCheckInExtra, ThemeColorType.MediumPriority)

        SetColor(coCheckOut2Extra, ThemeColorType.MediumPriority)
        SetColor(coCheckOutExtra, ThemeColorType.MediumPriority)

        SetColor(colCheckIn1ExtraMin, ThemeColorType.MediumPriority)
        SetColor(colCheckIn2ExtraMin, ThemeColorType.MediumPriority)
        SetColor(colCheckOut1ExtraMin, ThemeColorType.MediumPriority)
        SetColor(colCheckOut2ExtraMin, ThemeColorType.MediumPriority)

        SetColor(colOverall, ThemeColorType.IdNumber)
        SetColor(colOverallDays, ThemeColorType.IdNumber)
        SetColor(colOverallHours, ThemeColorType.IdNumber)
        FormatAsDateTime(colCreatedOn)

        ' The second-shift bands start hidden; btnRefresh_Click shows them only when a loaded row
        ' has two shifts.
        bndDetailedShift2.Visible = False
        bndSummaryShift2.Visible = False

        ' The status list is fetched once per form load and read on every cell draw of the
        ' detailed grid, so redrawing makes no further service calls.
        Using client As New WCFReference.WCFServiceProvider
            lstStatus = client.channel.AttendanceStatusList(False)
        End Using
        FillLookup(ddlLeaveStatus, Model.Common.LookupTypeEnum.AttendanceLeaveStatus, False, "", "", "LookupName")
    End Sub

    Private Sub grdvDetailed_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdvDetailed.CustomDrawCell
        ' Only the leave-status column is coloured, and the value -1 is skipped before any lookup;
        ' a status id missing from lstStatus leaves the cell's default colours.
        If e.Column.Name = "colLeaveStatusId" AndAlso CInt(e.CellValue) <> -1 Then
            Dim row = lstStatus.FirstOrDefault(Function(x) x.StatusId = e.CellValue)

            If row Is Nothing Then Return
            ' Colours are stored as packed ARGB integers and unpacked with Color.FromArgb.
            e.Appearance.BackColor = Drawing.Color.FromArgb(row.BackColor)
            e.Appearance.ForeColor = Drawing.Color.FromArgb(row.ForeColor)
            row = Nothing
        End If
    End Sub


    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim rp As List(Of Model.HR.Attendance)
            ' The tab's name picks the report kind, and the string passed to GetReport is what the
            ' service receives, so each string must stay exactly as the service expects, "Absense"
            ' spelling included.
            Select Case tabControl.SelectedTabPage.Name
                Case tabSummary.Name
                    rp = GetReport("Summary")
                    ' Only the summary result is kept, for btnPostToPD_Click; refreshing any other
                    ' tab leaves lstSummary unchanged.
                    lstSummary = rp
                    grdSummary.DataSource = rp
                    ' The band is hidden before the check so that a band shown for an earlier
                    ' two-shift result does not stay visible after a single-shift refresh.
                    bndSummaryShift2.Visible = False
                    If rp.Exists(Function(x) x.Has2Shifts = True) Then
                        bndSummaryShift2.Visible = True
                    End If
                Case tabDetailed.Name
                    rp = GetReport("Detailed")
                    grdDetailed.DataSource = rp
                    bndDetailedShift2.Visible = False
                    If rp.Exists(Function(x) x.Has2Shifts = True) Then
                        bndDetailedShift2.Visible = True
                    End If
                Case tabAbsense.Name
                    rp = GetReport("Absense")
                    grdAbsense.DataSource = rp
                Case tabPunches.Name
                    rp = GetReport("Punches")
                    grdPunches.DataSource = rp
            End Select
            ' The count is taken after binding so the label reflects the rows just loaded.
            ShowRecords()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' The report of the kind ("Summary", "Detailed", "Absense" or "Punches") for the period, employee, department
    ''' and position chosen.
    ''' </summary>
    Private Function GetReport(ReportType As String) As List(Of Model.HR.Attendance)
        Using client As New WCFReference.WCFServiceProvider
            ' The employee, unit and position filters are passed as the editors' raw EditValue
            ' objects, and the company always comes from the logged-in user.
            Return client.channel.AttendanceReport(CurrentUser.CurrentCompany.CompanyId, ReportType, dtpFrom.DateTime, dtpTo.DateTime, qbEmployee.EditValue, ddlOU.EditValue, qbPosition.EditValue)
        End Using
    End Function

    ''' <summary>The grid of the selected tab.</summary>
    Private Function CurrentGrid() As GridControl
        ' Each tab page must hold its grid as its first control; otherwise this cast throws.
        Return CType(tabControl.SelectedTabPage.Controls(0), GridControl)
    End Function

    Private Sub ShowRecords()
        ' DataRowCount counts the data rows the view shows, not group rows.
        lblRecords.Text = String.Format(Res.GetRes("XRecordsFound"), CType(CurrentGrid().MainView, ColumnView).DataRowCount)
    End Sub

    ''' <summary>
    ''' Recounts on tab switch so the label describes the grid now visible, not the one last
    ''' refreshed.
    ''' </summary>
    Private Sub tabControl_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControl.SelectedPageChanged
        ShowRecords()
    End Sub

    Private Function Period() As String
        ' Both ends use the dd-MMM-yyyy pattern joined by " - "; the text names the exported file
        ' and appears in the print header.
        Return $"{dtpFrom.DateTime.ToString("dd-MMM-yyyy")} - {dtpTo.DateTime.ToString("dd-MMM-yyyy")}"
    End Function

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name combines the tab caption and the period; the cast requires the main view
        ' of every tab's grid to be a GridView.
        CType(CurrentGrid().MainView, DevExpress.XtraGrid.Views.Grid.GridView).ExportToExcel($"Attendance_{tabControl.SelectedTabPage.Text}_{Period()}")
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        CurrentGrid().ShowPrintPreviewCustom($"Attendance Report ({tabControl.SelectedTabPage.Text})", Period(), PrintOrientation.Landscape, Nothing)
    End Sub

    ''' <summary>
    ''' Posts the summary last shown to the additions and deductions: an addition for each employee whose extra
    ''' time is more than the time lost, else a deduction.
    ''' </summary>
    Private Sub btnPostToPD_Click(sender As Object, e As EventArgs) Handles btnPostToPD.Click
        Try
            ' This covers two cases: no summary has been loaded this session, or every employee's
            ' Overall is zero, in which case a post would create no entries.
            If lstSummary Is Nothing OrElse Not lstSummary.Exists(Function(x) x.Overall <> 0) Then
                XtraMessageBox.Show("Nothing to post: refresh the summary first.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            If XtraMessageBox.Show(String.Format("Post the attendance of {0} to P&D?", Period()), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
            Dim count As Integer
            Using client As New WCFReference.WCFServiceProvider
                ' The whole cached summary is sent with the current From and To dates and the
                ' current user's id; the service returns how many entries it created.
                count = client.channel.AttendancePostToPD(lstSummary, dtpFrom.DateTime, dtpTo.DateTime, CurrentUser.UserId)
            End Using
            XtraMessageBox.Show(String.Format("{0} addition(s) and deduction(s) posted", count), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Opens the attendance of the focused day, to enter it by hand; the report shows what is saved.</summary>
    Private Sub OpenAttendance()
        ' Group rows and an empty focus are ignored, since neither carries an Attendance object to
        ' edit.
        If grdvDetailed.GetFocusedRow Is Nothing OrElse grdvDetailed.IsGroupRow(grdvDetailed.FocusedRowHandle) Then Return
        Dim row = CType(grdvDetailed.GetFocusedRow, Model.HR.Attendance)
        ' The dialog receives both the record id and the row object itself; only an OK result
        ' triggers a reload of the selected tab, which is the detailed one while this grid is in
        ' use.
        Using frm As New AttendanceFrm With {._RecordId = row.AttendanceId, .obj = row}
            If frm.ShowDialog() = DialogResult.OK Then btnRefresh_Click(Nothing, Nothing)
        End Using
    End Sub

    Private Sub grdvDetailed_DoubleClick(sender As Object, e As EventArgs) Handles grdvDetailed.DoubleClick
        OpenAttendance()
    End Sub

    Private Sub grdDetailed_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDetailed.KeyDown
        ' Enter is the keyboard alternative to double-clicking a row.
        If e.KeyCode = Keys.Enter Then OpenAttendance()
    End Sub

    ''' <summary>Opens the punches of the focused punch's employee and day.</summary>
    Private Sub OpenPunches()
        ' Uses the same guard as OpenAttendance, for the same reason.
        If grdvPunches.GetFocusedRow Is Nothing OrElse grdvPunches.IsGroupRow(grdvPunches.FocusedRowHandle) Then Return
        Dim row = CType(grdvPunches.GetFocusedRow, Model.HR.Attendance)
        ' Only the date part of the punch time is passed, so the dialog lists that employee's
        ' punches for the whole day; nothing is reloaded after it closes.
        Using frm As New PunchesListReportFrm With {.EmployeeId = row.EmployeeId, .AtDate = row.PunchTime.Date}
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub grdvPunches_DoubleClick(sender As Object, e As EventArgs) Handles grdvPunches.DoubleClick
        OpenPunches()
    End Sub

    Private Sub grdvPunches_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvPunches.KeyDown
        ' Enter on the punches view opens the same dialog as a double-click.
        If e.KeyCode = Keys.Enter Then OpenPunches()
    End Sub

End Class
