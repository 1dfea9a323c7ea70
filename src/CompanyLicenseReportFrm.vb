' Reports the current company's licenses for a chosen date range and license type, loaded on
' demand from the WCF service into a DevExpress grid. The constructor localizes captions and
' mirrors the layout for right-to-left display. Load prepares lookups, date formats and a default
' range, but the grid stays empty until Refresh is clicked. Refresh, Excel export and print
' preview all use the same date pickers, and double-click or Enter on a row opens that license's
' detail form.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Public Class CompanyLicenseReportFrm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Me.InitializeComponent()
        Call LocalizeMe()
        Me.SetRTL()
        SplitContainerControl1.SetRTL()
        grpExpiry.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblType.SetRes("Type", ":")
        grpExpiry.SetRes("ExpiryDate", "")
        btnExport.SetRes("ExportToExcel", "")
        btnPrintPreview.SetRes("PrintPreview", "")
        btnRefresh.SetRes("Refresh", "")
        colCivilId.SetRes("CivilId", "")
        colCompanyName.SetRes("CompanyName", "")
        colActivityName.SetRes("Activity", "")
        colDocNo.SetRes("DocNo", "")
        colDocType.SetRes("DocType", "")
        colExpiryDate.SetRes("ExpiryDate", "")
        colIssueDate.SetRes("IssueDate", "")
        colLicenseNo.SetRes("LicenseNo", "")
        colUnifiedNo.SetRes("UnifiedNo", "")
    End Sub

    Private Sub CompanyLicenseReports_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdvData.InitiateGridView(-1)
        ' The filter lookup gets an "[All Types]" entry, while the grid column's lookup gets none
        ' because it only translates each row's stored type into a name.
        ddlDoctype.FillLookup(LookupTypeEnum.CompanyLicenseType, True, "[All Types]", True, True, -1, -1, "hrCompanyLicense")
        ddlDocTypeGrid.FillLookup(LookupTypeEnum.CompanyLicenseType, False, "", "", "LookupName")
        dtpTo.FormatAsDate()
        dtpFrom.FormatAsDate()
        colExpiryDate.FormatAsDate()
        colIssueDate.FormatAsDate()
        ' The default window runs from today to three months ahead, so a form opened on the 10th
        ' of a month covers until the 10th of the third month after.
        dtpFrom.DateTime = Today
        dtpTo.DateTime = Today.AddMonths(3)
        colLicenseNo.SetColor(ThemeColorType.Strong)
        colCommercialRegNo.SetColor(ThemeColorType.Strong)
        colDocNo.SetColor(ThemeColorType.Medium)
        colIssueDate.SetColor(ThemeColorType.Medium)
        colExpiryDate.SetColor(ThemeColorType.Medium)

        ' Arabic users see the alternate name fields, so the same bound rows show localized
        ' company and activity names.
        If CurrentLanguage.LanguageId = LanguageType.Arabic Then
            colCompanyName.FieldName = "AltCompanyName"
            colActivityName.FieldName = "AltActivityName"
        End If
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim list As List(Of CompanyLicense)
            Using CTX As New WCFServiceProvider
                ' The service connection is disposed by the Using block before binding, and any
                ' failure goes to SMessage, leaving the grid's previous rows in place.
                list = CTX.channel.CompanyLicenseReport(CurrentUser.CurrentCompany.CompanyId, dtpFrom.DateTime, dtpTo.DateTime, CInt(ddlDoctype.EditValue))
            End Using

            grdData.DataSource = list
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name embeds both range dates as day, abbreviated month and four-digit year,
        ' which matches the period text in the print preview header.
        grdvData.ExportToExcel($"License_Expiry_{dtpFrom.DateTime.ToString("dd-MMM-yyyy")}-{dtpTo.DateTime.ToString("dd-MMM-yyyy")}")
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        Dim strPeriod = $"From: {dtpFrom.DateTime.ToString("dd-MMM-yyyy")} - To: {dtpTo.DateTime.ToString("dd-MMM-yyyy")}"
        grdData.ShowPrintPreviewCustom("Company Licenses Expiry", strPeriod, PrintOrientation.Landscape, Nothing)
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        OpenDetailForm()
    End Sub

    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            OpenDetailForm()
        End If
    End Sub

    Private Sub OpenDetailForm()
        ' The focused row is Nothing when the grid is empty, and the cast relies on the grid being
        ' bound only to the CompanyLicense list set in Refresh.
        If grdvData.GetFocusedRow() IsNot Nothing Then
            Dim license As CompanyLicense = CType(grdvData.GetFocusedRow(), CompanyLicense)
            Call ListHelper.OpenDetailsFormOutOfList(ListType.CompanyLicense, license.LicenseId)
        End If
    End Sub
End Class
