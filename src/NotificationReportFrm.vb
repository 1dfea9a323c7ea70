''' <summary>
''' Shows the current user's notifications for the current company and today's date, fetched from a
''' service, on one tab per plan type. BindData loads the whole list once and shows only the tabs
''' whose plan has entries. Selecting a tab resolves PlanId, SetPlanId rebuilds the grid's columns
''' for that plan, and FilterNotifications binds only that plan's rows from the shared list.
''' Double-click or Enter on a row opens the record it refers to, and a checkbox stores the
''' show-on-startup preference in Reg.
''' </summary>
Public Class NotificationReportFrm
    ''' <summary>
    ''' Starts at -1, which no plan matches, so the grid stays empty until a tab name is resolved.
    ''' </summary>
    Private PlanId As Integer = -1
    Private lst As List(Of Model.Utility.Notification)
    ''' <summary>
    ''' Running column position used by SetVisible; SetPlanId resets it to 0 before laying out
    ''' columns.
    ''' </summary>
    Private VisibleIndex As Integer = 0
    Private Sub NotificationListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdView.InitiateGridView(-1)
        colTransNo.SetColor(Model.Common.ThemeColorType.Link)
        colTransNo2.SetColor(Model.Common.ThemeColorType.Link)
        ddlImageIndex.FillLookup(Model.Common.LookupTypeEnum.DatamotsStatus, False, True, "", True, -1, -1, "")
        colTransDate.FormatAsDate
        ddlDocType.FillLookup(Model.Common.LookupTypeEnum.DocumentType, False, "", "", "LookupName")
        ' Only a stored "1" checks the box; setting Checked here raises CheckedChanged, which
        ' writes the same "1" back.
        If Reg.[Get]("ShowNotificationsOnStarup", "0") = "1" Then chkShowOnStartup.Checked = True
        BindData
    End Sub

    Private Sub BindData()
        Try
            Using mgr = New WCFReference.WCFServiceProvider
                ' The proxy is disposed at End Using, so the list is copied into lst before use;
                ' if the call fails, the Catch shows the error and lst keeps its earlier value.
                lst = mgr.channel.NotificationReport(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, Today)
            End Using
            ' Each tab is shown only when at least one notification of its plan exists.
            tabDocument.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.Documents)
            tabPassportExpiry.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.PassportExpiry)
            tabIdExpiry.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.IdExpiry)
            tabCRMActivities.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.CRMActivities)
            tabProbation.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.ProbationEvaluation)
            tabPendingTrans.PageVisible = lst.Exists(Function (x) x.PlanId = Model.Common.PlanType.PendingTransactions)

            lblNoNotifications.Visible = lst.Count = 0
            ' Reapplies the layout and filter for the selected tab; if no tab is selected, PlanId
            ' keeps its previous value.
            tabControl_Click(Nothing, Nothing)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub FilterNotifications()
        grdList.DataSource = lst.Where(Function (x) x.PlanId = PlanId)
        lblCount.Text = String.Format(PublicMdl.Res.GetRes("XRecordsFound", ""), grdView.RowCount)
        grdList.RefreshDataSource
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close
    End Sub

    Private Sub grdList_KeyDown(sender As Object, e As KeyEventArgs) Handles grdList.KeyDown
        If e.KeyCode = Keys.F5 Then
            BindData()
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then
            OpenDetailsForm()
        End If
    End Sub

    Private Sub tabControl_Click(sender As Object, e As EventArgs) Handles tabControl.Click
        ' With no selected page the empty string matches no Case, so PlanId is left unchanged.
        Select Case If(tabControl.SelectedTabPage Is Nothing, "", tabControl.SelectedTabPage.Name)
            Case tabDocument.Name: PlanId = Model.Common.PlanType.Documents
            Case tabPassportExpiry.Name: PlanId = Model.Common.PlanType.PassportExpiry
            Case tabIdExpiry.Name: PlanId = Model.Common.PlanType.IdExpiry
            Case tabCRMActivities.Name: PlanId = Model.Common.PlanType.CRMActivities
            Case tabProbation.Name: PlanId = Model.Common.PlanType.ProbationEvaluation
            Case tabPendingTrans.Name: PlanId = Model.Common.PlanType.PendingTransactions
        End Select
        SetPlanId
    End Sub

    Private Sub SetPlanId()
        ' Hides every plan-specific column first so columns from the previously selected plan
        ' don't remain.
        VisibleIndex = 0
        colTransNo.Visible = False
        colTransNo2.Visible = False
        colTransName.Visible = False
        colTransTypeName.Visible = False
        colDescription.Visible = False
        colTransDate.Visible = False
        colExpiryPeriod.Visible = False
        ' The status image column is always placed first, at index 0.
        SetVisible(colImageIndex, " ", 25, True)
        Select Case PlanId
            Case Model.Common.PlanType.Documents
                ' For Documents the columns end up ordered image 0, doc type 1, referred to 2,
                ' expiry date 3, period 4, following the call order.
                SetVisible(colTransTypeName, "Doc. Type", 90, True)
                SetVisible(colDescription, "Referred to", 100, False)
                SetVisible(colTransDate, "Expiry Date", 75, True)
                SetVisible(colExpiryPeriod, " ", 180, True)
            ' These three plans share the same employee layout.
            Case Model.Common.PlanType.IdExpiry, Model.Common.PlanType.PassportExpiry, Model.Common.PlanType.ProbationEvaluation
                SetVisible(colTransNo, "Emp. #", 50, True)
                SetVisible(colTransNo2, "Id #", 90, True)
                SetVisible(colTransName, "Employee Name", 100, False)
                SetVisible(colTransDate, "Expiry Date", 75, True)
                SetVisible(colExpiryPeriod, " ", 180, True)
            Case Model.Common.PlanType.CRMActivities
                SetVisible(colTransTypeName, "Activity Type", 100, False)
                SetVisible(colDescription, "Description", 100, False)
                SetVisible(colTransDate, "Expiry Date", 75, True)
                SetVisible(colExpiryPeriod, " ", 180, True)
            Case Model.Common.PlanType.PendingTransactions
                SetVisible(colTransNo, "Trans. #", 80, True)
                SetVisible(colTransTypeName, "Trans. Type", 80, True)
                SetVisible(colTransDate, "Trans. Date", 75, True)
                SetVisible(colExpiryPeriod, " ", 180, True)
        End Select
        ' Filtering runs after the layout so the rebound rows show the new columns.
        FilterNotifications()
    End Sub

    Private Sub SetVisible(col As DevExpress.XtraGrid.Columns.GridColumn, Caption As String, Width As Integer, Optional FixedWidth As Boolean = False)
        ' The position comes from the call order, and the counter is advanced after each column.
        col.VisibleIndex = VisibleIndex
        col.Visible = True
        col.Width = Width
        col.Caption = Caption
        col.OptionsColumn.FixedWidth = FixedWidth
        VisibleIndex += 1
    End Sub

    Private Sub chkShowOnStartup_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowOnStartup.CheckedChanged
        ' IIf returns Object, so ToString turns the chosen "1" or "0" back into a string.
        Reg.[Set]("ShowNotificationsOnStarup", IIf(chkShowOnStartup.Checked, "1", "0").ToString)
    End Sub

    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick
        OpenDetailsForm()
    End Sub

    Private Sub OpenDetailsForm()
        Try
            ' Nothing happens when no row is focused.
            If grdView.GetFocusedRow IsNot Nothing Then
                ' If the focused row is not a Notification, the cast throws and the Catch below
                ' shows the error.
                Dim n = CType(grdView.GetFocusedRow, Model.Utility.Notification)
                ' A RefName not listed here opens nothing.
                Select Case n.RefName
                    Case "hrEmployee" : Global.LORSAZO.ListHelper.OpenDetailsFormOutOfList(Model.Common.ListType.Employees, n.RefId)
                    Case "fnFATrans" : Global.LORSAZO.ListHelper.OpenDetailsFormOutOfList(Model.Common.ListType.FinancialTransaction, n.RefId)
                    Case "coCompany" : Global.LORSAZO.ListHelper.OpenDetailsFormOutOfList(Model.Common.ListType.CompanyInformation, n.RefId)
                    Case "crActivity" : Global.LORSAZO.ListHelper.OpenDetailsFormOutOfList(Model.Common.ListType.Activities, n.RefId)
                End Select
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
