' Shows a sales or purchase report grid, chosen by RefName, for a date range loaded from a
' service. The constructor localizes captions and sets right-to-left layout. Load sets default
' dates, restores the panel toggles from stored settings and picks the title and name-column
' caption. Apply fetches a DataTable and binds it to the grid. The toggle handlers keep grid
' options and stored settings in step.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class SalesPurchaseReportFrm
    ''' <summary>
    ''' Set this before the form loads, because Load reads it for the title and captions and Apply
    ''' passes it to the service. Any value other than the two handled cases leaves the default
    ''' title and caption.
    ''' </summary>
    Public RefName As String = "coCustomer"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblTotal.SetRes("Total", "")
        btnApply.SetRes("Apply", "")
        btnCollapseAll.SetRes("CollapseAll", "")
        btnExpandAll.SetRes("ExpandAll", "")
        btnExport.SetRes("Export", "")
        chkAutoFilterRow.SetRes("Filter", "")
        chkFind.SetRes("Find", "")
        chkGroupBox.SetRes("GroupBox", "")
        colCurrencyCode.SetRes("CUR", "")
        colDescription.SetRes("Description", "")
        colInvoiceDate.SetRes("Date", "")
        colInvoiceNo.SetRes("InvoiceNo", "")
        ' The amount captions add the company's local currency code in parentheses after the
        ' localized label.
        colLCLineTotal.Caption = String.Format("{0} ({1})", Res.GetRes("LineTotal", ""), CurrentUser.CurrentCompany.LCCurrencyCode)
        colLCUnitPrice.Caption = String.Format("{0} ({1})", Res.GetRes("Unit Price", ""), CurrentUser.CurrentCompany.LCCurrencyCode)
        colProductName.SetRes("Product", "")
        colQuantity.SetRes("Quantity", "")
    End Sub
    Private Sub ReportFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitiateGridView(grdView, -1)
        ' The default range is the last 30 days up to today. Nothing is fetched until Apply is
        ' clicked.
        dtpFromDate.EditValue = Today.AddDays(-30)
        dtpToDate.EditValue = Today
        dtpFromDate.FormatAsDate()
        dtpToDate.FormatAsDate()

        ' Settings are stored as "1" or "0". If nothing is stored, the find panel is shown and the
        ' group and filter panels are hidden.
        chkFind.Checked = IIf(Reg.Get("ShowFindPanel", "1") = "1", True, False)
        chkGroupBox.Checked = IIf(Reg.Get("ShowGroupPanel", "0") = "1", True, False)
        chkAutoFilterRow.Checked = IIf(Reg.Get("ShowFilterPanel", "0") = "1", True, False)

        colInvoiceDate.FormatAsDate()
        colLCLineTotal.FormatAsDecimal(False, True, -1)
        colLCUnitPrice.FormatAsDecimal(False, True, -1)
        colQuantity.FormatAsDecimal(False, True, -1)

        colQuantity.SetColor(LORSAZO.Model.Common.ThemeColorType.Debit)
        colLCLineTotal.SetColor(LORSAZO.Model.Common.ThemeColorType.Credit)
        colLCUnitPrice.SetColor(LORSAZO.Model.Common.ThemeColorType.Credit)
        Select Case RefName
            Case "coCustomer"
                Me.Text = Res.GetRes("SalesReport", "")
                colRefName.Caption = Res.GetRes("Customer", "")

            Case "coVendor"
                Me.Text = Res.GetRes("PurchaseReport", "")
                colRefName.Caption = Res.GetRes("Vendor", "")
        End Select
    End Sub
    Private Sub btnApply_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnApply.ItemClick
        Try
            Dim dt As DataTable
            Using ws As New WCFReference.WCFServiceProvider
                ' CDate throws on an empty date; the Catch below reports it. The service proxy is
                ' disposed right after the call, and only the returned table is kept.
                dt = ws.channel.SalesPurchaseReport(CurrentUser.CurrentCompany.CompanyId, RefName, CDate(dtpFromDate.EditValue), CDate(dtpToDate.EditValue))
            End Using
            ' A failed call never reaches this line, so the grid keeps its previous rows.
            grdList.DataSource = dt
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub chkFind_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkFind.CheckedChanged
        grdView.OptionsFind.AlwaysVisible = chkFind.Checked
        ' Uses the same key that Load reads, so the choice carries over to the next time the form
        ' opens.
        Reg.Set("ShowFindPanel", IIf(chkFind.Checked, "1", "0").ToString())
    End Sub
    Private Sub chkGroupbox_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkGroupBox.CheckedChanged
        grdView.OptionsView.ShowGroupPanel = chkGroupBox.Checked
        Reg.Set("ShowGroupPanel", IIf(chkGroupBox.Checked, "1", "0").ToString())
    End Sub
    Private Sub btnAutoFilterRow_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkAutoFilterRow.CheckedChanged
        grdView.OptionsView.ShowAutoFilterRow = chkAutoFilterRow.Checked
        Reg.Set("ShowFilterPanel", IIf(chkAutoFilterRow.Checked, "1", "0").ToString())
    End Sub
    Private Sub btnExpandAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandAll.ItemClick
        ' This only has an effect when rows are grouped, for example by dragging a column to the
        ' group panel.
        grdView.ExpandAllGroups()
    End Sub
    Private Sub btnCollapseAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCollapseAll.ItemClick
        grdView.CollapseAllGroups()
    End Sub
End Class
