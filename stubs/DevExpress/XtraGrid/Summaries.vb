' Stand-in for DevExpress XtraGrid summaries (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid
    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = If(fieldName, "")
            Me.DisplayFormat = If(displayFormat, "")
        End Sub
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""

        ' The summary of the field over the given rows, as DevExpress computes it (Count counts rows).
        Friend Function Compute(values As IEnumerable(Of Object)) As Object
            Select Case SummaryType
                Case SummaryItemType.Count
                    Return values.Count()
                Case SummaryItemType.Sum, SummaryItemType.Average
                    Dim nums = values.Where(Function(v) IsNumber(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
                    If SummaryType = SummaryItemType.Sum Then Return nums.Sum()
                    Return If(nums.Count = 0, CObj(Nothing), nums.Average())
                Case SummaryItemType.Min, SummaryItemType.Max
                    Dim present = values.Where(Function(v) v IsNot Nothing AndAlso v IsNot DBNull.Value).ToList()
                    If present.Count = 0 Then Return Nothing
                    Dim best = present(0)
                    For Each v In present
                        Dim c = CompareValues(v, best)
                        If (SummaryType = SummaryItemType.Min AndAlso c < 0) OrElse (SummaryType = SummaryItemType.Max AndAlso c > 0) Then best = v
                    Next
                    Return best
            End Select
            ' A Custom summary gives Nothing here, whereas DevExpress fills its value through the
            ' view's CustomSummaryCalculate event.
            Return Nothing
        End Function

        Friend Function FormatValue(value As Object, column As GridColumn) As String
            If SummaryType = SummaryItemType.None OrElse SummaryType = SummaryItemType.Custom Then Return ""
            Dim fmt = DisplayFormat
            If String.IsNullOrEmpty(fmt) Then
                If SummaryType = SummaryItemType.Count Then
                    fmt = "{0}"
                ElseIf column IsNot Nothing AndAlso Not String.IsNullOrEmpty(column.DisplayFormat.FormatString) AndAlso SummaryType <> SummaryItemType.Count Then
                    fmt = If(column.DisplayFormat.FormatString.Contains("{"), column.DisplayFormat.FormatString, "{0:" & column.DisplayFormat.FormatString & "}")
                Else
                    fmt = SummaryType.ToString().ToUpperInvariant() & "={0}"
                End If
            ElseIf Not fmt.Contains("{") Then
                fmt = "{0:" & fmt & "}"
            End If
            Try
                Return String.Format(fmt, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong OrElse TypeOf v Is UShort OrElse TypeOf v Is SByte
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            If a Is DBNull.Value Then a = Nothing
            If b Is DBNull.Value Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing, If(b Is Nothing, 0, -1), 1)
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType)
            MyBase.New(summaryType, "", "")
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            ' The showInGroupColumnFooter argument is dropped here, whereas DevExpress stores it
            ' in ShowInGroupColumnFooter so that the group summary is shown under that column's
            ' footer.
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridSummaryItemCollection
        Inherits CollectionBase
        Implements IEnumerable(Of GridSummaryItem)

        Default Public ReadOnly Property Item(index As Integer) As GridSummaryItem
            Get
                Return CType(List(index), GridSummaryItem)
            End Get
        End Property

        Public Function Add(item As GridSummaryItem) As Integer
            Return List.Add(item)
        End Function

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Private Function GetTypedEnumerator() As IEnumerator(Of GridSummaryItem) Implements IEnumerable(Of GridSummaryItem).GetEnumerator
            Return InnerList.Cast(Of GridSummaryItem)().GetEnumerator()
        End Function
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits GridSummaryItemCollection
        Private ReadOnly _column As GridColumn
        Friend Sub New(column As GridColumn)
            _column = column
        End Sub
        ' An item without a field name sums the column it belongs to.
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim s = CType(value, GridSummaryItem)
            If s.FieldName = "" Then s.FieldName = _column.FieldName
        End Sub
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits GridSummaryItemCollection
    End Class
End Namespace
