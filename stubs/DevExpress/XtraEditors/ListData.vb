' Stand-in for DevExpress data access of list editors and TreeList (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors
    ' Reads rows and field values from the data sources the list editors and TreeList take:
    ' an IEnumerable of records, a DataTable, a DataView or a BindingSource.
    Friend Module ListData

        Public Function Rows(source As Object) As List(Of Object)
            Dim result As New List(Of Object)
            If source Is Nothing Then Return result
            If TypeOf source Is DataSet AndAlso CType(source, DataSet).Tables.Count > 0 Then source = CType(source, DataSet).Tables(0)
            If TypeOf source Is DataTable Then source = CType(source, DataTable).DefaultView
            If TypeOf source Is IListSource AndAlso Not TypeOf source Is IEnumerable Then source = CType(source, IListSource).GetList()
            If TypeOf source Is String OrElse Not TypeOf source Is IEnumerable Then Return result
            For Each r In CType(source, IEnumerable)
                result.Add(r)
            Next
            Return result
        End Function

        Public Function HasField(row As Object, field As String) As Boolean
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return False
            If TypeOf row Is DataRowView Then Return CType(row, DataRowView).Row.Table.Columns.Contains(field)
            If TypeOf row Is DataRow Then Return CType(row, DataRow).Table.Columns.Contains(field)
            Return TypeDescriptor.GetProperties(row).Find(field, True) IsNot Nothing OrElse row.GetType().GetField(field) IsNot Nothing
        End Function

        Public Function GetValue(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim dr As DataRow = If(TypeOf row Is DataRowView, CType(row, DataRowView).Row, TryCast(row, DataRow))
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(field) Then Return Nothing
                Dim v = dr(field)
                Return If(v Is DBNull.Value, Nothing, v)
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            If p IsNot Nothing Then Return p.GetValue(row)
            Dim f = row.GetType().GetField(field)
            If f IsNot Nothing Then Return f.GetValue(row)
            Return Nothing
        End Function

        Public Sub SetValue(row As Object, field As String, value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return
            Dim dr As DataRow = If(TypeOf row Is DataRowView, CType(row, DataRowView).Row, TryCast(row, DataRow))
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(field) Then dr(field) = If(value, DBNull.Value)
                Return
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then
                p.SetValue(row, ConvertTo(value, p.PropertyType))
                Return
            End If
            Dim f = row.GetType().GetField(field)
            If f IsNot Nothing Then f.SetValue(row, ConvertTo(value, f.FieldType))
        End Sub

        Public Function ConvertTo(value As Object, t As Type) As Object
            If value Is Nothing OrElse value Is DBNull.Value Then Return If(t.IsValueType AndAlso Nullable.GetUnderlyingType(t) Is Nothing, Activator.CreateInstance(t), Nothing)
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If u.IsInstanceOfType(value) Then Return value
            If u.IsEnum Then Return [Enum].ToObject(u, Convert.ToInt64(value))
            Try
                Return Convert.ChangeType(value, u)
            Catch
                Return value
            End Try
        End Function

        ' Value equality across boxed numeric types (an Integer id matches a Long or Decimal key, "5" matches 5).
        Public Function SameValue(a As Object, b As Object) As Boolean
            If a Is DBNull.Value Then a = Nothing
            If b Is DBNull.Value Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            If IsNumber(a) OrElse IsNumber(b) Then
                Dim d As Decimal
                Dim other = If(IsNumber(a), b, a)
                If TypeOf other Is String AndAlso Decimal.TryParse(CStr(other), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then
                    Return d = Convert.ToDecimal(If(IsNumber(a), a, b))
                End If
                Return False
            End If
            Return String.Equals(a.ToString(), b.ToString())
        End Function

        Private Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Decimal OrElse
                TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong OrElse TypeOf v Is SByte OrElse TypeOf v Is UShort OrElse TypeOf v Is [Enum]
        End Function

        Public Function FindRow(rows As List(Of Object), valueMember As String, value As Object) As Integer
            If value Is Nothing OrElse value Is DBNull.Value Then Return -1
            For i = 0 To rows.Count - 1
                If SameValue(If(String.IsNullOrEmpty(valueMember), rows(i), GetValue(rows(i), valueMember)), value) Then Return i
            Next
            Return -1
        End Function

        Public Function Text(value As Object, Optional format As String = "") As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If format <> "" AndAlso TypeOf value Is IFormattable Then
                Try
                    If format.Contains("{") Then Return String.Format(format, value)
                    Return CType(value, IFormattable).ToString(format, Nothing)
                Catch
                End Try
            End If
            Return value.ToString()
        End Function
    End Module
End Namespace
