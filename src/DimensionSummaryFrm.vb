' Builds a tree-list income summary for one chosen dimension, with accounts as rows and one column
' per top-level dimension value plus three total columns. Apply, or Enter in the To date, runs
' BindData. BindData checks that a dimension is chosen and rebuilds the value columns through
' LoadDimensions and AddColumn. It then makes two service calls: IncomeStatement supplies the tree
' rows, and DimensionSummary fills lstIncomeByDimension. Every cell in the added columns is
' unbound, so trvData_CustomUnboundColumnData computes it on demand from that list, keyed by the
' row's AccountId and the column's FieldName. The currency picker sets the exchange rate both
' calls receive, and a double-click opens a read-only statement form for the clicked account.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

Public Class DimensionSummaryFrm

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(grpDatePeriod)
        SetRTL(grpOptions)
    End Sub

    ''' <summary>
    ''' Labels get ":" as the third SetRes argument, while groups, buttons, columns and the check
    ''' box get an empty string.
    ''' </summary>
    Private Sub LocalizeMe()
        SetRes(lblCurrency, "Currency", ":")
        SetRes(lblExchRate, "ExchRate", ":")
        SetRes(lblFrom, "From", ":")
        SetRes(lblTo, "To", ":")
        SetRes(grpDatePeriod, "DatePeriod", "")
        SetRes(grpOptions, "Options", "")
        SetRes(btnApply, "Apply", "")
        SetRes(btnPreview, "Preview", "")
        SetRes(btnPrint, "Print", "")
        SetRes(colAccountName, "AccountName", "")
        SetRes(colAccountNo, "AccountNo", "")
        SetRes(chkNonPosted, "NonPosted", "")
        SetRes(lblDimension, "Dimension", ":")
        SetRes(btnExportToExcel, "ExportToExcel", "")
    End Sub

    ''' <summary>
    ''' Runs once when the form loads: it fills both lookups, marks the dimension and both dates as
    ''' required, and sets the default period.
    ''' </summary>
    Private Sub IncomeStatementFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitiateTreeList(trvData)
        FillLookup(ddlCurrency, LookupTypeEnum.Currency, False, "", True, True, -1, -1, "")
        FillLookup(ddlDimension, LookupTypeEnum.Dimensions, False, "", True, True, -1, -1, "")
        SetReqField(ddlDimension)
        SetReqField(dtpFrom)
        SetReqField(dtpTo)
        dtpFrom.EditValue = New DateTime(Year(Today), 1, 1)
        ' From is 1 January of the current year, and To is one year later minus a day, so the
        ' period ends on 31 December of the same year.
        dtpTo.EditValue = dtpFrom.DateTime.AddYears(1).AddDays(-1)
        FormatAsDate(dtpFrom)
        FormatAsDate(dtpTo)
        SetColor(trvData.FormatRules("Format1"), ThemeColorType.Group)
    End Sub
    Private Sub btnApply_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnApply.ItemClick
        BindData()
    End Sub
    ''' <summary>
    ''' Pressing Enter in the To date has the same effect as clicking Apply.
    ''' </summary>
    Private Sub dtpTo_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            BindData()
        End If
    End Sub
    ''' <summary>
    ''' Holds the balances from the last DimensionSummary call and is read by the unbound-column
    ''' handler. It starts empty, so every computed cell stays blank until the first successful
    ''' apply.
    ''' </summary>
    Private lstIncomeByDimension As New List(Of AccountBalance)
    Private Sub BindData()
        Try
            ' A value of -1 means no dimension was picked. The method returns before any column is
            ' removed or any service is called.
            If CInt(ddlDimension.EditValue) = -1 Then
                XtraMessageBox.Show(Res.GetRes("SelectTheDimension", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The columns are rebuilt before the new DataSource is assigned, so the unbound
            ' columns exist when the tree first asks for their values.
            LoadDimensions()
            Dim lstIncome As List(Of AccountBalance)
            Dim lstIncomeByOneLevel As List(Of AccountBalance)
            Using s As New WCFServiceProvider
                ' Both calls get the same exchange rate, date range, GLLevelEnum.DimensionValue
                ' level and non-posted flag. Only DimensionSummary also gets the dimension and
                ' currency ids.
                lstIncome = s.channel.IncomeStatement(CurrentUser.CurrentCompany.CompanyId.ToString, CurrentUser.CurrentCompany.CompanyId, CDec(txtLCExchRate.EditValue), CDate(dtpFrom.EditValue), CDate(dtpTo.EditValue), GLLevelEnum.DimensionValue, chkNonPosted.Checked)
                lstIncomeByDimension = s.channel.DimensionSummary(CurrentUser.CurrentCompany.CompanyId, CInt(ddlDimension.EditValue), CInt(ddlCurrency.EditValue), CDec(txtLCExchRate.EditValue), dtpFrom.DateTime, dtpTo.DateTime, GLLevelEnum.DimensionValue, chkNonPosted.Checked)
            End Using
            lstIncomeByOneLevel = New List(Of AccountBalance)
            ' Rows are regrouped by category in the order 1, 3, 4, 5, 2, and Where keeps the
            ' service order within each category. Rows in any other category are left out of the
            ' tree.
            lstIncomeByOneLevel.AddRange(lstIncome.Where(Function(x) x.AccountCategoryId = 1))
            lstIncomeByOneLevel.AddRange(lstIncome.Where(Function(x) x.AccountCategoryId = 3))
            lstIncomeByOneLevel.AddRange(lstIncome.Where(Function(x) x.AccountCategoryId = 4))
            lstIncomeByOneLevel.AddRange(lstIncome.Where(Function(x) x.AccountCategoryId = 5))
            lstIncomeByOneLevel.AddRange(lstIncome.Where(Function(x) x.AccountCategoryId = 2))
            ' These two synthetic rows use negative ids that real accounts are not expected to
            ' have. The unbound handler uses AccountId -2 and -3 to pick the Profit / Loss and
            ' Ratio branches, and the double-click handler ignores them because it requires
            ' AccountId > 0.
            lstIncomeByOneLevel.Add(New AccountBalance With {.AccountId = -2, .AccountNo = "", .AccountName = "Profit / Loss", .ParentId = -1})
            lstIncomeByOneLevel.Add(New AccountBalance With {.AccountId = -3, .AccountNo = "", .AccountName = "Ratios", .ParentId = -1})
            ' The key and parent fields are set before DataSource, so the hierarchy is built from
            ' AccountId and ParentId when the list is bound.
            trvData.ParentFieldName = "ParentId"
            trvData.KeyFieldName = "AccountId"
            trvData.DataSource = lstIncomeByOneLevel
            ' Collapsing leaves only the top-level rows showing after each apply.
            trvData.CollapseAll()
        Catch ex As Exception
            ' Exceptions from the service calls or the casts are reported here. Because
            ' LoadDimensions runs first, the columns may already be replaced when a later step
            ' fails.
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Recreates the dimension columns for the selected dimension from a fresh DimensionRow call.
    ''' </summary>
    Private Sub LoadDimensions()
        ' Removes every column from index 3 up to the last one, which keeps the first three
        ' columns. Counting down means each removal does not shift the indexes still to be
        ' removed.
        For X = trvData.Columns.Count - 1 To 3 Step -1
            trvData.Columns.RemoveAt(X)
        Next
        Dim [dim] As FDimension
        Using s As New WCFServiceProvider
            [dim] = s.channel.DimensionRow(CInt(ddlDimension.EditValue))
        End Using
        ' These three values exist only on the client. Their negative ids become the field names
        ' Dim_1, Dim_2 and Dim_3, which the unbound handler treats as totals.
        [dim].DimensionValues.Add(New FDimensionValue With {.DimensionValueId = -1, .Value = "Operations Total"})
        [dim].DimensionValues.Add(New FDimensionValue With {.DimensionValueId = -2, .Value = "Overhead Total"})
        [dim].DimensionValues.Add(New FDimensionValue With {.DimensionValueId = -3, .Value = "Grand Total"})
        ' The resulting column order is: top-level values with TypeId 1, then Operations Total,
        ' then top-level values with TypeId 2, then Overhead Total, then Grand Total. Values with
        ' ParentId other than -1 get no column.
        Dim lst As List(Of FDimensionValue) = [dim].DimensionValues.Where(Function(x) x.DimensionValueId > 0 AndAlso x.ParentId = -1 AndAlso x.TypeId = 1).ToList
        For Each itm In lst
            AddColumn(itm)
        Next
        lst = [dim].DimensionValues.Where(Function(x) x.DimensionValueId = -1).ToList
        lst = lst.OrderBy(Function(x) x.SortNo).ToList
        For Each itm In lst
            AddColumn(itm)
        Next
        lst = [dim].DimensionValues.Where(Function(x) x.DimensionValueId > 0 AndAlso x.ParentId = -1 AndAlso x.TypeId = 2).ToList
        For Each itm In lst
            AddColumn(itm)
        Next
        lst = [dim].DimensionValues.Where(Function(x) x.DimensionValueId = -2).ToList
        lst = lst.OrderBy(Function(x) x.SortNo).ToList
        For Each itm In lst
            AddColumn(itm)
        Next
        lst = [dim].DimensionValues.Where(Function(x) x.DimensionValueId = -3).ToList
        For Each itm In lst
            AddColumn(itm)
        Next
    End Sub
    ''' <summary>
    ''' Creates one read-only, right-aligned unbound column for a dimension value and appends it to
    ''' the tree.
    ''' </summary>
    Private Sub AddColumn(itm As FDimensionValue)
        ' Turns the id into a field name. For example, id 7 gives "Dim7" and id -1 gives "Dim_1",
        ' so the handler can tell real ids from totals with IsNumeric.
        Dim fld As String = itm.DimensionValueId.ToString.Replace("-", "_")
        ' The Object unbound type lets the same column hold decimals for account and profit rows
        ' and formatted strings for the Ratio row.
        Dim col As New TreeListColumn With {.Name = "colDim" & fld, .FieldName = "Dim" & fld, .Caption = itm.Value, .UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.Object, .Visible = True}
        col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        col.OptionsColumn.AllowEdit = False
        ' Colour follows the id: -1 and -2 are shaded as total rows, -3 as the grand total, and
        ' every real value as detail.
        If itm.DimensionValueId = -1 OrElse itm.DimensionValueId = -2 Then
            SetColor(col, ThemeColorType.TotalRow)
        ElseIf itm.DimensionValueId = -3 Then
            SetColor(col, ThemeColorType.GrandTotal)
        Else
            SetColor(col, ThemeColorType.Detail)
        End If
        FormatAsDecimal(col, False, True, 0)
        trvData.Columns.Add(col)
    End Sub

    Private Sub trvData_CustomUnboundColumnData(sender As Object, e As TreeListCustomColumnDataEventArgs) Handles trvData.CustomUnboundColumnData
        ' If the summary list is empty, e.Value is never set and every computed cell stays blank.
        If lstIncomeByDimension.Count > 0 Then
            ' Stripping "Dim" gives "7" for Dim7 and "_3" for Dim_3. A numeric result means a real
            ' dimension value; otherwise _1, _2 or _3 selects a total.
            Dim fld As String = e.Column.FieldName.Replace("Dim", "")
            Dim accTotal As Decimal
            Dim accMins As Decimal
            Dim itmId As Integer = CType(e.Row, AccountBalance).AccountId
            Select Case itmId
                ' Profit / Loss for a column is the sum of LCBalance over ParentId -1 entries in
                ' categories 1 and 2, minus the same sum over categories 3, 4 and 5. For example,
                ' 1000 minus 600 gives 400.
                Case -2 'Profit / Loss
                    If IsNumeric(fld) Then
                        accTotal = lstIncomeByDimension.Where(Function(x) x.DimensionValueId = CInt(fld) AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2) And x.ParentId = -1).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) x.DimensionValueId = CInt(fld) AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5) And x.ParentId = -1).Sum(Function(x) x.LCBalance)
                        e.Value = accTotal - accMins
                    ElseIf fld = "_1" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2) AndAlso x.DimensionValueTypeId = 1)).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5) AndAlso x.DimensionValueTypeId = 1)).Sum(Function(x) x.LCBalance)
                        e.Value = accTotal - accMins
                    ElseIf fld = "_2" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2) AndAlso x.DimensionValueTypeId = 2)).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5) AndAlso x.DimensionValueTypeId = 2)).Sum(Function(x) x.LCBalance)
                        e.Value = accTotal - accMins
                    ElseIf fld = "_3" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2))).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5))).Sum(Function(x) x.LCBalance)
                        e.Value = accTotal - accMins
                    End If
                ' Ratio is (income side minus cost side) divided by the income side, stored as a
                ' percent string. For example, 1000 and 600 give 0.4, shown as "40 %". The cell
                ' stays blank when the income side is 0, which avoids dividing by zero.
                Case -3 'Ratio
                    If IsNumeric(fld) Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.DimensionValueId = CInt(fld) AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2)) And x.ParentId = -1).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.DimensionValueId = CInt(fld) AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5)) And x.ParentId = -1).Sum(Function(x) x.LCBalance)
                        If accTotal <> 0 Then
                            ' Value columns use "### %", which shows no decimals. The three total
                            ' columns below use "###.## %", which shows up to two.
                            e.Value = Format((accTotal - accMins) / accTotal, "### %")
                        End If
                    ElseIf fld = "_1" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2) AndAlso x.DimensionValueTypeId = 1)).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5) AndAlso x.DimensionValueTypeId = 1)).Sum(Function(x) x.LCBalance)
                        If accTotal <> 0 Then
                            e.Value = Format((accTotal - accMins) / accTotal, "###.## %")
                        End If
                    ElseIf fld = "_2" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2) AndAlso x.DimensionValueTypeId = 2)).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) (x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5) AndAlso x.DimensionValueTypeId = 2)).Sum(Function(x) x.LCBalance)
                        If accTotal <> 0 Then
                            e.Value = Format((accTotal - accMins) / accTotal, "###.## %")
                        End If
                    ElseIf fld = "_3" Then
                        accTotal = lstIncomeByDimension.Where(Function(x) x.ParentId = -1 AndAlso (x.AccountCategoryId = 1 OrElse x.AccountCategoryId = 2)).Sum(Function(x) x.LCBalance)
                        accMins = lstIncomeByDimension.Where(Function(x) x.ParentId = -1 AndAlso (x.AccountCategoryId = 3 OrElse x.AccountCategoryId = 4 OrElse x.AccountCategoryId = 5)).Sum(Function(x) x.LCBalance)
                        If accTotal <> 0 Then
                            e.Value = Format((accTotal - accMins) / accTotal, "###.## %")
                        End If
                    End If
                ' For a real account, a value column shows the first matching entry for that
                ' account and value, or stays blank if none is found. The totals add the account's
                ' entries by type, and _3 counts only types 1 and 2.
                Case Else 'Normal account
                    If IsNumeric(fld) Then
                        Dim itm As AccountBalance = lstIncomeByDimension.Find(Function(x) x.DimensionValueId = CInt(fld) And x.AccountId = itmId)
                        If itm IsNot Nothing Then
                            e.Value = itm.LCBalance
                        End If
                    ElseIf fld = "_1" Then
                        e.Value = lstIncomeByDimension.Where(Function(x) x.AccountId = itmId AndAlso x.DimensionValueTypeId = 1).Sum(Function(x) x.LCBalance)
                    ElseIf fld = "_2" Then
                        e.Value = lstIncomeByDimension.Where(Function(x) x.AccountId = itmId AndAlso x.DimensionValueTypeId = 2).Sum(Function(x) x.LCBalance)
                    ElseIf fld = "_3" Then
                        e.Value = lstIncomeByDimension.Where(Function(x) x.AccountId = itmId AndAlso (x.DimensionValueTypeId = 1 OrElse x.DimensionValueTypeId = 2)).Sum(Function(x) x.LCBalance)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' An empty selection changes nothing. Choosing -1 or the company's local currency fixes the
    ''' rate at 1 and locks the field. Any other currency loads today's rate, falls back to 1 when
    ''' the service returns nothing, and leaves the field editable.
    ''' </summary>
    Private Sub ddlCurrency_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCurrency.EditValueChanged
        Try
            If Not ddlCurrency.EditValue Is Nothing Then
                If CInt(ddlCurrency.EditValue) = -1 OrElse CInt(ddlCurrency.EditValue) = CurrentUser.CurrentCompany.LCCurrencyId Then
                    txtLCExchRate.EditValue = 1
                    txtLCExchRate.ReadOnly = True
                Else
                    Dim rate As Decimal = 1
                    Using s As New WCFServiceProvider
                        Dim tru As Exchange = s.channel.Exchange(CurrentUser.CurrentCompany.CompanyId, CurrentUser.CurrentCompany.LCCurrencyId, CInt(ddlCurrency.EditValue), Today)
                        If Not tru Is Nothing Then
                            rate = tru.ExchRate
                        End If
                    End Using
                    txtLCExchRate.EditValue = rate
                    txtLCExchRate.ReadOnly = False
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnExpandAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandAll.ItemClick
        trvData.ExpandAll()
    End Sub
    Private Sub btnCollapseAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCollapseAll.ItemClick
        trvData.CollapseAll()
    End Sub

    ''' <summary>
    ''' Exports the tree as it is currently shown, with "P.C. Summary" as the caption argument.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportToExcel.ItemClick
        ExportToExcel(trvData, "P.C. Summary")
    End Sub
    ''' <summary>
    ''' Opens a read-only statement only for a real account (AccountId &gt; 0) that is not a root
    ''' row. If the parent node has a record, the statement is filtered to the parent's
    ''' DimensionValue.
    ''' </summary>
    Private Sub trvData_DoubleClick(sender As Object, e As EventArgs) Handles trvData.DoubleClick
        If Not trvData.FocusedNode Is Nothing Then
            Dim row As AccountBalance = CType(trvData.GetDataRecordByNode(trvData.FocusedNode), AccountBalance)
            If row.AccountId > 0 AndAlso row.ParentId <> -1 Then
                Dim SOA As New SOAFrm
                SOA.OpenReadOnly = True
                SOA.AccountTypeId = 0
                SOA.RefId = row.AccountId
                SOA.CurrencyId = -1
                Dim parentRow As AccountBalance = CType(trvData.GetDataRecordByNode(trvData.FocusedNode.ParentNode), AccountBalance)
                If Not parentRow Is Nothing Then
                    SOA.DimensionFilter = String.Format("[Dimensions] Equals '{0}'", parentRow.DimensionValue)
                End If
                SOA.Show()
            End If
        End If
    End Sub
End Class
