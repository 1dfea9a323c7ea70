' A SQL query window: the selected query text is sent to a WCF service, and the DataTable it
' returns is bound to a grid. On load only the query panel is shown. A successful run rebinds the
' grid, shows the row count and reveals the result panel. F5 in the editor runs the same handler.
' Results can be exported or copied with headers, and the whole query can be handed to an AdhocFrm
' dialog.
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Public Class SQLQueryFrm
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
    End Sub

    Private Sub btnClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClose.ItemClick
        Me.Close()
    End Sub

    Private Sub btnExecute_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExecute.ItemClick
        Try

            Dim dtResult As DataTable
            Using wcfClient = New WCFReference.WCFServiceProvider
                ' Only the editor's selected text is sent here, while saving passes the full text.
                dtResult = wcfClient.channel.AdhocExecuteSQLStatement(txtQuery.SQLSelectedText)
            End Using

            ' Unbinding and clearing columns first drops the previous result's columns, so the
            ' grid rebuilds them for the new table's schema.
            grdResult.DataSource = Nothing
            grdvResult.Columns.Clear()

            grdResult.DataSource = dtResult
            ' For example, 12 returned rows puts "12" into the localized format string.
            lblRecordsCount.Caption = String.Format(Res.GetRes("XRecordsFound", ""), dtResult.Rows.Count.ToString())
            lblRecordsCount.Visibility = BarItemVisibility.Always
            grdvResult.BestFitColumns()
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        Catch ex As Exception
            ' If the service call fails, the grid still holds the previous result.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExport.ItemClick
        grdvResult.ExportToExcel("")
    End Sub

    Private Sub btnSaveAsAddhoc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSaveAsAddhoc.ItemClick
        Dim frm As New AdhocFrm
        frm._RecordId = -1
        frm.lControl = Nothing
        frm.ShowInTaskbar = False
        frm.DetailsBarCtl1.ListName = "coAdhoc"
        frm.DetailsBarCtl1.IsDeleted = False
        frm.txtSQLStatement.SQLText = txtQuery.SQLText
        frm.ShowDialog()
    End Sub

    Private Sub SQLQueryFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
    End Sub

    Private Sub txtQuery_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuery.KeyDownSQL
        If e.KeyCode = Keys.F5 Then
            ' Passing Nothing is fine because the handler never reads sender or e.
            btnExecute_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub grdResult_ProcessGridKey(sender As Object, e As KeyEventArgs) Handles grdResult.ProcessGridKey
        ' Only this exact key combination matches. Column headers are enabled just for this one
        ' copy and then turned back off, and marking the key handled stops the grid's default
        ' processing.
        If e.KeyData = (Keys.C Or Keys.Shift Or Keys.Control) Then
            grdvResult.OptionsClipboard.CopyColumnHeaders = DefaultBoolean.True
            grdvResult.CopyToClipboard()
            grdvResult.OptionsClipboard.CopyColumnHeaders = DefaultBoolean.False
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
