' Edits a monthly business plan in a tree grid, with one editable column per month between the
' From and To pickers. The plan arrives from the WCF service in obj, and each plan item becomes a
' Sales row and a Cost row in the flat list lst bound to trvData. Those two rows are linked
' through OriginalPlanItemId and sit under a header row per plan type, followed by that type's
' subtotal rows and a set of grand-total rows. Grid edits flow through the unbound-column handler
' into the rows' month entries and immediately recompute subtotals, grand totals and profit
' percentages for that month. Save copies the month values back into obj and sends it to the
' service; the second tab shows actuals through a separate control.
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Common
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTab

Public Class BusinessPlanFrm

    ''' <summary>
    ''' -1 means a plan not yet saved; BindDataRow only loads from the service when this is not -1,
    ''' and Save replaces it with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer = -1
    ''' <summary>
    ''' Plan exchanged with the service; its Items hold one entry per plan item, while the grid
    ''' works on the separate row list lst.
    ''' </summary>
    Dim obj As New BusinessPlan
    ''' <summary>
    ''' Rows bound to trvData; a row's TypeId names its parent row's PlanItemId, which builds the
    ''' tree.
    ''' </summary>
    Dim lst As New List(Of BusinessPlanItem)
    Public lControl As ListCtl
    ''' <summary>
    ''' BuildTable only creates rows and binds the grid while this is True; the Build button clears
    ''' it after its run, and BindDataRow sets it again before rebuilding.
    ''' </summary>
    Dim Loading As Boolean = True
    ''' <summary>
    ''' Visible position for the next generated month column; AddColumn increments it, and it is
    ''' reset to 3 whenever the generated columns are removed.
    ''' </summary>
    Dim VisibleIndex As Integer = 3
    ''' <summary>
    ''' Decremented before each non-header row, so generated PlanItemIds run -5, -6, and so on,
    ''' below the parent ids -1 to -4 that this form uses for types.
    ''' </summary>
    Dim Count As Integer = -4
    ''' <summary>
    ''' Decremented before each item added through the dialog, so new items get -4, -5, and so on; a
    ''' negative id tells AddRow the item is new.
    ''' </summary>
    Dim varOriginalPlanItemId As Integer = -3
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        ' Applies right-to-left layout to the form and also to the General tab.
        SetRTL(Me)
        SetRTL(Me.tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
    End Sub

    ''' <summary>
    ''' The button is disabled after one build because a second BuildTable would append a duplicate
    ''' set of month columns.
    ''' </summary>
    Private Sub btnBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.Click
        BuildTable()
        Loading = False
        btnBuild.Enabled = False
    End Sub

    ''' <summary>
    ''' Creates one unbound column per month plus a Total column bound to RowTotal. On a loading
    ''' build it also creates header, item, subtotal and grand-total rows in that order, computes
    ''' their values and binds lst to the grid.
    ''' </summary>
    Private Sub BuildTable()
        ' DateDiff counts whole month boundaries, so the loop runs intDiff + 1 times; for Jan 1 to
        ' Dec 31 it returns 11 and the loop makes 12 columns.
        Dim intDiff As Integer = DateDiff(DateInterval.Month, dtpFromMonth.DateTime, dtpToMonth.DateTime)
        Dim loopDate As Date = dtpFromMonth.DateTime
        Dim colName As String = ""
        For i As Integer = 0 To intDiff Step 1
            ' Names take the form col<year>_<month> with no zero padding, such as col<year>_3; the
            ' unbound-data handler parses the year and month back out of this name.
            colName = "col" & loopDate.Year.ToString & "_" & loopDate.Month
            AddColumn(colName, MonthName(loopDate.Month, True), "", UnboundColumnType.Integer, 50)
            loopDate = DateAdd(DateInterval.Month, 1, loopDate)
        Next
        AddColumn("colTotal", "Total", "RowTotal", UnboundColumnType.Bound)
        colItemName.Width = 200
        colValueTypeName.Width = 75
        If Loading Then
            Dim lookupList As List(Of Lookup) = Lookups.GetLookupDataList(LookupTypeEnum.BusinessPlanType, False, "", True, -1, -1, "")
            For Each row In lookupList
                ' Header ids are the negated lookup ids, so items whose TypeId is -1, -2 or -3
                ' become children of the matching type header.
                AddRow(row.LookupName, -row.LookupId, BusinessPlanItemRowType.Header)
            Next
            ' Item rows must exist before AddSubTotals, so the total rows follow them in lst. The
            ' subtotals must be computed before the grand totals, because the grand totals sum the
            ' subtotal rows.
            Me.CopyFromObjToList()
            Me.AddSubTotals(-1)
            Me.AddSubTotals(-2)
            Me.AddSubTotals(-3)
            Me.CalculateSubTotals()
            Me.AddGrandTotals()
            Me.CalculateGrandTotals()
            ' PlanItemId/TypeId make the tree, and RowType picks the node image.
            With trvData
                .KeyFieldName = "PlanItemId"
                .ParentFieldName = "TypeId"
                .ImageIndexFieldName = "RowType"
                .DataSource = lst
            End With
            trvData.ExpandAll()
        End If
    End Sub

    ''' <summary>
    ''' Adds a month or total column and marks it with Tag 1 so that BindDataRow can remove exactly
    ''' these columns before rebuilding. An omitted width (0) or colour (Color.Empty) leaves the
    ''' designer default.
    ''' </summary>
    Private Sub AddColumn(ByVal Name As String, ByVal Caption As String, ByVal FieldName As String, ByVal dType As UnboundColumnType, Optional ByVal colWidth As Integer = Nothing, Optional ByVal bgColor As Color = Nothing)
        Dim column As New DevExpress.XtraTreeList.Columns.TreeListColumn
        column.Name = Name
        column.Caption = Caption
        column.Visible = True
        column.VisibleIndex = VisibleIndex
        column.OptionsColumn.AllowEdit = True
        ' For an unbound column the field name is set to the column name, which is how the
        ' CustomUnboundColumnData handler reads the month from e.Column.Name.
        If FieldName = "" Then
            column.UnboundType = dType
            column.FieldName = Name
        Else
            column.FieldName = FieldName
        End If
        If colWidth <> 0 Then column.Width = colWidth
        If bgColor <> Nothing Then column.AppearanceCell.BackColor = bgColor
        column.OptionsColumn.AllowSort = False
        column.Tag = 1
        ' Total is computed per row, so it is shown shaded and cannot be edited.
        If Name = "colTotal" Then
            column.AppearanceCell.BackColor = Color.WhiteSmoke
            column.OptionsColumn.AllowEdit = False
        End If
        column.FormatAsDecimal(False, True, -1)
        trvData.Columns.Add(column)
        VisibleIndex += 1
    End Sub

    ''' <summary>
    ''' Appends one grid row. Header rows use TypeId as their own key and have no month entries;
    ''' every other row gets a fresh negative key and one month entry per month from From to To
    ''' inclusive.
    ''' </summary>
    Private Sub AddRow(ByVal ItemName As String, ByVal TypeId As Integer, ByVal RowType As BusinessPlanItemRowType, Optional ByVal ValueTypeName As String = "", Optional ByVal OriginalPlanItemId As Integer = -1, Optional ByVal DimensionId As Integer = -1, Optional ByVal DimensionValueId As Integer = -1, Optional ByVal AccountId As Integer = -1)
        Dim id As Integer
        If RowType = BusinessPlanItemRowType.Header Then id = TypeId Else id = System.Threading.Interlocked.Decrement(Count)
        Dim row As New BusinessPlanItem With {.PlanItemId = id, .PlanId = -1, .ItemName = ItemName, .ValueTypeName = ValueTypeName, .TypeId = TypeId,
                                              .DimensionId = DimensionId, .DimensionValueId = DimensionValueId, .RowType = RowType, .RowTypeId = RowType, .OriginalPlanItemId = OriginalPlanItemId,
                                              .AccountId = AccountId}
        Dim colDate As Date = dtpFromMonth.DateTime
        ' Each entry's ItemMonth is From plus i months. The cell handler looks entries up by exact
        ' equality with the first day of the month, so From must fall on the first of a month at
        ' midnight for cells to find their entry.
        If RowType <> BusinessPlanItemRowType.Header Then
            For i As Integer = 0 To DateDiff(DateInterval.Month, dtpFromMonth.DateTime, dtpToMonth.DateTime) Step 1
                Dim row2 As New BusinessPlanItemMonth With {.ItemMonth = colDate}
                row.SubItems.Add(row2)
                colDate = colDate.AddMonths(1)
            Next
        End If
        lst.Add(row)
        ' Only a new item's Cost row is added to obj.Items, and it is the same object as the grid
        ' row. Loaded items, which carry their service PlanItemId, are already in obj.Items.
        If OriginalPlanItemId < 0 AndAlso RowType = BusinessPlanItemRowType.Cost Then obj.Items.Add(row)
    End Sub

    ''' <summary>
    ''' Adds a new item from the dialog as a Sales row and a Cost row under the chosen type's
    ''' header, then rebuilds that type's total rows and recomputes every total.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim DetailsFrm As New BusinessPlanItemFrm
        If DetailsFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ItemName = DetailsFrm.txtItemName.Text
            Dim TypeId As Integer = DetailsFrm.rdoType.EditValue
            Dim DimensionId As Integer = DetailsFrm.ddlDimension.EditValue
            Dim DimensionValueId = DetailsFrm.qbDimensionValue.EditValue
            Dim AccountId = DetailsFrm.qbAccountNo.EditValue
            ' Both rows of the new item share this id, which later pairs them for editing, copying
            ' and deleting.
            varOriginalPlanItemId -= 1
            ' Types 1 and 2 label the sales line "Sales", while type 3 labels it "Revenue"; any
            ' other type adds no rows.
            Select Case TypeId
                Case 1, 2
                    AddRow(ItemName, -TypeId, BusinessPlanItemRowType.Sales, "Sales", varOriginalPlanItemId, DimensionId, DimensionValueId, AccountId)
                    AddRow(ItemName, -TypeId, BusinessPlanItemRowType.Cost, "Cost", varOriginalPlanItemId, DimensionId, DimensionValueId, AccountId)
                Case 3
                    AddRow(ItemName, -TypeId, BusinessPlanItemRowType.Sales, "Revenue", varOriginalPlanItemId, DimensionId, DimensionValueId, AccountId)
                    AddRow(ItemName, -TypeId, BusinessPlanItemRowType.Cost, "Cost", varOriginalPlanItemId, DimensionId, DimensionValueId, AccountId)
            End Select
            ' Removing and re-adding the type's total rows puts them after the new item rows in
            ' lst. The new total rows start at zero, so the recalculation that follows is
            ' required.
            AddSubTotals(-TypeId)
            CalculateSubTotals()
            CalculateGrandTotals()
            trvData.ExpandAll()
        End If

    End Sub

    ''' <summary>
    ''' Replaces a type's summary rows: Total Sales, Total Cost, Revenue and Profit (%). Type -3
    ''' gets only the two totals, labelled Total Revenue and Total Cost, because it has no revenue
    ''' or profit rows.
    ''' </summary>
    Private Sub AddSubTotals(ByVal TypeId As Integer)
        lst.RemoveAll(Function(x) x.TypeId = TypeId And (x.RowType = BusinessPlanItemRowType.TotalCost Or x.RowType = BusinessPlanItemRowType.TotalSales Or x.RowType = BusinessPlanItemRowType.Revenue Or x.RowType = BusinessPlanItemRowType.Profit))
        If TypeId <> -3 Then
            AddRow("", TypeId, BusinessPlanItemRowType.TotalSales, "Total Sales")
            AddRow("", TypeId, BusinessPlanItemRowType.TotalCost, "Total Cost")
            AddRow("", TypeId, BusinessPlanItemRowType.Revenue, "Revenue")
            AddRow("", TypeId, BusinessPlanItemRowType.Profit, "Profit (%)")
        Else
            AddRow("", TypeId, BusinessPlanItemRowType.TotalSales, "Total Revenue")
            AddRow("", TypeId, BusinessPlanItemRowType.TotalCost, "Total Cost")
        End If
        trvData.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Recomputes every month for the three types, then the Total-column profit for types 1 and 2.
    ''' Type 3 is skipped because it has no Profit row.
    ''' </summary>
    Private Sub CalculateSubTotals()
        Try
            Dim intDiff As Integer = DateDiff(DateInterval.Month, dtpFromMonth.DateTime, dtpToMonth.DateTime)
            Dim loopDate As Date = dtpFromMonth.DateTime
            For i As Integer = 0 To intDiff Step 1
                CalculateSubTotal(loopDate, 1)
                CalculateSubTotal(loopDate, 2)
                CalculateSubTotal(loopDate, 3)
                loopDate = DateAdd(DateInterval.Month, 1, loopDate)
            Next
            CalculateProfits(1)
            CalculateProfits(2)
            trvData.RefreshDataSource()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sets one month's subtotal rows for one type, where TypeId is positive and the header id is
    ''' -TypeId. Cost and Sales are each summed across both the Sales and Cost rows of that type.
    ''' </summary>
    Private Sub CalculateSubTotal(ByVal BPMonth As Date, ByVal TypeId As Integer)
        Try
            ' Collects that month's entries from every Sales and Cost row of the type, ready to be
            ' summed.
            Dim mlst = lst.Where(Function(y) y.TypeId = -TypeId AndAlso (y.RowType = BusinessPlanItemRowType.Cost OrElse y.RowType = BusinessPlanItemRowType.Sales)).SelectMany(Function(x) x.SubItems).Where(Function(z) z.ItemMonth = BPMonth).ToList
            Dim sumCost As Decimal
            Dim sumSales As Decimal
            Dim row As BusinessPlanItem
            row = lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.TotalCost)
            ' A type whose total rows were never added has no TotalCost row, and the whole update
            ' is skipped for it.
            If row IsNot Nothing Then
                sumCost = mlst.Sum(Function(y) y.Cost)
                row.SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = sumCost
                sumSales = mlst.Sum(Function(y) y.Sales)
                lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.TotalSales).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Sales = sumSales
                If TypeId <> 3 Then
                    ' The Revenue and Profit rows keep their values in the Cost field, which is
                    ' the field the unbound handler reads for them.
                    lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.Revenue).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = sumSales - sumCost
                    If sumCost <> 0 Then
                        ' Markup over cost in whole percent; for sales 150 and cost 100 this gives
                        ' (50 / 100) * 100 = 50. Format rounds the result to a whole number before
                        ' it is stored.
                        lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.Profit).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = Format(((sumSales - sumCost) / sumCost) * 100, "###,##0")
                    Else
                        lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.Profit).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = 0
                    End If
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Grand-total rows use -4 as their TypeId, so they are placed under the row whose key is -4.
    ''' </summary>
    Private Sub AddGrandTotals()
        AddRow("Grand Total Sales", -4, BusinessPlanItemRowType.GrandTotalSales)
        AddRow("Grand Total Cost", -4, BusinessPlanItemRowType.GrandTotalCost)
        AddRow("Grand Revenue", -4, BusinessPlanItemRowType.GrandRevenue)
        AddRow("Grand Profit (%)", -4, BusinessPlanItemRowType.GrandProfit)
    End Sub

    ''' <summary>
    ''' Recomputes the grand-total rows for every month in the range, then the grand profit on the
    ''' Total column.
    ''' </summary>
    Private Sub CalculateGrandTotals()

        Try
            Dim intDiff As Integer = DateDiff(DateInterval.Month, dtpFromMonth.DateTime, dtpToMonth.DateTime)
            Dim loopDate As Date = dtpFromMonth.DateTime
            For i As Integer = 0 To intDiff Step 1
                CalculateGrandTotal(loopDate)
                CalculateGrandTotal(loopDate)
                CalculateGrandTotal(loopDate)
                loopDate = DateAdd(DateInterval.Month, 1, loopDate)
            Next
            CalculateGrandProfit()
            trvData.RefreshDataSource()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Sums one month across every type's TotalCost and TotalSales rows, so the subtotals for that
    ''' month must already be current. Writes the grand sales and cost, the grand revenue (sales
    ''' minus cost) and the grand profit percentage, with 0 when cost is 0.
    ''' </summary>
    Private Sub CalculateGrandTotal(ByVal BPMonth As Date)
        Dim mlst = lst.Where(Function(y) y.RowType = BusinessPlanItemRowType.TotalCost OrElse y.RowType = BusinessPlanItemRowType.TotalSales).SelectMany(Function(x) x.SubItems).Where(Function(z) z.ItemMonth = BPMonth).ToList
        Dim sumCost As Decimal
        Dim sumSales As Decimal
        Dim row As BusinessPlanItem
        row = lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandTotalCost)
        If row IsNot Nothing Then
            sumCost = mlst.Sum(Function(y) y.Cost)
            row.SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = sumCost
            sumSales = mlst.Sum(Function(y) y.Sales)
            lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandTotalSales).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Sales = sumSales
            lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandRevenue).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = sumSales - sumCost
            If sumCost <> 0 Then
                lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandProfit).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = Format(((sumSales - sumCost) / sumCost) * 100, "###,##0")
            Else
                lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandProfit).SubItems.Find(Function(z) z.ItemMonth = BPMonth).Cost = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works on RowTotal of the TotalSales and TotalCost rows of the type. Zero cost gives 0.
    ''' </summary>
    Private Sub CalculateProfits(ByVal TypeId As Integer)
        Dim Revenue = lst.Find(Function(x) x.TypeId = -TypeId AndAlso x.RowType = BusinessPlanItemRowType.TotalSales)
        Dim Cost = lst.Find(Function(x) x.TypeId = -TypeId AndAlso x.RowType = BusinessPlanItemRowType.TotalCost)
        If TypeId <> 3 AndAlso Revenue IsNot Nothing AndAlso Cost IsNot Nothing Then
            If Cost.RowTotal <> 0 Then
                ' The result is rounded to a whole percent by the "###,##0" format.
                lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.Profit).RowTotal = Format(((Revenue.RowTotal - Cost.RowTotal) / Cost.RowTotal) * 100, "###,##0")
            Else
                lst.Find(Function(x) x.TypeId = -TypeId And x.RowType = BusinessPlanItemRowType.Profit).RowTotal = 0
            End If
        End If
    End Sub

    Private Sub CalculateGrandProfit()
        Dim Revenue = lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandTotalSales)
        Dim Cost = lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandTotalCost)
        If Revenue IsNot Nothing AndAlso Cost IsNot Nothing Then
            If Cost.RowTotal <> 0 Then
                ' Unlike the per-type profit, this keeps up to two decimals; sales 400 against
                ' cost 300 gives 33.33.
                lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandProfit).RowTotal = Format(((Revenue.RowTotal - Cost.RowTotal) / Cost.RowTotal) * 100, "###,##0.##")
            Else
                lst.Find(Function(x) x.RowType = BusinessPlanItemRowType.GrandProfit).RowTotal = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Supplies and stores values for the month columns. Sales-type rows map to the Sales field,
    ''' cost-type, revenue and profit rows map to the Cost field, and only Sales, Cost and their
    ''' totals accept writes.
    ''' </summary>
    Private Sub trvData_CustomUnboundColumnData(sender As System.Object, e As DevExpress.XtraTreeList.TreeListCustomColumnDataEventArgs) Handles trvData.CustomUnboundColumnData
        If lst.Count > 0 Then
            ' "col<year>_3" becomes year and "3". A name whose first part is not numeric is
            ' ignored by the IsNumeric test.
            Dim arr = e.Column.Name.Replace("col", "").Split("_")
            If IsNumeric(arr(0)) Then
                Dim itemMonth As Date = New DateTime(arr(0), arr(1), 1)
                Dim row As BusinessPlanItem = e.Row
                If row IsNot Nothing Then
                    ' Header rows have no month entries, so this is Nothing for them; headers
                    ' match none of the branches below, so it is never used.
                    Dim rowsubitem As BusinessPlanItemMonth = row.SubItems.Find(Function(x) x.ItemMonth = itemMonth)
                    If row.RowType = BusinessPlanItemRowType.Cost OrElse row.RowType = BusinessPlanItemRowType.TotalCost OrElse row.RowType = BusinessPlanItemRowType.GrandTotalCost Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Cost
                        Else
                            ' A write recomputes only the edited month's subtotal and grand total,
                            ' then the Total-column profits. Negating the row's TypeId turns
                            ' header id -1 into type 1; for type 3, CalculateProfits does nothing.
                            rowsubitem.Cost = e.Value
                            CalculateSubTotal(itemMonth, -row.TypeId)
                            CalculateGrandTotal(itemMonth)
                            CalculateProfits(-row.TypeId)
                            CalculateGrandProfit()
                        End If
                    ElseIf row.RowType = BusinessPlanItemRowType.Sales OrElse row.RowType = BusinessPlanItemRowType.TotalSales OrElse row.RowType = BusinessPlanItemRowType.GrandTotalSales Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Sales
                        Else
                            rowsubitem.Sales = e.Value
                            CalculateSubTotal(itemMonth, -row.TypeId)
                            CalculateGrandTotal(itemMonth)
                            CalculateProfits(-row.TypeId)
                            CalculateGrandProfit()
                        End If
                    ElseIf row.RowType = BusinessPlanItemRowType.Revenue Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Cost
                        End If
                    ElseIf row.RowType = BusinessPlanItemRowType.Profit Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Cost
                        End If
                    ElseIf row.RowType = BusinessPlanItemRowType.GrandRevenue Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Cost
                        End If
                    ElseIf row.RowType = BusinessPlanItemRowType.GrandProfit Then
                        If e.IsGetData Then
                            e.Value = rowsubitem.Cost
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An edit is allowed only when obj.Items holds an item with the focused row's
    ''' OriginalPlanItemId whose RowType is Sales or Cost. Header and total rows carry the default
    ''' -1 from AddRow.
    ''' </summary>
    Private Sub trvData_ShowingEditor(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles trvData.ShowingEditor
        Try
            Dim OriginalPlanItemId As Integer = CType(trvData.FocusedNode.GetValue("OriginalPlanItemId"), Integer)
            Dim row As BusinessPlanItem = obj.Items.Find(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
            If IsNothing(row) OrElse Not (row.RowType = BusinessPlanItemRowType.Sales OrElse row.RowType = BusinessPlanItemRowType.Cost) Then
                e.Cancel = True
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid's month values back into obj.Items before saving, pairing each item with its
    ''' Cost and Sales rows through OriginalPlanItemId and matching entries by ItemMonth. A new
    ''' item's obj entry is its own Cost row.
    ''' </summary>
    Private Sub CopyFromListToObj()
        For Each objrow In obj.Items
            Dim CostRow = lst.Find(Function(x) x.OriginalPlanItemId = objrow.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Cost)
            Dim SalesRow = lst.Find(Function(x) x.OriginalPlanItemId = objrow.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Sales)
            For Each itm In objrow.SubItems
                itm.Cost = CostRow.SubItems.Find(Function(x) x.ItemMonth = itm.ItemMonth).Cost
                If SalesRow IsNot Nothing Then
                    itm.Sales = SalesRow.SubItems.Find(Function(x) x.ItemMonth = itm.ItemMonth).Sales
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Expands each loaded item into a Sales row and a Cost row under the item's own TypeId, which
    ''' must already be a header id such as -1, and copies its month values in.
    ''' </summary>
    Private Sub CopyFromObjToList()
        For Each objrow In obj.Items
            Dim BudgetRow As BusinessPlanItem = objrow
            If BudgetRow.TypeId = -3 Then
                AddRow(BudgetRow.ItemName, BudgetRow.TypeId, BusinessPlanItemRowType.Sales, "Revenue", BudgetRow.PlanItemId, BudgetRow.DimensionId, BudgetRow.DimensionValueId, BudgetRow.AccountId)
            Else
                AddRow(BudgetRow.ItemName, BudgetRow.TypeId, BusinessPlanItemRowType.Sales, "Sales", BudgetRow.PlanItemId, BudgetRow.DimensionId, BudgetRow.DimensionValueId, BudgetRow.AccountId)
            End If
            AddRow(BudgetRow.ItemName, BudgetRow.TypeId, BusinessPlanItemRowType.Cost, "Cost", BudgetRow.PlanItemId, BudgetRow.DimensionId, BudgetRow.DimensionValueId, BudgetRow.AccountId)
            BudgetRow = Nothing
            ' The new rows take the item's PlanItemId as their OriginalPlanItemId, so this lookup
            ' finds them only when the loaded item's OriginalPlanItemId equals its PlanItemId.
            Dim CostRow = lst.Find(Function(x) x.OriginalPlanItemId = objrow.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Cost)
            Dim SalesRow = lst.Find(Function(x) x.OriginalPlanItemId = objrow.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Sales)
            For Each itm In objrow.SubItems
                ' Months stored on the item but outside the From–To range have no grid entry and
                ' are left out.
                If CostRow IsNot Nothing AndAlso CostRow.SubItems.Exists(Function(x) x.ItemMonth = itm.ItemMonth) Then
                    CostRow.SubItems.Find(Function(x) x.ItemMonth = itm.ItemMonth).Cost = itm.Cost
                End If
                If SalesRow IsNot Nothing AndAlso SalesRow.SubItems.Exists(Function(x) x.ItemMonth = itm.ItemMonth) Then
                    SalesRow.SubItems.Find(Function(x) x.ItemMonth = itm.ItemMonth).Sales = itm.Sales
                End If
            Next
        Next
        trvData.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Opens the item dialog for the focused Sales or Cost row and copies the edited name,
    ''' dimension, dimension value and account to the obj item and to the grid rows.
    ''' </summary>
    Private Sub trvData_DoubleClick(sender As System.Object, e As System.EventArgs) Handles trvData.DoubleClick
        Try
            If trvData.FocusedNode IsNot Nothing Then
                Dim OriginalPlanItemId As Integer = CType(trvData.FocusedNode.GetValue("OriginalPlanItemId"), Integer)
                ' Takes the first row with this id. Header and total rows share -1, and the first
                ' of those in lst is a header, so the RowType test turns them away.
                Dim row As BusinessPlanItem = lst.Find(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
                If row.RowType = BusinessPlanItemRowType.Cost OrElse row.RowType = BusinessPlanItemRowType.Sales Then
                    Dim dia As New BusinessPlanItemFrm
                    dia.txtItemName.Text = row.ItemName
                    dia.ItemTypeId = -row.TypeId
                    dia.DimensionId = row.DimensionId
                    dia.DimensionValueId = row.DimensionValueId
                    dia.AccountId = row.AccountId
                    If dia.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' For a new item this is the same object as its Cost row.
                        Dim objrow = obj.Items.Find(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
                        objrow.ItemName = dia.txtItemName.Text
                        objrow.DimensionId = dia.ddlDimension.EditValue
                        objrow.DimensionValueId = dia.qbDimensionValue.EditValue
                        objrow.AccountId = dia.qbAccountNo.EditValue
                        Dim lstrow = lst.Find(Function(x) x.OriginalPlanItemId = row.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Cost)
                        lstrow.ItemName = dia.txtItemName.Text
                        lstrow.DimensionId = dia.ddlDimension.EditValue
                        lstrow.DimensionValueId = dia.qbDimensionValue.EditValue
                        lstrow.AccountId = dia.qbAccountNo.EditValue
                        If row.TypeId <> -3 Then
                            Dim lstrow2 = lst.Find(Function(x) x.OriginalPlanItemId = row.OriginalPlanItemId AndAlso x.RowType = BusinessPlanItemRowType.Sales)
                            lstrow2.ItemName = dia.txtItemName.Text
                            lstrow2.DimensionId = dia.ddlDimension.EditValue
                            lstrow2.DimensionValueId = dia.qbDimensionValue.EditValue
                            lstrow2.AccountId = dia.qbAccountNo.EditValue
                        End If
                        trvData.RefreshDataSource()
                    End If
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, removes both grid rows of the focused item and its entry in obj.Items,
    ''' all matched on OriginalPlanItemId.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Try
            If trvData.FocusedNode IsNot Nothing Then
                Dim OriginalPlanItemId As Integer = CType(trvData.FocusedNode.GetValue("OriginalPlanItemId"), Integer)
                Dim lstrow = lst.Find(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
                If lstrow.RowType = BusinessPlanItemRowType.Cost OrElse lstrow.RowType = BusinessPlanItemRowType.Sales Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(Res.GetRes("SureToDelete", ""), lstrow.ItemName), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' Removes both rows of the pair because the Sales and Cost rows share the
                        ' OriginalPlanItemId.
                        lst.RemoveAll(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
                        obj.Items.RemoveAll(Function(x) x.OriginalPlanItemId = OriginalPlanItemId)
                        trvData.RefreshDataSource()
                    End If
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Passes the plan range, the actuals cut-off month and the P&amp;L option to the actuals
    ''' control, then reloads it.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        With BusinessPlanActualCtrl21
            .WithPL = chkShowPL.Checked
            .FromDate = dtpFromMonth.DateTime
            .ToDate = dtpToMonth.DateTime
            .ActualTillMonth = dtpActualTillMonth.DateTime
            ._RecordId = _RecordId
            .BindData()
        End With
    End Sub

    ''' <summary>
    ''' Shows the option group that belongs to the selected tab, either plan or actual.
    ''' </summary>
    Private Sub tabMain_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabMain.SelectedPageChanged
        Dim tabName As String = tabMain.SelectedTabPage.Name
        Select Case tabName
            Case tabPlan.Name
                grpPlan.Visible = True
                grpActual.Visible = False
            Case tabActual.Name
                grpPlan.Visible = False
                grpActual.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Links the details bar to the list control and sets defaults. The range is the current year
    ''' from Jan 1 to Dec 31, whose first-of-month start fits the month matching that AddRow relies
    ''' on.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            dtpFromMonth.EditValue = New Date(Today.Year, 1, 1)
            dtpToMonth.EditValue = New Date(Today.Year, 12, 31)
            SetReqField(txtName)
            dtpActualTillMonth.DateTime = Today
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the plan for _RecordId from the service and rebuilds the grid from scratch: it clears
    ''' lst, drops the generated columns, resets the column position and runs a loading build.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using proxy As New WCFReference.WCFServiceProvider
                    obj = proxy.channel.BusinessPlanRow(_RecordId)
                End Using
                If obj IsNot Nothing Then
                    btnBuild.Enabled = False
                    txtName.Text = obj.PlanName
                    dtpFromMonth.DateTime = obj.FromMonth
                    dtpToMonth.DateTime = obj.ToMonth
                    ' The item with OriginalPlanItemId -1000 is taken out of obj.Items, so it gets
                    ' no grid rows and is not in what Save sends back; if it is absent, Remove
                    ' does nothing.
                    Dim VoucherRow = obj.Items.Find(Function(x) x.OriginalPlanItemId = -1000)
                    obj.Items.Remove(VoucherRow)
                    lst.Clear()
                    ' Looping backwards keeps the indices of columns not yet visited valid while
                    ' columns are removed.
                    For i As Integer = trvData.Columns.Count - 1 To 0 Step -1
                        If Equals(trvData.Columns(i).Tag, 1) Then trvData.Columns.RemoveAt(i)
                    Next
                    VisibleIndex = 3
                    Loading = True
                    BuildTable()
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.PlanName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and the service call completes. Any exception is
    ''' shown and gives False.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            ' Closing the editor first pushes a pending cell edit through the unbound handler into
            ' lst, so the copy to obj includes it.
            trvData.CloseEditor()
            trvData.EndCurrentEdit()
            CopyFromListToObj()
            If Not IsValidForm() Then Return False
            obj.PlanId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.PlanName = txtName.Text
            obj.FromMonth = dtpFromMonth.DateTime
            obj.ToMonth = dtpToMonth.DateTime
            Using proxy As New WCFReference.WCFServiceProvider
                ' The returned id is kept, so later saves target the same plan.
                _RecordId = proxy.channel.BusinessPlanSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The plan name is the only required field.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Defaults are set before BindDataRow, which overwrites the range with the stored plan's
    ''' months.
    ''' </summary>
    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Save-and-new clears only the id, name and caption; obj, lst and the grid keep their
        ' contents, so the next save sends the same items with PlanId -1.
        If e.Succeded = True And e.SaveAndNew = True Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    ''' <summary>
    ''' Exports the tree of the visible tab, naming the file after the plan with a _Planned or
    ''' _Actual suffix.
    ''' </summary>
    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Dim tabName As String = tabMain.SelectedTabPage.Name
        Select Case tabName
            Case tabPlan.Name
                trvData.ExportToExcel(txtName.Text & "_Planned")
            Case tabActual.Name
                BusinessPlanActualCtrl21.trvData.ExportToExcel(txtName.Text & "_Actual")
        End Select
    End Sub

    ''' <summary>
    ''' Expands the tree on the current tab; collapse below works the same way.
    ''' </summary>
    Private Sub btnExpand_Click(sender As System.Object, e As System.EventArgs) Handles btnExpand.Click
        Dim tabName As String = tabMain.SelectedTabPage.Name
        Select Case tabName
            Case tabPlan.Name
                trvData.ExpandAll()
            Case tabActual.Name
                BusinessPlanActualCtrl21.trvData.ExpandAll()
        End Select
    End Sub

    Private Sub btnCollapse_Click(sender As System.Object, e As System.EventArgs) Handles btnCollapse.Click
        Dim tabName As String = tabMain.SelectedTabPage.Name
        Select Case tabName
            Case tabPlan.Name
                trvData.CollapseAll()
            Case tabActual.Name
                BusinessPlanActualCtrl21.trvData.CollapseAll()
        End Select
    End Sub
End Class
