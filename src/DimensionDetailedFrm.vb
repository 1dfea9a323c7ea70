' A form that reports sales, expenses and profit per value of a chosen dimension over a date
' range, shown as a collapsible tree. Opening it loads the currency and dimension lookups and
' defaults the period to the current calendar year. Apply, or Enter in the To date, fetches the
' rows from the service, re-totals the group rows, drops rows with no activity, adds a grand-total
' row and binds the list to the tree. Choosing a currency sets the exchange rate that the next
' fetch sends. Double-clicking an account row opens that account's statement, filtered by the
' parent row's dimension value.
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common

Public Class DimensionDetailedFrm

    Sub New()

        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        grpDatePeriod.SetRTL
        grpOptions.SetRTL
    End Sub

    ''' <summary>
    ''' Labels get a trailing ":" while group boxes, buttons, columns and the checkbox get no
    ''' suffix.
    ''' </summary>
    Private Sub LocalizeMe()
        lblCurrency.SetRes("Currency", ":")
        lblExchRate.SetRes("ExchRate", ":")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        grpDatePeriod.SetRes("DatePeriod", "")
        grpOptions.SetRes("Options", "")
        btnApply.SetRes("Apply", "")
        btnPreview.SetRes("Preview", "")
        btnPrint.SetRes("Print", "")
        colValue.SetRes("Value", "")
        colSales.SetRes("Sales", "")
        colExpenses.SetRes("Expenses", "")
        chkNonPosted.SetRes("NonPosted", "")
        lblDimension.SetRes("Dimension", ":")
        colProfitLoss.SetRes("ProfitLoss", "")
        colRatio.SetRes("PLRatio", "")
        btnExportToExcel.SetRes("ExportToExcel", "")
    End Sub


    Private Sub IncomeStatementFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        trvData.InitiateTreeList()
        ddlCurrency.FillLookup(LookupTypeEnum.Currency, False, "", True, True, -1, -1, "")
        ddlDimension.FillLookup(LookupTypeEnum.Dimension, False, "", True, True, -1, -1, "")
        ddlDimension.SetReqField()
        dtpFrom.SetReqField()
        dtpTo.SetReqField()

        ' The default period is a full year: if today is in 2024, From is 1 January 2024 and To is
        ' one year later minus a day, 31 December 2024.
        dtpFrom.EditValue = New Date(DateAndTime.Year(Today), 1, 1)
        dtpTo.EditValue = dtpFrom.DateTime.AddYears(1).AddDays(-1)
        dtpFrom.FormatAsDate
        dtpTo.FormatAsDate
        colSales.FormatAsInteger(True)
        colExpenses.FormatAsInteger(True)
        colProfitLoss.FormatAsInteger(True)
        trvData.FormatRules("Format2").SetColor(ThemeColorType.TotalLineColor)
        trvData.FormatRules("Format3").SetColor(ThemeColorType.EOFLineColor)
    End Sub


    Private Sub btnApply_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnApply.ItemClick
        BindData()
    End Sub

    Private Sub dtpTo_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTo.KeyDown
        ' Enter in the To date runs the same load as the Apply button.
        If e.KeyCode = Keys.Enter Then BindData()
    End Sub

    Private Sub BindData()
        Try
            ' A dimension value of -1 counts as no dimension chosen, so nothing is fetched.
            If CInt(ddlDimension.EditValue) = -1 Then
                XtraMessageBox.Show(PublicMdl.Res.GetRes("SelectTheDimension", ""), Me.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim oData As List(Of Model.Finance.FDimensionValue)
            Using WCFProxy As New WCFReference.WCFServiceProvider
                ' The fetch sends the dimension, currency and exchange rate as they stand in the
                ' editors, so the exchange rate must be set before Apply.
                oData = WCFProxy.channel.DimensionDetailed(PublicMdl.CurrentUser.CurrentCompany.CompanyId, CInt(ddlDimension.EditValue), CInt(ddlCurrency.EditValue), CDec(txtLCExchRate.EditValue), dtpFrom.DateTime, dtpTo.DateTime, chkNonPosted.Checked, CInt(rdoGroupBy.EditValue))
            End Using

            ' Group rows (GSortNo 2) get their Sales and Expenses re-summed from their direct
            ' children, the rows whose ParentId equals the group's DimensionValueId. Profit is
            ' recomputed from the re-summed Sales and Expenses.
            For Each item In oData
                If item.GSortNo = 2 Then
                    item.Sales = oData.Where(Function(x) x.ParentId = item.DimensionValueId).Sum(Function(x) x.Sales)
                    item.Expenses = oData.Where(Function(x) x.ParentId = item.DimensionValueId).Sum(Function(x) x.Expenses)
                    item.Profit = item.Sales - item.Expenses
                    ' The ratio is only set when Sales is non-zero, which avoids dividing by zero;
                    ' otherwise the row keeps whatever ratio the service returned.
                    If item.Sales <> 0 Then item.Ratio = Format(item.Profit / item.Sales, "### %")
                End If
            Next

            ' The loop runs backwards so that RemoveAt does not shift rows that are still to be
            ' checked. A group whose re-summed Sales and Expenses are both zero is removed too.
            For i As Integer = oData.Count - 1 To 0 Step -1
                If oData(i).Sales = 0 AndAlso oData(i).Expenses = 0 Then oData.RemoveAt(i)
            Next

            ' Only top-level rows (ParentId -1) make up the totals. This runs after the zero rows
            ' have been removed.
            Dim TSales = oData.Where(Function(x) x.ParentId = -1).Sum(Function(x) x.Sales)
            Dim TExpenses = oData.Where(Function(x) x.ParentId = -1).Sum(Function(x) x.Expenses)

            ' The total row is a root with its own key, so the tree shows it beside the other
            ' top-level rows. For example, top rows with Sales 500 and 300 and Expenses 200 and
            ' 100 give Sales 800, Expenses 300, Profit 500 and a ratio of 0.625 shown as a
            ' percentage.
            Dim xp As New Model.Finance.FDimensionValue With {.DimensionValueId = -9999999, .ParentId = -1, .Value = "Total", .Sales = TSales, .Expenses = TExpenses, .Profit = TSales - TExpenses, .GSortNo = 3}
            If TSales <> 0 Then xp.Ratio = Format((TSales - TExpenses) / TSales, "### %")
            oData.Add(xp)

            ' The tree nests each row under the row whose DimensionValueId equals its ParentId.
            trvData.ParentFieldName = "ParentId"
            trvData.KeyFieldName = "DimensionValueId"
            trvData.DataSource = oData
            ' The tree starts collapsed, so only the top-level rows and the total are visible.
            trvData.CollapseAll
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub ddlCurrency_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCurrency.EditValueChanged
        Try
            ' An empty currency is skipped, because CInt cannot convert Nothing.
            If ddlCurrency.EditValue Is Nothing Then Exit Sub

            ' When there is no currency or the currency is the company's local one, the rate is
            ' fixed at 1 and locked.
            If CInt(ddlCurrency.EditValue) = -1 OrElse CInt(ddlCurrency.EditValue) = PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId Then
                txtLCExchRate.EditValue = 1
                txtLCExchRate.ReadOnly = True
            Else
                ' For a foreign currency, today's rate comes from the service. It falls back to 1
                ' when no rate is returned, and the user can edit it.
                Dim ExchRate As Decimal = 1D
                Using WCFProxy As New WCFReference.WCFServiceProvider
                    Dim R = WCFProxy.channel.Exchange(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.CurrentCompany.LCCurrencyId, CInt(ddlCurrency.EditValue), Today)
                    If R IsNot Nothing Then ExchRate = R.ExchRate
                End Using
                txtLCExchRate.EditValue = ExchRate
                txtLCExchRate.ReadOnly = False
            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub btnExpandAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandAll.ItemClick
        trvData.ExpandAll()
    End Sub

    Private Sub btnCollapseAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCollapseAll.ItemClick
        trvData.CollapseAll
    End Sub

    Private Sub btnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportToExcel.ItemClick
        trvData.ExportToExcel("P.C Detailed")
    End Sub

    Private Sub trvData_DoubleClick(sender As Object, e As EventArgs) Handles trvData.DoubleClick
        If trvData.FocusedNode IsNot Nothing Then
            Dim xZ As Model.Finance.FDimensionValue = trvData.GetDataRecordByNode(trvData.FocusedNode)
            ' Only rows with GSortNo 0 or 1 open a statement; group and total rows do nothing on
            ' double-click.
            If xZ.GSortNo = 0 Or xZ.GSortNo = 1 Then
                Dim xSOA As New SOAFrm
                xSOA.OpenReadOnly = True
                xSOA.AccountTypeId = xZ.AccountTypeId
                xSOA.RefId = xZ.AccountId
                xSOA.CurrencyId = -1
                Dim xP As Model.Finance.FDimensionValue = trvData.GetDataRecordByNode(trvData.FocusedNode.ParentNode)
                ' The dimension filter is added only when the focused row has a parent record, and
                ' it uses that parent's Value.
                If xP IsNot Nothing Then
                    xSOA.DimensionFilter = String.Format("[Dimensions] Equals '{0}'", xP.Value)
                End If
                xSOA.Show()
            End If
        End If
    End Sub
End Class
