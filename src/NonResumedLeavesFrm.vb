''' <summary>
''' Lists leaves whose employees have not resumed duty, fetched from the WCF service for the current
''' company and user, and lets the user act on the focused row. With ForQuickBrowse set, the list
''' keeps only leaves whose ResumeDutyId is -1, and picking a row stores it in obj and closes the
''' form with OK. Otherwise picking a row opens ResumeDutyFrm on a copy of the leave. Every dialog
''' that returns OK reloads the list through BindData. ForQuickBrowse must be set before the form
''' loads, because Load already binds the data.
''' </summary>
Public Class NonResumedLeavesFrm

    ''' <summary>
    ''' Holds the row last picked or noted; a caller in quick-browse mode reads it after the dialog
    ''' returns OK.
    ''' </summary>
    Public obj As Model.HR.Leave = Nothing
    Public ForQuickBrowse As Boolean = False

    Private Sub NonResumedLeavesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView(-1)

        ddlContractType.FillLookup(Model.Common.LookupTypeEnum.EmployeeContractTypes, False, True, "", True, -1, -1, "")
        ddlLeaveType.FillLookup(Model.Common.LookupTypeEnum.LeaveTypes, False, "", "", "LookupName")
        ddlResumeDutyStatusId.FillLookup(Model.Common.LookupTypeEnum.ResumeDutyStatus, False, True, "", True, -1, -1, "")

        colFromDate.FormatAsDate
        colToDate.FormatAsDate
        colSupposedResumeDate.FormatAsDate

        colEmployeeNo.SetColor(Model.Common.ThemeColorType.Primary)
        colIdNumber.SetColor(Model.Common.ThemeColorType.Primary)
        colEmployeeName.SetColor(Model.Common.ThemeColorType.Primary)
        colFromDate.SetColor(Model.Common.ThemeColorType.Secondary)
        colToDate.SetColor(Model.Common.ThemeColorType.Secondary)

        colSupposedResumeDate.SetColor(Model.Common.ThemeColorType.Control)

        grdvData.InitiateGridView(-1)

        BindData()
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub
    Private Sub BindData()
        Try
            Dim dataList As List(Of Model.HR.Leave)
            Using svc As New WCFReference.WCFServiceProvider
                ' The include-discharged checkbox is read only here, so changing it shows nothing
                ' until Refresh is pressed.
                dataList = svc.channel.LeaveNonResumed(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, -1, -1, chkIncludeDischarged.Checked)
            End Using
            ' The filter runs on the client after the fetch: of fetched leaves with ResumeDutyId
            ' -1, 5 and -1, two are shown.
            If ForQuickBrowse Then dataList = dataList.Where(Function(x) x.ResumeDutyId = -1).ToList
            grdData.DataSource = dataList
        Catch ex As Exception
            ' On failure the grid keeps its previous data source.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectLeave()
        End If
    End Sub
    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        SelectLeave()
    End Sub
    Private Sub SelectLeave()
        ' An empty grid has no focused row, so Enter or a double-click then does nothing.
        If grdvData.GetFocusedRow Is Nothing Then Exit Sub
        obj = CType(grdvData.GetFocusedRow, Model.HR.Leave)
        If ForQuickBrowse Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            Dim frm As New ResumeDutyFrm
            ' Opened from no list, the bar takes its permissions from the resume duties' list.
            frm.DetailsBarCtl1.ListName = Model.Common.ListType.ResumeDuty.ToString()
            ' Copying the fields keeps ResumeDutyFrm's changes off the grid row, which is
            ' refreshed from the service only on OK.
            Dim lv As New Model.HR.Leave
            lv.LeaveId = obj.LeaveId
            lv.EmployeeId = obj.EmployeeId
            lv.EmployeeName = obj.EmployeeName
            lv.FromDate = obj.FromDate
            lv.ToDate = obj.ToDate
            lv.ResumeDutyId = obj.ResumeDutyId
            lv.SupposedResumeDate = obj.SupposedResumeDate
            frm.lv = lv
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                BindData()
            End If
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        grdvData.ExportToExcel("Resume Duty")
    End Sub

    Private Sub btnResumeNote_Click(sender As Object, e As EventArgs) Handles btnResumeNote.Click
        If grdvData.GetFocusedRow Is Nothing Then Exit Sub
        ' This also overwrites obj, so it always reflects the last row acted on.
        obj = CType(grdvData.GetFocusedRow, Model.HR.Leave)

        Dim frm As New ResumeNoteFrm With {
            .LeaveId = obj.LeaveId
        }
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            BindData()
        End If
    End Sub
End Class
