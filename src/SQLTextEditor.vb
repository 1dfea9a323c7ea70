' A DevExpress text edit is wrapped so that its SQL text is colored through the
' CustomHighlightText event, and Ctrl plus the mouse wheel zooms its font. The font size is read
' from Reg on Load, with a default of "12", and written back after each zoom step. Each highlight
' event runs the passes in a fixed order: base color, keywords, functions, conditions, numbers,
' strings, then the comment. Every pass adds its ranges to the same event args. Key presses in the
' editor are raised again as KeyDownSQL.
Imports System.Globalization
Imports DevExpress.XtraEditors

Public Class SQLTextEditor
    Public Event KeyDownSQL(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Public Property SQLTextColor As Color = Color.FromArgb(&H26, &H26, &H26)
    Public Property SQLKeywordColor As Color = Color.Blue
    Public Property SQLFunctionsColor As Color = Color.Fuchsia
    Public Property SQLConditionsColor As Color = Color.Gray
    Public Property SQLStringColor As Color = Color.Red
    Public Property SQLCommentColor As Color = Color.FromArgb(&H30, &H90, &H48)
    Public Property SQLNumberColor As Color = Color.FromArgb(255, 128, 0)

    Public Property SQLFontSize As Single
        Get
            Return txtSQLStatement.Font.Size
        End Get
        Set(value As Single)
            ' Setting the size replaces the whole font with Consolas at that point size, so any
            ' other family or style on the editor is lost.
            txtSQLStatement.Font = New Font("Consolas", value, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End Set
    End Property



    Public Property SQLText As String
        Get
            Return txtSQLStatement.Text
        End Get
        Set(ByVal value As String)
            txtSQLStatement.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The getter falls back to the full text when nothing is selected. The setter always replaces
    ''' the full text, not just the selection.
    ''' </summary>
    Public Property SQLSelectedText As String
        Get
            If txtSQLStatement.SelectedText <> "" Then
                Return txtSQLStatement.SelectedText
            Else
                Return txtSQLStatement.Text
            End If
        End Get
        Set(ByVal value As String)
            txtSQLStatement.Text = value
        End Set
    End Property
    Private Sub SQLTextEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CSng throws if the stored value is not numeric, which stops Load.
        SQLFontSize = CSng(Reg.Get("SQLFontSize", "12"))
    End Sub
    Private Sub txtSQLStatement_MouseWheel(sender As Object, e As MouseEventArgs) Handles txtSQLStatement.MouseWheel
        ' Only Ctrl pressed alone matches, so Ctrl+Shift+wheel does nothing.
        If (Control.ModifierKeys = Keys.Control) Then
            If e.Delta > 0 Then
                SQLFontSize += 0.5F
            ElseIf SQLFontSize > 0.5F Then
                SQLFontSize -= 0.5F
            End If

            ' The size is saved after every Ctrl+wheel notch, including one that left it unchanged
            ' at 0.5.
            Reg.[Set]("SQLFontSize", SQLFontSize.ToString())

        End If
    End Sub

    Private Sub OnCustomHighlightText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TextEditCustomHighlightTextEventArgs) Handles txtSQLStatement.CustomHighlightText
        HighlightText(e)
        HighlightKeyword(e)
        HighlightFunctions(e)
        HighlightConditions(e)
        HighlightNumbers(e)
        HighlightStrings(e)
        HighlightComment(e)
    End Sub
    Private Sub HighlightText(ByVal e As TextEditCustomHighlightTextEventArgs)
        ' This sets the editor's overall foreground rather than a range, so it colors all text
        ' that no later pass marks. The event args are not used.
        txtSQLStatement.Properties.Appearance.ForeColor = SQLTextColor

    End Sub
    Private Sub HighlightComment(ByVal e As TextEditCustomHighlightTextEventArgs)
        Dim text As String = e.Text
        ' Only the first "--" counts, and everything from it to the end of e.Text is colored, even
        ' a "--" inside quotes.
        Dim start As Integer = text.IndexOf("--")
        If start <> -1 Then
            e.HighlightRange(start, text.Length - start, SQLCommentColor)
        End If
    End Sub

    ''' <summary>
    ''' Entries are separated by semicolons and split on first use. Repeated entries such as create,
    ''' drop and end only highlight the same words again.
    ''' </summary>
    Private Keywords As String = "select;delete;declare;int;from;insert;into;table;primary;key;varchar;nvarchar;integer;drop;if;exists;create;use;set;values;update;where;database;order;by;group;as;case;when;then;else;end;on;numeric;date;datetime;bit;returns;begin;end;exec;union;alter;create;procedure;function;drop;desc;asc;abs;with"
    Private keywordListField As String()

    Private ReadOnly Property KeywordList As String()
        Get
            If Me.keywordListField Is Nothing Then
                Me.keywordListField = Me.Keywords.Split(";"c)
            End If

            Return Me.keywordListField
        End Get
    End Property

    Private Functions As String = "isnull;year;month;day;concat;cast;sum;count;avg;eomonth;getdate"
    Private FunctionsListField As String()

    Private ReadOnly Property FunctionsList As String()
        Get
            If Me.FunctionsListField Is Nothing Then
                Me.FunctionsListField = Me.Functions.Split(";"c)
            End If

            Return Me.FunctionsListField
        End Get
    End Property

    Private Conditions As String = "is;null;and;or;in;left;right;inner;outer;join;*;+;-;=;like;>;<;>=;<=;all;not"
    Private ConditionsListField As String()

    Private ReadOnly Property ConditionsList As String()
        Get
            If Me.ConditionsListField Is Nothing Then
                Me.ConditionsListField = Me.Conditions.Split(";"c)
            End If

            Return Me.ConditionsListField
        End Get
    End Property

    Private Sub HighlightKeyword(ByVal e As TextEditCustomHighlightTextEventArgs)
        For i As Integer = 0 To KeywordList.Length - 1
            ' IgnoreCase makes SELECT, Select and select all match.
            e.HighlightWords(KeywordList(i), SQLKeywordColor, CompareOptions.IgnoreCase)
        Next
    End Sub

    Private Sub HighlightFunctions(ByVal e As TextEditCustomHighlightTextEventArgs)
        For i As Integer = 0 To FunctionsList.Length - 1
            e.HighlightWords(FunctionsList(i), SQLFunctionsColor, CompareOptions.IgnoreCase)
        Next
    End Sub

    Private Sub HighlightConditions(ByVal e As TextEditCustomHighlightTextEventArgs)
        For i As Integer = 0 To ConditionsList.Length - 1
            e.HighlightWords(ConditionsList(i), SQLConditionsColor, CompareOptions.IgnoreCase)
        Next
    End Sub
    Private Shared ReadOnly StringStartChar As Char = "'"c
    Private Sub HighlightStrings(ByVal e As TextEditCustomHighlightTextEventArgs)
        Dim text = e.Text
        Dim length = text.Length

        ' Starting at -1 makes the first search begin at index 0.
        Dim startChar As Integer = -1
        Dim finishChar As Integer
        ' An unclosed quote sets startChar to length - 1, so the next IndexOf starts at length,
        ' which it accepts, and is never given a start index past the end.
        While startChar < length
            startChar = text.IndexOf(StringStartChar, startChar + 1)
            If startChar = -1 Then
                Exit While
            End If

            finishChar = text.IndexOf(StringStartChar, startChar + 1)
            If finishChar = -1 Then
                finishChar = length - 1
            End If

            ' For "a 'x' b", the quotes are found at 2 and 4, giving a range of 2 with length 3
            ' that includes both quotes. The search then resumes at 5.
            e.HighlightRange(startChar, finishChar - startChar + 1, SQLStringColor)
            startChar = finishChar
        End While
    End Sub

    ''' <summary>
    ''' Text is split into tokens at whitespace, separators and punctuation, and only tokens made
    ''' entirely of digits are colored. In "1.5" the dot is punctuation, so "1" and "5" are colored
    ''' separately. "1+2" stays uncolored because '+' is not punctuation.
    ''' </summary>
    Private Sub HighlightNumbers(ByVal e As TextEditCustomHighlightTextEventArgs)
        Dim text As String = e.Text
        Dim length As Integer = text.Length
        Dim start As Integer = 0
        For i As Integer = 0 To length - 1

            Dim ch As Char = text(i)
            If Char.IsWhiteSpace(ch) OrElse Char.IsSeparator(ch) OrElse Char.IsPunctuation(ch) Then

                If start <> -1 AndAlso i - start > 0 Then
                    e.HighlightRange(start, i - start, SQLNumberColor)
                End If
                start = i + 1
            ElseIf Not Char.IsNumber(ch) Then

                ' -1 marks the current token as containing a non-digit until the next delimiter
                ' resets start.
                start = -1
            End If
        Next

        ' A token that runs to the end of the text has no delimiter after it, so it is handled
        ' here.
        If start <> -1 Then
            e.HighlightRange(start, length - start, SQLNumberColor)
        End If
    End Sub
    Private Sub txtSQLStatement_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSQLStatement.KeyDown
        ' The editor, not this control, is passed as sender, along with the same event args
        ' object.
        RaiseEvent KeyDownSQL(sender, e)
    End Sub

End Class
