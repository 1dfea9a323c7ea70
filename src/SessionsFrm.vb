' Shows the users' active sessions in two grids on separate tabs, one loaded from the database
' list and one from the cached list, both fetched through the WCF service. The constructor sets
' resource captions and right-to-left layout. Load formats the columns, then binds the data.
' BindData is the single reload path: Load, Refresh, the timer handler and the kill action all
' call it. The toolbar actions open the history report, e-mail the user of the focused session, or
' end the selected sessions on the active tab.
Imports LORSAZO.Model.Common

Public Class SessionsFrm
    ''' <summary>
    ''' Holds the latest database session list and is replaced on every BindData call. The cached
    ''' list stays local to BindData.
    ''' </summary>
    Dim lstDBSessions As List(Of USession)
    Public Sub New()
        InitializeComponent()
        ' Visual controls
        btnHistory.SetRes("History", "")
        btnKill.SetRes("Kill", "")
        btnRefresh.SetRes("Refresh", "")
        colAllowMultiSession.SetRes("AllowMultiSession", "")
        colDefaultRoleName.SetRes("DefaultRole", "")
        colDisplayName.SetRes("DisplayName", "")
        colEmail.SetRes("Email", "")
        colIsLoggedIn.SetRes("IsLoggedIn", "")
        colLastAction.SetRes("LastAction", "")
        colLicenseTypeNane.SetRes("LicenseType", "")
        colMobileNo.SetRes("MobileNo", "")
        colPhoneNo.SetRes("PhoneNo", "")
        colTicketNo1.SetRes("TicketNo", "")
        colSessionStart.SetRes("Started", "")
        ' RTL is applied after every caption is set, so the layout uses the final texts.
        Me.SetRTL()
    End Sub

    Private Sub SessionsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns are formatted before binding, so the first data shown already uses them.
        InitializeControls()
        BindData()
    End Sub
    
    Private Sub InitializeControls()
        Try
            colLastAction.FormatAsDateTime()
            colSessionStart.FormatAsDateTime()
            colDisplayName.SetColor(ThemeColorType.Primary)
            colTicketNo1.SetColor(ThemeColorType.Secondary)
            ddlLicenseType.FillLookup(Model.Common.LookupTypeEnum.LicenseType, False, "", "", "LookupName")
            colUserId.SetColor(ThemeColorType.Primary)
            colTicketNo1.SetColor(ThemeColorType.Secondary)
            colUserId2.SetColor(ThemeColorType.Primary)
            colTicketNo2.SetColor(ThemeColorType.Secondary)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Both lists come over one service connection, which is closed before the grids are bound. If
    ''' either call throws, neither grid is rebound and the error is shown instead.
    ''' </summary>
    Private Sub BindData()
        Try
            Dim lstCachedSessions As List(Of USession)
            Using w As New WCFReference.WCFServiceProvider
                lstDBSessions = w.channel.SessionListActive()
                lstCachedSessions = w.channel.SessionsCachedList()
            End Using
            grdDBSessions.DataSource = lstDBSessions
            grdCachedSessions.DataSource = lstCachedSessions
            ' The count is always taken from grdView, the database grid, whichever tab is showing.
            ' With 12 database rows, 12 fills the XRecordsFound text.
            lblRecords.Caption = String.Format(PublicMdl.Res.GetRes("XRecordsFound", ""), grdView.DataRowCount)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick
        BindData()
    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs)
        ' Reloads exactly as the Refresh button does.
        BindData()
    End Sub

    Private Sub btnHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHistory.ItemClick
        Dim frm As New SessionsReportFrm
        frm.Show()
    End Sub

    ''' <summary>
    ''' The message goes by e-mail to the user of the focused session on the tab showing.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' On the cached tab the cached grid is read, and on any other tab the database grid.
        ' TryCast yields Nothing when no row is focused, so the handler stops.
        Dim Session As USession = TryCast(If(tab.SelectedTabPage Is tabCached, grdViewCached, grdView).GetFocusedRow(), USession)
        If Session Is Nothing Then Exit Sub
        Using frm As New AdhocSendByEmailFrm
            frm.txtTo.Text = Session.Email
            frm.txtRecepientName.Text = Session.DisplayName
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnKill_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKill.ItemClick
        Dim SelectedRows As Integer
        Try
            ' Tabs are matched by Name. On any other tab SelectedRows stays 0 and neither loop
            ' below runs.
            Select Case tab.SelectedTabPage.Name
                Case tabDB.Name
                    SelectedRows = grdView.SelectedRowsCount
                Case tabCached.Name
                    SelectedRows = grdViewCached.SelectedRowsCount
            End Select
            ' With 3 rows checked, 3 fills the ConfirmKillSessions text. Sessions are ended only
            ' on Yes.
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(PublicMdl.Res.GetRes("ConfirmKillSessions", ""), SelectedRows), ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim CurrSession As USession
                Using w As New WCFReference.WCFServiceProvider
                    ' Only the checked rows on the active tab are ended, matching the count in the
                    ' confirmation.
                    If tab.SelectedTabPage.Name = tabDB.Name Then
                        For Each i As Integer In grdView.GetSelectedRows
                            CurrSession = grdView.GetRow(i)
                            ' Each selected row gets its own SessionEnd call through the same
                            ' connection.
                            w.channel.SessionEnd(CurrSession.UserId, False, CurrSession.SessionId, 1)
                        Next
                    End If
                    If tab.SelectedTabPage.Name = tabCached.Name Then
                        For Each i As Integer In grdViewCached.GetSelectedRows
                            CurrSession = grdViewCached.GetRow(i)
                            w.channel.SessionEnd(CurrSession.UserId, False, CurrSession.SessionId, 1)
                        Next
                    End If
                End Using
            End If
            ' The grids are reloaded even when the user answers No.
            BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

End Class
