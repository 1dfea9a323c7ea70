' Builds an income statement screen on DevExpress controls. It fetches account balances for a date
' range from a WCF service and shows them in a tree, with three computed summary rows placed after
' the categories they total. The company list sent to the service and the chart-of-accounts
' company id depend on IsConsolidation. The exchange rate set from the currency lookup feeds both
' the on-screen tree and the printed report. Preview and print do not reuse the tree; they send
' the same filters as parameters to a report function.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Common

Public Class IncomeStatementFrm
    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it to reveal and fill the company
    ''' list. BindData and PrintPreview read it again on every run.
    ''' </summary>
    Public IsConsolidation As Boolean = False
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        ' Right-to-left layout is applied to the form and to each group box separately.
        ControlsExtensions.SetRTL(Me)
        ControlsExtensions.SetRTL(grpDatePeriod)
        ControlsExtensions.SetRTL(grpOptions)
    End Sub

    ''' <summary>
    ''' Labels get a ":" suffix after their resource text. Groups, buttons and columns get none.
    ''' </summary>
    Private Sub LocalizeMe()
        ControlsExtensions.SetRes(lblCurrency, "Currency", ":")
        ControlsExtensions.SetRes(lblExchRate, "ExchRate", ":")
        ControlsExtensions.SetRes(lblFrom, "From", ":")
        ControlsExtensions.SetRes(lblTo, "To", ":")
        ControlsExtensions.SetRes(grpDatePeriod, "DatePeriod", "")
        ControlsExtensions.SetRes(grpOptions, "Options", "")
        ControlsExtensions.SetRes(btnApply, "Apply", "")
        ControlsExtensions.SetRes(btnPreview, "Preview", "")
        ControlsExtensions.SetRes(btnPrint, "Print", "")
        ControlsExtensions.SetRes(colAccountName, "AccountName", "")
        ControlsExtensions.SetRes(colAccountNo, "AccountNo", "")
        ControlsExtensions.SetRes(colBalance, "Balance", "")
        ControlsExtensions.SetRes(chkNonPosted, "NonPosted", "")
        ControlsExtensions.SetRes(colRatio, "Ratio", "")
        ControlsExtensions.SetRes(btnExport, "ExportToExcel", "")
    End Sub

    Private Sub IncomeStatementFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControlsExtensions.InitiateTreeList(trvData)
        LookupsControlsExtensions.FillLookup(ddlCurrency, Model.Common.LookupTypeEnum.Currency, False, "", True, True, -1, -1, "")
        ControlsExtensions.SetReqField(dtpFrom)
        ControlsExtensions.SetReqField(dtpTo)
        ' The default period is the current calendar year. Adding one year to January 1 and then
        ' going back one day lands on December 31 of the same year.
        dtpFrom.EditValue = New Date(Year(Today), 1, 1)
        dtpTo.EditValue = dtpFrom.DateTime.AddYears(1).AddDays(-1)
        DataFormatExtensions.FormatAsDate(dtpFrom)
        DataFormatExtensions.FormatAsDate(dtpTo)
        DataFormatExtensions.FormatAsDecimal(colBalance, False, True, -1)
        ThemeColorsMdl.SetColor(trvData.FormatRules("Format0"), Model.Common.ThemeColorType.Title)
        ' The company picker exists only in consolidation mode. Outside it, the current company
        ' alone is reported.
        If IsConsolidation Then
            grpConsolidation.Visible = True
            LookupsControlsExtensions.FillLookup(lstCompanies, Model.Common.LookupTypeEnum.Companies, False, "", True, -1)
        End If
    End Sub

    Private Sub btnApply_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnApply.ItemClick
        BindData()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the To date runs the same refresh as the Apply button.
    ''' </summary>
    Private Sub dtpTo_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            BindData()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch on each call. Category rows come from the service, and
    ''' summary rows are inserted between the categories they total.
    ''' </summary>
    Private Sub BindData()
        Try
            Dim CompanyIds As String = ""
            Dim MasterCOACompanyId As Integer
            ' In consolidation mode the checked company ids are sent together with -1 as the
            ' master chart company. Otherwise the current company's id fills both arguments.
            If IsConsolidation Then
                CompanyIds = LookupsControlsExtensions.GetCheckIds(lstCompanies)
                MasterCOACompanyId = -1
            Else
                CompanyIds = CurrentUser.CurrentCompany.CompanyId.ToString
                MasterCOACompanyId = CurrentUser.CurrentCompany.CompanyId
            End If
            Dim Lst As List(Of AccountBalance)
            Using channel As New WCFReference.WCFServiceProvider
                ' CDec on the exchange rate box throws when it holds no value; the Catch below
                ' reports that. Level 4 matches the LevelNo that PrintPreview sends.
                Lst = channel.channel.IncomeStatement(CompanyIds, MasterCOACompanyId, CDec(txtLCExchRate.EditValue), dtpFrom.DateTime, dtpTo.DateTime, 4, chkNonPosted.Checked)
            End Using
            ' Summary rows get the keys -2, -3 and -4 in turn. The double-click handler refuses
            ' drill-down for any key of -2 or below.
            Dim AccId As Integer = -2
            Dim ChartMainLst As New List(Of AccountBalance)
            ' The order of these adds is the display order: revenue, COGS, gross row, expenses,
            ' other expenses, operating row, other income/expense, net row.
            ChartMainLst.AddRange(Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.Revenue))
            ChartMainLst.AddRange(Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.COGS))
            Dim NetPrft As Decimal
            Dim COGIAMount As Decimal
            Dim COGIRate As Decimal = 0
            ' Only rows with ParentId -1, the tree's top-level nodes, are summed, so child rows
            ' are shown but never added again. This revenue total is the base for all three
            ' ratios.
            COGIAMount = Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.Revenue And x.ParentId = -1).ToList.Sum(Function(x) x.LCBalance)
            Dim GrossIncomAmount As Decimal = COGIAMount - Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.COGS And x.ParentId = -1).ToList.Sum(Function(x) x.LCBalance)
            ' The zero check avoids division by zero. Example: revenue 1000 and COGS 600 give
            ' gross 400 and a rate of 0.4, which the "### %" format shows as "40 %".
            If COGIAMount <> 0 Then COGIRate = GrossIncomAmount / COGIAMount Else COGIRate = 0
            ChartMainLst.Add(New AccountBalance With {.AccountId = AccId, .AccountNo = "", .AccountName = "Gross Operation Income", .ParentId = -1, .LCBalance = GrossIncomAmount, .Ratio = Format(COGIRate, "### %")})
            AccId -= 1

            ChartMainLst.AddRange(Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.Expenses))
            ChartMainLst.AddRange(Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.OtherExpenses))
            ' Operating income is gross income minus the top-level Expenses total and then minus
            ' the top-level OtherExpenses total.
            Dim OpreIncomAmount As Decimal = GrossIncomAmount - Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.Expenses And x.ParentId = -1).ToList.Sum(Function(x) x.LCBalance)
            OpreIncomAmount -= Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.OtherExpenses And x.ParentId = -1).ToList.Sum(Function(x) x.LCBalance)
            If COGIAMount <> 0 Then COGIRate = OpreIncomAmount / COGIAMount Else COGIRate = 0
            ChartMainLst.Add(New AccountBalance With {.AccountId = AccId, .AccountNo = "", .AccountName = "Operation Income", .ParentId = -1, .LCBalance = OpreIncomAmount, .Ratio = Format(COGIRate, "### %")})
            AccId -= 1

            ChartMainLst.AddRange(Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.OtherIncomeExpense))
            ' The OtherIncomeExpense total is added rather than subtracted, so the sign of its
            ' balances decides which way it moves net income.
            NetPrft = OpreIncomAmount + Lst.Where(Function(x) x.AccountCategoryId = Model.Common.AccountCategoryEnum.OtherIncomeExpense And x.ParentId = -1).ToList.Sum(Function(x) x.LCBalance)
            If COGIAMount <> 0 Then COGIRate = NetPrft / COGIAMount Else COGIRate = 0
            ChartMainLst.Add(New AccountBalance With {.AccountId = AccId, .AccountNo = "", .AccountName = "NET Income", .ParentId = -1, .LCBalance = NetPrft, .Ratio = Format(COGIRate, "### %")})

            ' The tree links rows by ParentId to AccountId, so the summary rows, whose ParentId is
            ' -1, appear alongside the other top-level rows.
            trvData.ParentFieldName = "ParentId"
            trvData.KeyFieldName = "AccountId"
            trvData.DataSource = ChartMainLst
            trvData.ExpandAll()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPreview.ItemClick
        PrintPreview(FReport.ReportDestination.PrintPreview)
    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        PrintPreview(FReport.ReportDestination.PrintToPrinter)
    End Sub

    ''' <summary>
    ''' Sends the current filters as string parameters to the server report "fnIncomeStatementRpt".
    ''' Dates go as yyyy-MM-dd and LevelNo is fixed at "4", matching BindData. Any failure,
    ''' including an empty rate box, is shown in a message.
    ''' </summary>
    Private Sub PrintPreview(dest As FReport.ReportDestination)
        Try
            Dim CompanyIds As String = ""
            Dim MasterCOACompanyId As Integer
            If IsConsolidation Then
                CompanyIds = LookupsControlsExtensions.GetCheckIds(lstCompanies)
                MasterCOACompanyId = -1
            Else
                CompanyIds = CurrentUser.CurrentCompany.CompanyId.ToString
                MasterCOACompanyId = CurrentUser.CurrentCompany.CompanyId
            End If
            Dim xparamlst As New List(Of ReportParameter)
            xparamlst.Add(New ReportParameter With {.ParameterName = "CompanyIds", .ParameterValue = CompanyIds})
            xparamlst.Add(New ReportParameter With {.ParameterName = "MasterCOACompanyId", .ParameterValue = MasterCOACompanyId.ToString})
            xparamlst.Add(New ReportParameter With {.ParameterName = "LCExchRate", .ParameterValue = txtLCExchRate.EditValue.ToString})
            xparamlst.Add(New ReportParameter With {.ParameterName = "CurrencyName", .ParameterValue = ddlCurrency.Text})
            xparamlst.Add(New ReportParameter With {.ParameterName = "FromDate", .ParameterValue = Format(CDate(dtpFrom.EditValue), "yyyy-MM-dd")})
            xparamlst.Add(New ReportParameter With {.ParameterName = "ToDate", .ParameterValue = Format(CDate(dtpTo.EditValue), "yyyy-MM-dd")})
            xparamlst.Add(New ReportParameter With {.ParameterName = "LevelNo", .ParameterValue = "4"})
            xparamlst.Add(New ReportParameter With {.ParameterName = "WithNonPosted", .ParameterValue = chkNonPosted.Checked.ToString})
            xparamlst.Add(New ReportParameter With {.ParameterName = "PrintedBy", .ParameterValue = CurrentUser.DisplayName})
            FReport.Show(Me.Text, "fnIncomeStatementRpt", xparamlst, dest, "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Picking -1 or the company's local currency fixes the rate at 1 and locks the box. Any other
    ''' currency loads a rate from the service, and the user may then edit it.
    ''' </summary>
    Private Sub ddlCurrency_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCurrency.EditValueChanged
        Try
            If ddlCurrency.EditValue IsNot Nothing Then
                If CInt(ddlCurrency.EditValue) = -1 OrElse CInt(ddlCurrency.EditValue) = CurrentUser.CurrentCompany.LCCurrencyId Then
                    txtLCExchRate.EditValue = 1
                    txtLCExchRate.ReadOnly = True
                Else
                    ' The rate stays at 1 when the service returns no exchange record.
                    Dim ExchRate As Decimal = 1
                    Using cnl As New WCFReference.WCFServiceProvider
                        ' The rate is asked for from the company's local currency to the chosen
                        ' one, as of today, not as of the report period.
                        Dim ext As Exchange = cnl.channel.Exchange(CurrentUser.CurrentCompany.CompanyId, CurrentUser.CurrentCompany.LCCurrencyId, CInt(ddlCurrency.EditValue), Today)
                        If ext IsNot Nothing Then
                            ExchRate = ext.ExchRate
                        End If
                    End Using
                    txtLCExchRate.EditValue = ExchRate
                    txtLCExchRate.ReadOnly = False
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub trvData_DoubleClick(sender As Object, e As EventArgs) Handles trvData.DoubleClick
        If trvData.FocusedNode IsNot Nothing Then
            ' The focused node's data record is cast to AccountBalance; the check above ensures a
            ' node is focused.
            Dim Rec As LORSAZO.Model.Finance.AccountBalance = CType(trvData.GetDataRecordByNode(trvData.FocusedNode), LORSAZO.Model.Finance.AccountBalance)
            ' Drill-down to the account statement is offered only for rows whose IsRoot is False
            ' and that are not the summary rows (keys -2 and below) built in BindData.
            If Rec.IsRoot = False AndAlso Rec.AccountId > -2 Then
                ' The statement form is opened without blocking this one, using the account id as
                ' its reference.
                Dim SFrm As New SOAFrm
                SFrm.AccountTypeId = 0
                SFrm.RefId = Rec.AccountId
                SFrm.CurrencyId = -1
                SFrm.Show()
            End If
        End If
    End Sub

    Private Sub btnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExport.ItemClick
        ' Exports the tree as it currently stands, summary rows included, under the name
        ' "Income_Statement".
        ControlsExtensions.ExportToExcel(trvData, "Income_Statement")
    End Sub
End Class
