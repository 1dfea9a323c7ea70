' Shows one month's fixed-asset depreciation rows from the WCF service and turns them into a
' general-ledger voucher. The user picks a period and loads rows with Apply or Enter. Post then
' asks the service for voucher lines, either for the whole period or, in manual mode, for the
' selected rows only. The lines go to a voucher dialog. Only if the user confirms it is the
' service told the depreciation was taken, and the grid is then emptied.
Imports System.ComponentModel
Imports LORSAZO.Model.Finance
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Public Class FAPeriodicDeprcFrm
    Public Event PreparedVoucherSaved()
    ''' <summary>
    ''' Holds the rows from the last successful load and is the grid's data source; it is cleared
    ''' after a confirmed post.
    ''' </summary>
    Dim lstDeprc As New List(Of FAItemDeprc)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.

        SplitContainerControl1.SetRTL()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        Me.SetRes("PeriodicDeprc")
        lblAsOf.SetRes("AsOf", ":")
        lblPostProfile.SetRes("PostProfile", ":")
        btnApply.SetRes("Apply")
        btnPost.SetRes("Post")
        colBarcodeNo.SetRes("BarcodeNo")
        colCategoryName.SetRes("Category")
        colCumulDeprc.SetRes("Cumulative")
        colDeprcExpense.SetRes("Depreciation")
        colDeprcStartValue.SetRes("DeprcStartValue")
        colItemName.SetRes("ItemName")
        colLocationName.SetRes("Location")
        colMonth.SetRes("Month")
        colNetBookValue.SetRes("NetBookValue")
        btnExport.SetRes("ExportToExcel")
        lblFullyDeprc.SetRes("FullyDeprc", ":")

    End Sub

    Private Sub InitializeControls()
        Try
            ddlPostProfile.FillLookup(LookupTypeEnum.VoucherProfile)
            dtpDeprcPeriod.SetReqField()
            colDeprcStartValue.FormatAsDecimal()
            colCumulDeprc.FormatAsDecimal()
            colDeprcExpense.FormatAsDecimal()
            colNetBookValue.FormatAsDecimal()
            ' Only month and year are shown because every service call below reads just the Year
            ' and Month of these dates; the day is ignored.
            dtpDeprcPeriod.FormatAsCustom("MMM / yyyy")
            dtpFullyDeprc.FormatAsCustom("MMM / yyyy")
            dtpDeprcPeriod.EditValue = Today
            dtpFullyDeprc.EditValue = Today
            colDeprcExpense.SetColor(ThemeColorType.Orange)
            colNetBookValue.SetColor(ThemeColorType.Blue)
            colItemName.SetColor(ThemeColorType.Blue)

        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        BindData()
    End Sub

    Private Sub dtpDeprcPeriod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDeprcPeriod.KeyDown
        If e.KeyCode = Keys.Enter Then
            BindData()
        End If
    End Sub

    ''' <summary>
    ''' Queries the service for the company and for the year and month of the chosen period. The
    ''' list is replaced only if the call succeeds, so a failure leaves the previous rows on screen.
    ''' </summary>
    Private Sub BindData()
        Try
            Using ent As New WCFReference.WCFServiceProvider
                ' An empty period picker makes CDate throw, and the catch below reports it instead
                ' of loading.
                lstDeprc = ent.Channel.FAPeriodicDeprc(CurrentUser.CurrentCompany.CompanyId, CDate(dtpDeprcPeriod.EditValue).Year, CDate(dtpDeprcPeriod.EditValue).Month)
            End Using
            grdItemDeprc.DataSource = lstDeprc
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Sub FAPeriodicDeprcFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        grdView.InitiateGridView()
        dtpDeprcPeriod.EditValue = Today
    End Sub


    Private Sub btnGenerateVhr_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        Try
            If IsValidForm() = False Then
                Return
            End If
            ' Stays empty unless manual mode is on. In manual mode, an empty selection stops the
            ' post before any service call.
            Dim sPeriodicId As String = ""
            If Me.chkManual.Checked Then
                sPeriodicId = grdView.GetSelectedIds("ItemDeprcId")
                If sPeriodicId = "" Then
                    XtraMessageBox.Show("No item(s) selected.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If

            Dim lstVoucherItems As BindingList(Of VoucherItem)
            Using svc As New WCFReference.WCFServiceProvider
                ' The posting profile id has already been checked as a positive integer by
                ' IsValidForm.
                lstVoucherItems = svc.Channel.FAPeriodicDeprcVhr(CurrentUser.CurrentCompany.CompanyId, sPeriodicId, CDate(dtpDeprcPeriod.EditValue).Year, CDate(dtpDeprcPeriod.EditValue).Month, CInt(ddlPostProfile.EditValue))
            End Using
            ' No returned lines means there is nothing to post for this period, so the user only
            ' gets a warning.
            If lstVoucherItems.Count > 0 Then
                Dim vhr As New Voucher

                vhr.CompanyId = CurrentUser.CurrentCompany.CompanyId
                vhr.Note = String.Format("Fixed Assets Deprc. as of [{0}]", Format(CDate(dtpDeprcPeriod.EditValue), "MMM, yyyy"))
                vhr.VhrTypeId = 1
                ' Dated at the end of the period it depreciates, and named as an FA transaction.
                vhr.VhrDate = New Date(CDate(dtpDeprcPeriod.EditValue).Year, CDate(dtpDeprcPeriod.EditValue).Month, 1).AddMonths(1).AddDays(-1)
                vhr.SourceName = "fnFATrans"
                vhr.VhrItems = lstVoucherItems
                Using vhrFrm As New VoucherFrm()

                vhrFrm.DialogVoucher = True
                vhrFrm.Vhr = vhr
                ' Cancelling the dialog marks nothing as taken and leaves the loaded rows in
                ' place.
                If vhrFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Using svc As New WCFReference.WCFServiceProvider()
                        ' The new voucher's id is read after the dialog closes and is sent
                        ' together with the depreciation period and the fully-depreciated period.
                        svc.Channel.FAPeriodicDeprcTaken(CurrentUser.CurrentCompany.CompanyId, sPeriodicId, dtpDeprcPeriod.DateTime.Year, dtpDeprcPeriod.DateTime.Month, dtpFullyDeprc.DateTime.Year, dtpFullyDeprc.DateTime.Month, vhrFrm.VhrId)
                    End Using
                    ' Unbinding the grid leaves it blank until Apply loads a period again.
                    lstDeprc.Clear()
                    grdItemDeprc.DataSource = Nothing
                    XtraMessageBox.Show(Res.GetRes("DeprecPostedToGL"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                End Using
            Else
                XtraMessageBox.Show(Res.GetRes("NoDeprcForThisPeriod"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Only the posting profile is checked. Old errors are cleared first so a corrected field no
    ''' longer blocks posting.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If (IsNothing(ddlPostProfile.EditValue) OrElse CInt(ddlPostProfile.EditValue) <= 0) Then
            err.SetError(ddlPostProfile, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

    Private Sub btnExportOutstandingBalances_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name joins the abbreviated month and the four-digit year with no separator,
        ' using the current culture's month names.
        grdView.ExportToExcel(String.Format("Deprc_{0}", Format(dtpDeprcPeriod.DateTime, "MMMyyyy")))
    End Sub

    ''' <summary>
    ''' Multi-select is on only in manual mode, which is the only mode where Post reads the selected
    ''' row ids.
    ''' </summary>
    Private Sub chkManual_CheckedChanged(sender As Object, e As EventArgs) Handles chkManual.CheckedChanged
        If chkManual.Checked Then
            grdView.OptionsSelection.MultiSelect = True
        Else
            grdView.OptionsSelection.MultiSelect = False
        End If
    End Sub

End Class
