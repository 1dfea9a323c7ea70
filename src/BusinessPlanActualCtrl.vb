' Shows a business plan as a DevExpress tree grid with one column per month from FromDate to
' ToDate, plus a total column. BindData fetches the plan through the WCF service, and BuildTable
' turns its items into Sales and Cost rows under lookup parent rows. It then adds per-type
' subtotal rows and, when WithPL is set, grand total rows, and fills their monthly figures in that
' order. The rows live in the shared list lst as the grid's data source. The
' CustomUnboundColumnData handler reads each month cell from the row's SubItems entry for that
' month.
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Data

Public Class BusinessPlanActualCtrl2

    ''' <summary>
    ''' Record id passed to the service's BusinessPlanRow call in BindData; it stays -1 until the
    ''' host sets it.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public FromDate As DateTime
    Public ToDate As DateTime
    ''' <summary>Whether the grand totals (sales, cost, revenue, profit %) are shown.</summary>
    Public WithPL As Boolean
    ''' <summary>
    ''' Month columns whose first day is on or before this value are painted as actual months by
    ''' HighlightColumns.
    ''' </summary>
    Public ActualTillMonth As DateTime
    ''' <summary>
    ''' Plan returned by the service; its Items are the source rows that CopyFromObjToList copies
    ''' into the grid list.
    ''' </summary>
    Private obj As New Model.Finance.BusinessPlan
    ''' <summary>
    ''' Grid data source, cleared and rebuilt on every BuildTable; each entry is one tree row with a
    ''' monthly SubItems list.
    ''' </summary>
    Private lst As New List(Of Model.Finance.BusinessPlanItem)

