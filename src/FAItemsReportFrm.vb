' Shows a fixed-asset items report for the current user's company over a chosen date range. The
' constructor localizes captions and applies right-to-left layout; Load formats the grid columns
' and date pickers, colors the column groups and defaults the range to the past year. Refresh
' fetches FAItem rows through the WCF service and binds them to the grid, and Export writes the
' grid to Excel. Pressing Enter or double-clicking a data row opens that item in its own form.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

Public Class FAItemsReportFrm
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")

        btnExport.SetRes("ExportToExcel", "")
        btnRefresh.SetRes("Refresh", "")

        bndItemDescription.SetRes("ItemDescription", "")
        bndCurrentYear.SetRes("CurrentYear", "")
        bndSoldDisposed.SetRes("SoldDisposed", "")
        bndTotals.SetRes("Totals", "")
        bndPrevYears.SetRes("PreviousYears", "")

        colAdjustmentAccumulated.SetRes("AdjAccumulated", "")
        colBarcode.SetRes("Barcode", "")
        colCategoryName.SetRes("Category", "")
        colCurrentDeprcExpense.SetRes("Deprc", "")
        colCurrentAssets.SetRes("Assets", "")
        colDeprcStartDate.SetRes("DeprcStart", "")
        colItemName.SetRes("ItemName", "")
        colNBV.SetRes("NBV", "")
        ' The previous-year columns reuse the same "Assets" and "Deprc" resource keys as the
        ' current-year columns, so both pairs show identical captions.
        colPreviousAssets.SetRes("Assets", "")
        colPreviousDeprcExpense.SetRes("Deprc", "")
        colPurchaseDate.SetRes("Purchase", "")
        colSerialNo.SetRes("SerialNo", "")
        colSoldDisposedValue.SetRes("Value", "")
        colStatusId.SetRes("Status", "")
        colTrueValue.SetRes("TrueValue", "")
    End Sub

    Private Sub FAItemsReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView()

        ddlStatus.FillLookup(LookupTypeEnum.FAItemStatus, False, True, "", True, -1, -1, "")
        colPreviousAssets.FormatAsDecimal(False, True, -1)
        colPreviousDeprcExpense.FormatAsDecimal(False, True, -1)
        colCurrentDeprcExpense.FormatAsDecimal(False, True, -1)
        colCurrentAssets.FormatAsDecimal(False, True, -1)
        colTrueValue.FormatAsDecimal(False, True, -1)
        colNBV.FormatAsDecimal(False, True, -1)
        colDeprcStartDate.FormatAsDate()
        dtpFromDate.FormatAsDate()
        dtpToDate.FormatAsDate()
        colSoldDisposedValue.FormatAsDecimal(False, True, -1)
        colAdjustmentAccumulated.FormatAsDecimal(False, True, -1)

        ' The default range ends today and starts on the same calendar day one year earlier.
        dtpFromDate.DateTime = Today.AddYears(-1)
        dtpToDate.DateTime = Today

        colPurchaseDate.FormatAsDate()

        colPreviousAssets.SetColor(ThemeColorType.QuickLinkItem7)
        colPreviousDeprcExpense.SetColor(ThemeColorType.QuickLinkItem7)

        colCurrentAssets.SetColor(ThemeColorType.QuickLinkItem2)
        colCurrentDeprcExpense.SetColor(ThemeColorType.QuickLinkItem2)

        colTrueValue.SetColor(ThemeColorType.QuickLinkItem1)
        colNBV.SetColor(ThemeColorType.QuickLinkItem1)

        colSoldDisposedValue.SetColor(ThemeColorType.QuickLinkItem4)
        colAdjustmentAccumulated.SetColor(ThemeColorType.QuickLinkItem4)

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim report As List(Of FAItem)
            ' The service provider is disposed when the Using block ends, before the grid binding.
            ' On any failure the error is shown and the grid keeps its previous data.
            Using wcfSvc As New WCFServiceProvider
                ' The checkbox state is passed as the last argument of the report call.
                report = wcfSvc.channel.FAItemReport(CurrentUser.CurrentCompany.CompanyId, CDate(dtpFromDate.DateTime), CDate(dtpToDate.DateTime), Me.chkWithZeroSoldDisposed.Checked)
            End Using
            grdData.DataSource = report
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name gets the from-date as a two-digit day, an abbreviated month name and a
        ' four-digit year, with no separators.
        grdvData.ExportToExcel("FA_Items_" & Format(dtpFromDate.DateTime, "ddMMMyyyy"))
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            OpenFAItem()
        End If
    End Sub

    Private Sub OpenFAItem()
        ' Nothing happens when no row has focus or the focused row is a group row, because only
        ' data rows can be cast to FAItem.
        If grdvData.GetFocusedRow IsNot Nothing AndAlso grdvData.IsGroupRow(grdvData.FocusedRowHandle) = False Then
            Dim itemId As Integer = CType(grdvData.GetFocusedRow, FAItem).ItemId
            ' Each call creates a new, non-modal form, and its record id is set before Show.
            Dim faItem As New FAItemFrm
            faItem._RecordId = itemId
            faItem.Show()
        End If
    End Sub

    ''' <summary>
    ''' Double-click and Enter take the same path, through OpenFAItem.
    ''' </summary>
    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        OpenFAItem()
    End Sub
End Class
