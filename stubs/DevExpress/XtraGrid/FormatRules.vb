' Stand-in for DevExpress conditional formatting of grids (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Between and NotBetween, which DevExpress offers together with a Value2 on value rules, have
    ''' no member in this stub's enum, so a value rule here can test only one bound.
    ''' </summary>
    Public Enum FormatCondition
        None
        Equal
        NotEqual
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum

    Public MustInherit Class FormatConditionRuleBase
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property AllowAnimation As DefaultBoolean = DefaultBoolean.Default

        ' True when the rule holds for a row: value is the cell of the rule's column, field reads any field of the row.
        Friend MustOverride Function IsFit(value As Object, field As Func(Of String, Object)) As Boolean
    End Class

    Public Class FormatConditionRuleValue
        Inherits FormatConditionRuleBase
        Public Property Condition As FormatCondition
        Public Property Value1 As Object
        Public Property Expression As String = ""

        Friend Overrides Function IsFit(value As Object, field As Func(Of String, Object)) As Boolean
            Select Case Condition
                Case FormatCondition.Expression
                    Return Not String.IsNullOrEmpty(Expression) AndAlso FormatExpression.IsTrue(Expression, field)
                Case FormatCondition.Equal : Return FormatExpression.Compare(value, Value1) = 0
                Case FormatCondition.NotEqual : Return FormatExpression.Compare(value, Value1) <> 0
                Case FormatCondition.Less : Return FormatExpression.Compare(value, Value1) < 0
                Case FormatCondition.LessOrEqual : Return FormatExpression.Compare(value, Value1) <= 0
                Case FormatCondition.Greater : Return FormatExpression.Compare(value, Value1) > 0
                Case FormatCondition.GreaterOrEqual : Return FormatExpression.Compare(value, Value1) >= 0
            End Select
            Return False
        End Function
    End Class

    Public Class FormatConditionRuleExpression
        Inherits FormatConditionRuleBase
        Public Property Expression As String = ""

        Friend Overrides Function IsFit(value As Object, field As Func(Of String, Object)) As Boolean
            Return Not String.IsNullOrEmpty(Expression) AndAlso FormatExpression.IsTrue(Expression, field)
        End Function
    End Class

    ' A small evaluator for the criteria format rules use: [Field] or literals compared with = <> < <= > >=,
    ' joined by And / Or, with Not and parentheses.
    Friend Class FormatExpression
        Private ReadOnly _tokens As New List(Of String)
        Private _pos As Integer
        Private ReadOnly _field As Func(Of String, Object)

        Private Sub New(text As String, field As Func(Of String, Object))
            _field = field
            Dim i = 0
            While i < text.Length
                Dim ch = text(i)
                If Char.IsWhiteSpace(ch) Then
                    i += 1
                ElseIf ch = "["c Then
                    Dim j = text.IndexOf("]"c, i)
                    If j < 0 Then j = text.Length - 1
                    _tokens.Add(text.Substring(i, j - i + 1)) : i = j + 1
                ElseIf ch = "'"c OrElse ch = "#"c Then
                    Dim j = text.IndexOf(ch, i + 1)
                    If j < 0 Then j = text.Length - 1
                    _tokens.Add(text.Substring(i, j - i + 1)) : i = j + 1
                ElseIf "<>=!".IndexOf(ch) >= 0 Then
                    Dim op = If(i + 1 < text.Length AndAlso "=>".IndexOf(text(i + 1)) >= 0 AndAlso Not (ch = "="c), text.Substring(i, 2), ch.ToString())
                    _tokens.Add(op) : i += op.Length
                ElseIf ch = "("c OrElse ch = ")"c Then
                    _tokens.Add(ch.ToString()) : i += 1
                Else
                    Dim j = i
                    While j < text.Length AndAlso Not Char.IsWhiteSpace(text(j)) AndAlso "()<>=!".IndexOf(text(j)) < 0
                        j += 1
                    End While
                    _tokens.Add(text.Substring(i, j - i)) : i = j
                End If
            End While
        End Sub

        ''' <summary>
        ''' Arithmetic, functions, In, Between and Like from the DevExpress criteria language are
        ''' not evaluated in this stub. An unknown word becomes a text operand, and whatever cannot
        ''' follow a finished operand is left unread, so such a rule tests only the part before it.
        ''' </summary>
        Public Shared Function IsTrue(text As String, field As Func(Of String, Object)) As Boolean
            Try
                Dim p As New FormatExpression(text, field)
                Return ToBool(p.ParseOr())
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException
                Return False
            End Try
        End Function

        Private Function Peek() As String
            Return If(_pos < _tokens.Count, _tokens(_pos), "")
        End Function

        Private Function ParseOr() As Object
            Dim left = ParseAnd()
            While Peek().Equals("Or", StringComparison.OrdinalIgnoreCase) OrElse Peek() = "||"
                _pos += 1
                Dim right = ParseAnd()
                left = ToBool(left) OrElse ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseAnd() As Object
            Dim left = ParseNot()
            While Peek().Equals("And", StringComparison.OrdinalIgnoreCase) OrElse Peek() = "&&"
                _pos += 1
                Dim right = ParseNot()
                left = ToBool(left) AndAlso ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseNot() As Object
            If Peek().Equals("Not", StringComparison.OrdinalIgnoreCase) OrElse Peek() = "!" Then
                _pos += 1
                Return Not ToBool(ParseNot())
            End If
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As Object
            Dim left = ParseOperand()
            Dim op = Peek()
            If op = "=" OrElse op = "==" OrElse op = "<>" OrElse op = "!=" OrElse op = "<" OrElse op = "<=" OrElse op = ">" OrElse op = ">=" Then
                _pos += 1
                Dim c = Compare(left, ParseOperand())
                Select Case op
                    Case "=", "==" : Return c = 0
                    Case "<>", "!=" : Return c <> 0
                    Case "<" : Return c < 0
                    Case "<=" : Return c <= 0
                    Case ">" : Return c > 0
                    Case Else : Return c >= 0
                End Select
            End If
            If op.Equals("Is", StringComparison.OrdinalIgnoreCase) Then
                _pos += 1
                Dim negate = Peek().Equals("Not", StringComparison.OrdinalIgnoreCase)
                If negate Then _pos += 1
                _pos += 1
                Return (left Is Nothing OrElse left Is DBNull.Value) <> negate
            End If
            Return left
        End Function

        Private Function ParseOperand() As Object
            Dim t = Peek()
            _pos += 1
            If t = "(" Then
                Dim v = ParseOr()
                If Peek() = ")" Then _pos += 1
                Return v
            End If
            If t.StartsWith("[") Then Return _field(t.Trim("["c, "]"c))
            If t.StartsWith("'") Then Return t.Trim("'"c)
            If t.StartsWith("#") Then Return Date.Parse(t.Trim("#"c), Globalization.CultureInfo.InvariantCulture)
            If t.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return True
            If t.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return False
            If t.Equals("Null", StringComparison.OrdinalIgnoreCase) OrElse t.Equals("Nothing", StringComparison.OrdinalIgnoreCase) Then Return Nothing
            Dim d As Decimal
            If Decimal.TryParse(t.TrimEnd("m"c, "M"c, "d"c, "D"c, "f"c, "F"c), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d
            Return t
        End Function

        Private Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing OrElse v Is DBNull.Value Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Return Convert.ToBoolean(v)
        End Function

        ' Compares across numeric types, booleans, dates and text (empty text equals null).
        Public Shared Function Compare(a As Object, b As Object) As Integer
            If a Is DBNull.Value Then a = Nothing
            If b Is DBNull.Value Then b = Nothing
            If TypeOf a Is String AndAlso CStr(a) = "" AndAlso b Is Nothing Then Return 0
            If TypeOf b Is String AndAlso CStr(b) = "" AndAlso a Is Nothing Then Return 0
            If a IsNot Nothing AndAlso b IsNot Nothing Then
                If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then
                    Try
                        Return Convert.ToBoolean(a).CompareTo(Convert.ToBoolean(b))
                    Catch ex As FormatException
                    End Try
                End If
                If DevExpress.XtraGrid.GridSummaryItem.IsNumber(a) AndAlso TypeOf b Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(CStr(b), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then b = d
                End If
                If DevExpress.XtraGrid.GridSummaryItem.IsNumber(b) AndAlso TypeOf a Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(CStr(a), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then a = d
                End If
            End If
            Return DevExpress.XtraGrid.GridSummaryItem.CompareValues(a, b)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As GridColumn
        Public Property ColumnApplyTo As GridColumn
        Public Property ApplyToRow As Boolean
        Public Property Enabled As Boolean = True
        Public Property Rule As DevExpress.XtraEditors.FormatConditionRuleBase

        Public Function RuleCast(Of T As DevExpress.XtraEditors.FormatConditionRuleBase)() As T
            Return TryCast(Rule, T)
        End Function
    End Class

    Public Class GridFormatRuleCollection
        Inherits CollectionBase

        Default Public ReadOnly Property Item(index As Integer) As GridFormatRule
            Get
                Return CType(List(index), GridFormatRule)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As GridFormatRule
            Get
                Return List.Cast(Of GridFormatRule)().FirstOrDefault(Function(r) r.Name = name)
            End Get
        End Property

        Public Function Add(rule As GridFormatRule) As Integer
            Return List.Add(rule)
        End Function

        ' Appearances of the rules that hold for a row and reach the given cell (the whole row, or their target column).
        Friend Function RulesFor(view As ColumnView, rowHandle As Integer, column As GridColumn) As List(Of AppearanceObject)
            Dim result As New List(Of AppearanceObject)
            For Each r As GridFormatRule In List
                If Not r.Enabled OrElse r.Rule Is Nothing Then Continue For
                Dim target = If(r.ColumnApplyTo, r.Column)
                If Not r.ApplyToRow AndAlso target IsNot Nothing AndAlso target IsNot column Then Continue For
                Dim value = If(r.Column Is Nothing, Nothing, view.GetRowCellValue(rowHandle, r.Column))
                If r.Rule.IsFit(value, Function(f) view.GetRowCellValue(rowHandle, f)) Then result.Add(r.Rule.Appearance)
            Next
            Return result
        End Function
    End Class
End Namespace