#Region "Bind Table"
    ''' <summary>
    ''' FromDate, ToDate, WithPL and ActualTillMonth must be set before the first call, since the
    ''' month columns are created only once. Any exception from the fetch or the build is shown as a
    ''' message and leaves the grid as far as it got.
    ''' </summary>
    Public Sub BindData()
        Try
            Using channel As New WCFReference.WCFServiceProvider
                obj = channel.channel.BusinessPlanRow(_RecordId)
            End Using
            ' Highlighting runs after the build because the month columns only exist once
            ' BuildTable has added them.
            BuildTable()
            HighlightColumns()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Highlighting Actual Columns
    ''' </summary>
    Private Sub HighlightColumns()
        Dim col As TreeListColumn
        Dim YM() As String
        ' Only columns tagged 1 by AddColumn are checked; "colTotal" parses to "Total", which is
        ' not numeric, so it keeps its own colour.
        For i = 0 To trvData.Columns.Count - 1
            col = trvData.Columns(i)
            If CStr(col.Tag) = "1" Then
                YM = col.Name.Replace("col", "").Split("_"c)
                If IsNumeric(YM(0)) Then
                    ' A column counts as actual when the first day of its month is on or before
                    ' ActualTillMonth, so a value inside a month marks that whole month as actual.
                    If New Date(CInt(YM(0)), CInt(YM(1)), 1) <= ActualTillMonth Then
                        col.AppearanceCell.BackColor = Color.Khaki
                    Else
                        col.AppearanceCell.BackColor = Color.White
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Guards the one-time column creation in BuildTable, so later rebuilds only replace the rows.
    ''' </summary>
    Dim Loading As Boolean = True

    ''' <summary>
    ''' Visible position for the next generated column; generated columns are placed from index 3 on
    ''' and each AddColumn call moves it up by one.
    ''' </summary>
    Private VisibleIndex As Integer = 3
    ''' <summary>
    ''' Seed for the keys of non-parent rows; AddRow decrements it before use, so the first key is
    ''' -5. It is never reset, so keys stay unique across rebuilds.
    ''' </summary>
    Private Count As Integer = -4
    ''' <summary>
    ''' Building the Table and Add Columns, Rows and Calculate
    ''' </summary>
    Private Sub BuildTable()
        If Loading Then
            ' DateDiff counts month boundaries, so month 1 to month 4 of the same year gives 3,
            ' and the loop from 0 to 3 makes 4 columns, both ends included.
            Dim TotalMonths As Integer = DateDiff(DateInterval.Month, FromDate, ToDate) 'Calculating number of Months
            Dim BPMonth As DateTime = FromDate
            Dim ColumnName As String = ""
            'Adding Columns for each Month based on From and To Date
            For M = 0 To TotalMonths
                ' Month 3 of year Y gives "colY_3", with no leading zero; HighlightColumns and the
                ' unbound handler split this name back into year and month.
                ColumnName = "col" & BPMonth.Year.ToString & "_" & BPMonth.Month
                AddColumn(ColumnName, MonthName(BPMonth.Month, True), "", DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal], 50)
                BPMonth = DateAdd(DateInterval.Month, 1, BPMonth)
            Next
            ' Bound to the row's RowTotal field rather than filled by the unbound handler.
            AddColumn("colTotal", "Total", "RowTotal", DevExpress.XtraTreeList.Data.UnboundColumnType.Bound)
            colItemName.Width = 200
            colValueTypeName.Width = 75
            Loading = False
        End If
        lst.Clear()
        ' The grid is detached before the list is refilled, so it does not read the list while
        ' rows are being added and removed.
        trvData.DataSource = Nothing
        trvData.RefreshDataSource()
        'Looping through the Sales and Finance Type to add row based on the type and its child 
        Dim LookupList As List(Of Model.Common.Lookup) = Lookups.GetLookupDataList(Model.Common.LookupTypeEnum.BusinessPlanSalesType, False, "", True, -1, -1, "")

        ' Inside this loop obj is the lookup, not the plan field of the same name.
        For Each obj As Model.Common.Lookup In LookupList
            ' Each parent row is keyed by the negated lookup id, and item and subtotal rows with
            ' that TypeId hang under it through ParentFieldName.
            AddRow(obj.LookupName, -1 * obj.LookupId, Model.Finance.BusinessPlanItemRowType.Parent)
        Next

        'Copy the plan items to the list
        CopyFromObjToList()

        'Adding Sales SubTotal, Costs SubTotal and Profit Sub Total
        AddSubTotals(-1)
        ' Subtotals for types -1 and -2 get sales, cost, revenue and profit rows, while -3 gets a
        ' single cost total row.
        AddSubTotals(-2)
        AddSubTotals(-3)

        'Calcuating SubTotal for Cell
        CalculateSubTotals()

        'Adding GrandTotal Sales, GrandTotal Costs, GrandTotal Profit (the profit and loss rows, when asked for)
        If WithPL Then
            ' Grand totals come after the subtotal figures because CalculateGrandTotal sums the
            ' subtotal rows.
            AddGrandTotals()

            'Calcuating GrandTotal for Cell
            CalculateGrandTotals()
        End If

        'Binding Data to Grid
        With trvData
            .KeyFieldName = "PlanItemId"
            ' A row's parent is the row whose PlanItemId equals its TypeId, which links the
            ' negative keys from AddRow to the tree.
            .ParentFieldName = "TypeId"
            .ImageIndexFieldName = "RowType"
            .DataSource = lst
        End With
        trvData.ExpandAll()
        trvData.ExpandAll() 'some times not expanding
    End Sub
    ''' <summary>
    ''' Add Column to Grid
    ''' </summary>
    Private Sub AddColumn(ByVal Name As String, ByVal Caption As String, ByVal FieldName As String, ByVal dType As DevExpress.XtraTreeList.Data.UnboundColumnType, Optional ByVal colWidth As Integer = 0, Optional ByVal bgColor As Color = Nothing)
        Dim col As New TreeListColumn With {
            .Name = Name,
            .Caption = Caption,
            .Visible = True,
            .VisibleIndex = VisibleIndex
        }
        col.OptionsColumn.AllowEdit = True
        ' An empty FieldName makes an unbound column whose field name is its own name, and
        ' CustomUnboundColumnData supplies its values; otherwise the column is bound to the named
        ' field.
        If FieldName = "" Then
            col.UnboundType = dType
            col.FieldName = Name
        Else
            col.FieldName = FieldName
        End If
        If colWidth <> 0 Then
            col.Width = colWidth
        End If
        If bgColor <> Nothing Then
            col.AppearanceCell.BackColor = bgColor
        End If
        col.OptionsColumn.AllowEdit = False
        If Name = "colTotal" Then
            col.AppearanceCell.BackColor = Color.WhiteSmoke
        End If
        ' The tag marks generated columns, so HighlightColumns leaves the designer columns alone.
        col.Tag = 1
        col.FormatAsDecimal(False, True, -1)
        trvData.Columns.Add(col)
        VisibleIndex += 1
    End Sub
    ''' <summary>
    ''' Adding Row to List
    ''' </summary>
    ''' <param name="ItemName"></param>
    ''' <param name="TypeId"></param>
    ''' <param name="RowType"></param>
    ''' <param name="ValueTypeName"></param>
    ''' <param name="OriginalPlanItemId"></param>
    ''' <param name="DimensionId"></param>
    ''' <param name="DimensionValueId"></param>
    Private Sub AddRow(ByVal ItemName As String, ByVal TypeId As Integer, ByVal RowType As Model.Finance.BusinessPlanItemRowType, Optional ByVal ValueTypeName As String = "", Optional OriginalPlanItemId As Integer = -1, Optional DimensionId As Integer = -1, Optional DimensionValueId As Integer = -1)
        'Adding a Row
        Dim PId As Integer
        ' Parent rows use their TypeId as key and get no monthly entries. Every other row gets a
        ' fresh negative key from Count and one SubItems entry per month.
        If RowType = Model.Finance.BusinessPlanItemRowType.Parent Then
            PId = TypeId
        Else
            Count -= 1
            PId = Count
        End If
        Dim NewBusinessPlan As New Model.Finance.BusinessPlanItem With {
            .PlanItemId = PId,
            .PlanId = -1,
            .ItemName = ItemName,
            .ValueTypeName = ValueTypeName,
            .TypeId = TypeId,
            .DimensionId = DimensionId,
            .DimensionValueId = DimensionValueId,
            .RowType = RowType,
            .RowTypeId = RowType,
            .OriginalPlanItemId = OriginalPlanItemId
        }

        'Adding Child Column for each Row
        Dim BPMonth As DateTime = FromDate
        If RowType <> Model.Finance.BusinessPlanItemRowType.Parent Then
            Dim TotalMonths As Integer = DateDiff(DateInterval.Month, FromDate, ToDate) 'Calculating number of Months
            For M = 0 To TotalMonths
                ' Entries start at FromDate and step by whole months, so later lookups by
                ' ItemMonth only match values with FromDate's day and time.
                NewBusinessPlan.SubItems.Add(New Model.Finance.BusinessPlanItemMonth With {.ItemMonth = BPMonth})
                BPMonth = BPMonth.AddMonths(1)
            Next
        End If
        lst.Add(NewBusinessPlan)

        ' A cost row whose source item has a negative id other than -1000 is also appended to the
        ' plan object's Items; subtotal rows are never added because their row type is not Cost.
        If OriginalPlanItemId < 0 AndAlso OriginalPlanItemId <> -1000 AndAlso RowType = Model.Finance.BusinessPlanItemRowType.Cost Then
            obj.Items.Add(NewBusinessPlan)
        End If
    End Sub

    ''' <summary>
    ''' Each plan item gives a Sales row, except when its TypeId is -3, and always a Cost row. Its
    ''' monthly Sales and Cost values are then copied into those rows by matching months.
    ''' </summary>
    Private Sub CopyFromObjToList()
        For Each rec In obj.Items
            If rec.TypeId <> -3 Then
                'Adding Row to Grid
                AddRow(rec.ItemName, rec.TypeId, Model.Finance.BusinessPlanItemRowType.Sales, "Sales", rec.PlanItemId, rec.DimensionId, rec.DimensionValueId)
            End If
            'Adding Row to Grid
            AddRow(rec.ItemName, rec.TypeId, Model.Finance.BusinessPlanItemRowType.Cost, "Cost", rec.PlanItemId, rec.DimensionId, rec.DimensionValueId)

            'Copy SubItems
            Dim CNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.OriginalPlanItemId = rec.PlanItemId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Cost)
            ' The new rows are found again by OriginalPlanItemId, so the first row whose original
            ' id matches receives the values.
            Dim SNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.OriginalPlanItemId = rec.PlanItemId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Sales)
            ' A plan month outside FromDate..ToDate finds no entry and the assignment throws,
            ' which BindData catches and shows.
            For Each item In rec.SubItems
                'Copy Cost Data
                CNode.SubItems.Find(Function(x) x.ItemMonth = item.ItemMonth).Cost = item.Cost

                'Copy Sales Data
                If SNode IsNot Nothing Then
                    SNode.SubItems.Find(Function(x) x.ItemMonth = item.ItemMonth).Sales = item.Sales
                End If

            Next
        Next
        trvData.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Adding SubTotal to List, based on TypeId
    ''' </summary>
    ''' <param name="TypeId"></param>
    Private Sub AddSubTotals(ByVal TypeId As Integer)
        ' Existing total rows of the type are removed first, so repeated calls never leave
        ' duplicate total rows.
        lst.RemoveAll(Function(x) x.TypeId = TypeId And
            (x.RowType = Model.Finance.BusinessPlanItemRowType.TotalCost Or
             x.RowType = Model.Finance.BusinessPlanItemRowType.TotalSales Or
             x.RowType = Model.Finance.BusinessPlanItemRowType.Revenue Or
             x.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage)
            )
        If TypeId <> -3 Then
            AddRow("", TypeId, Model.Finance.BusinessPlanItemRowType.TotalSales, "Total Sales")
            AddRow("", TypeId, Model.Finance.BusinessPlanItemRowType.TotalCost, "Total Cost")
            AddRow("", TypeId, Model.Finance.BusinessPlanItemRowType.Revenue, "Revenue")
            AddRow("", TypeId, Model.Finance.BusinessPlanItemRowType.ProfitPercentage, "Profit %")
        Else
            ' Type -3 only gets a cost total, captioned "Total"; CalculateSubTotal fills just its
            ' cost, and the grand cost includes it.
            AddRow("", TypeId, Model.Finance.BusinessPlanItemRowType.TotalCost, "Total")
        End If
        trvData.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Calculating SubTotal Sales, Cost for each month
    ''' </summary>
    Private Sub CalculateSubTotals()
        Try
            ' Walks the same months the columns were built from, filling types 1 to 3 for each
            ' month.
            Dim TotalMonths As Integer = DateDiff(DateInterval.Month, FromDate, ToDate) 'Calculating number of Months
            Dim BPMonth As DateTime = FromDate

            For M = 0 To TotalMonths
                CalculateSubTotal(BPMonth, 1)
                CalculateSubTotal(BPMonth, 2)
                CalculateSubTotal(BPMonth, 3)
                BPMonth = DateAdd(DateInterval.Month, 1, BPMonth)
            Next

            'Calculating Profit %
            CalculateProfits(1)
            ' Profit row totals are set only for types 1 and 2, since type 3 has no profit row.
            CalculateProfits(2)

            'Refresh Data Source
            trvData.RefreshDataSource()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Summing Up the Child Cost based on the TypeId and RowType
    ''' </summary>
    ''' <param name="BPMonth"></param>
    ''' <param name="TypeId"></param>
    Private Sub CalculateSubTotal(ByVal BPMonth As DateTime, ByVal TypeId As Integer)
        Try
            Dim Cost As Decimal, Sales As Decimal 'Holding SubTotal Value for the month
            ' Collects the month's entries from every Sales and Cost row of the type; TypeId is
            ' positive here and rows carry the negated value.
            Dim CList As List(Of Model.Finance.BusinessPlanItemMonth) = lst.Where(Function(x) x.TypeId = -1 * TypeId AndAlso (x.RowType = Model.Finance.BusinessPlanItemRowType.Cost OrElse x.RowType = Model.Finance.BusinessPlanItemRowType.Sales)).SelectMany(Function(x) x.SubItems).Where(Function(y) y.ItemMonth = BPMonth).ToList

            ' When the type has no total cost row, nothing is filled for that month.
            Dim CNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.TotalCost)
            If CNode IsNot Nothing Then
                Cost = CList.Sum(Function(x) x.Cost)
                CNode.SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = Cost
                ' Sales 1000 and cost 800 give revenue 200 and profit (200 / 800) * 100 = 25; both
                ' are stored in the Cost field of their rows, which the unbound handler displays.
                If TypeId <> 3 Then
                    Sales = CList.Sum(Function(x) x.Sales)
                    lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.TotalSales).
                SubItems.Find(Function(x) x.ItemMonth = BPMonth).Sales = Sales

                    'Revenue
                    lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.Revenue) _
                .SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = Sales - Cost
                    'Profit %
                    If Cost <> 0 Then
                        ' A zero cost stores a profit of 0 instead of dividing by zero.
                        lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage) _
                            .SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = Format(((Sales - Cost) / Cost) * 100, "###,##0.##")
                    Else
                        lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage) _
                            .SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = 0
                    End If
                End If
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Adding GrandTotal Sales, GrandTotal Cost, Grand profit to list
    ''' </summary>
    Private Sub AddGrandTotals()
        ' All grand rows share TypeId -4, so they sit together apart from the type subtotals.
        AddRow("Grand Total Sales", -4, Model.Finance.BusinessPlanItemRowType.GrandTotalSales)
        AddRow("Grand Total Cost", -4, Model.Finance.BusinessPlanItemRowType.GrandTotalCost)
        AddRow("Grand Revenue", -4, Model.Finance.BusinessPlanItemRowType.GrandRevenue)
        AddRow("Grand Profit %", -4, Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage)
    End Sub

    ''' <summary>
    ''' Summing Up the SubTotal based on the TypeId and RowType
    ''' </summary>
    Private Sub CalculateGrandTotals()
        Try
            ' An exception from any month skips the remaining months and the grand profit row
            ' total, and is shown as a message.
            Dim TotalMonths As Integer = DateDiff(DateInterval.Month, FromDate, ToDate) 'Calculating number of Months
            Dim BPMonth As DateTime = FromDate
            For M = 0 To TotalMonths
                CalculateGrandTotal(BPMonth)
                CalculateGrandTotal(BPMonth)
                CalculateGrandTotal(BPMonth)
                BPMonth = DateAdd(DateInterval.Month, 1, BPMonth)
            Next
            'Calculating Profit %
            CalculateGrandProfit()
            'Refresh the Data Source
            trvData.RefreshDataSource()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' To calculate each cell in SubTotal Row
    ''' </summary>
    ''' <param name="BPMonth"></param>
    Private Sub CalculateGrandTotal(ByVal BPMonth As DateTime)
        Dim GTCost As Decimal, GTSales As Decimal 'Holding SubTotal Value for the month

        ' Sums the total cost and total sales rows of every type, including the type -3 "Total"
        ' row, into the month's grand figures.
        Dim CList As List(Of Model.Finance.BusinessPlanItemMonth) = lst.Where(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.TotalCost OrElse x.RowType = Model.Finance.BusinessPlanItemRowType.TotalSales).SelectMany(Function(x) x.SubItems).Where(Function(y) y.ItemMonth = BPMonth).ToList

        ' Without the grand rows, which exist only when WithPL is set, nothing is computed.
        Dim CNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalCost)

        If CNode IsNot Nothing Then
            GTCost = CList.Sum(Function(x) x.Cost)
            CNode.SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = GTCost

            ' Grand revenue and grand profit follow the same rules as the subtotals: sales minus
            ' cost, and zero cost gives 0.
            GTSales = CList.Sum(Function(x) x.Sales)
            lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalSales).
               SubItems.Find(Function(x) x.ItemMonth = BPMonth).Sales = GTSales

            'Revenue
            lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandRevenue).
                        SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = GTSales - GTCost
            'Profit %
            If GTCost <> 0 Then
                lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage) _
                        .SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = Format(((GTSales - GTCost) / GTCost) * 100, "###,##0.##")
            Else
                lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage) _
                        .SubItems.Find(Function(x) x.ItemMonth = BPMonth).Cost = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only types 1 and 2 get a profit row total; it comes from the summed RowTotal of all Sales rows
    ''' and all Cost rows of the type, and zero cost gives 0.
    ''' </summary>
    Private Sub CalculateProfits(ByVal TypeId As Integer)
        ' The profit total is set only when the type has at least one Sales row and one Cost row.
        Dim SNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.TypeId = -1 * TypeId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Sales)
        Dim CNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.TypeId = -1 * TypeId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Cost)
        If SNode IsNot Nothing AndAlso CNode IsNot Nothing Then
            Dim SalesTotal As Decimal = CDec(lst.Where(Function(x) x.TypeId = -1 * TypeId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Sales).Sum(Function(x) x.RowTotal))
            Dim CostTotal As Decimal = CDec(lst.Where(Function(x) x.TypeId = -1 * TypeId AndAlso x.RowType = Model.Finance.BusinessPlanItemRowType.Cost).Sum(Function(x) x.RowTotal))
            'RowTotal
            If CostTotal <> 0 Then
                lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage).RowTotal = Format(((SalesTotal - CostTotal) / CostTotal) * 100, "###,##0.##") 'Profit Percentage
            Else
                lst.Find(Function(x) x.TypeId = -1 * TypeId And x.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage).RowTotal = 0 'Profit Percentage
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes the grand profit row total from the RowTotal of the grand sales and grand cost
    ''' rows; a zero grand cost gives 0.
    ''' </summary>
    Private Sub CalculateGrandProfit()
        Dim SNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalSales)
        Dim CNode As Model.Finance.BusinessPlanItem = lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalCost)
        If SNode IsNot Nothing AndAlso CNode IsNot Nothing Then
            'RowTotal
            If CNode.RowTotal <> 0 Then
                lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage).RowTotal = Format(((SNode.RowTotal - CNode.RowTotal) / CNode.RowTotal) * 100, "###,##0.##") 'Profit Percentage
            Else
                lst.Find(Function(x) x.RowType = Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage).RowTotal = 0 'Profit Percentage
            End If
        End If
    End Sub

    Private Sub trvData_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraTreeList.TreeListCustomColumnDataEventArgs) Handles trvData.CustomUnboundColumnData
        ' An empty list means no rows are bound yet, so no cell is filled.
        If lst.Count > 0 Then
            Dim YM() As String = e.Column.Name.Replace("col", "").Split("_"c)
            If IsNumeric(YM(0)) Then
                ' The entry is looked up by the first day of the column's month, so FromDate must
                ' be a month's first day at midnight for the lookup to find one.
                Dim dt As New DateTime(CInt(YM(0)), CInt(YM(1)), 1)
                Dim RN As Model.Finance.BusinessPlanItem = CType(e.Row, Model.Finance.BusinessPlanItem)
                If RN IsNot Nothing Then
                    ' Parent rows have no entries and match no branch below, so their cells stay
                    ' empty.
                    Dim PC As Model.Finance.BusinessPlanItemMonth = RN.SubItems.Find(Function(x) x.ItemMonth = dt)
                    ' Cost rows of every level show the Cost figure, and sales rows show Sales.
                    ' Values are only read, never written back, since edits are switched off.
                    If RN.RowType = Model.Finance.BusinessPlanItemRowType.Cost OrElse RN.RowType = Model.Finance.BusinessPlanItemRowType.TotalCost OrElse RN.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalCost Then
                        If e.IsGetData Then
                            e.Value = PC.Cost
                        End If
                    ElseIf RN.RowType = Model.Finance.BusinessPlanItemRowType.Sales OrElse RN.RowType = Model.Finance.BusinessPlanItemRowType.TotalSales OrElse RN.RowType = Model.Finance.BusinessPlanItemRowType.GrandTotalSales Then
                        If e.IsGetData Then
                            e.Value = PC.Sales
                        End If
                    ElseIf RN.RowType = Model.Finance.BusinessPlanItemRowType.Revenue Then
                        ' Revenue and profit rows keep their computed figure in the Cost field.
                        If e.IsGetData Then
                            e.Value = PC.Cost
                        End If
                    ElseIf RN.RowType = Model.Finance.BusinessPlanItemRowType.ProfitPercentage Then
                        If e.IsGetData Then
                            e.Value = PC.Cost
                        End If
                    ElseIf RN.RowType = Model.Finance.BusinessPlanItemRowType.GrandRevenue Then
                        If e.IsGetData Then
                            e.Value = PC.Cost
                        End If
                    ElseIf RN.RowType = Model.Finance.BusinessPlanItemRowType.GrandProfitPercentage Then
                        If e.IsGetData Then
                            e.Value = PC.Cost
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
