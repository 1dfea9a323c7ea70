' Stand-in for DevExpress DateEdit, TimeEdit, SpinEdit, CalcEdit, MemoEdit, ColorEdit, ColorPickEdit (not served by any registry here), on System.Windows.Forms.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum VistaCalendarViewStyle
        [Default] = 0
        MonthView = 1
        YearView = 2
    End Enum

    Partial Public Class ButtonEdit
        Private _popup As ToolStripDropDown

        ''' Shows a control in a drop-down under the editor.
        Protected Sub ShowPopup(content As Control)
            ClosePopup()
            Dim host As New ToolStripControlHost(content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = content.Size}
            _popup = New ToolStripDropDown() With {.Padding = Padding.Empty}
            _popup.Items.Add(host)
            _popup.Show(Me, New Point(0, Height))
            content.Focus()
        End Sub

        Protected Sub ClosePopup()
            If _popup Is Nothing Then Return
            Dim p = _popup
            _popup = Nothing
            p.Close()
            p.Dispose()
            Box.Focus()
        End Sub

        Protected Function IsDropDownButton(button As EditorButton) As Boolean
            Return button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown OrElse button.Kind = ButtonPredefines.Down
        End Function
    End Class

    Public Class DateEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Public ReadOnly Property EditValueNullable As Date?
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), CType(Nothing, Date?))
            End Get
        End Property

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Return RepositoryItemDateEdit.ToDate(value, Properties)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then
                value = Nothing
                Return Properties.AllowNullInput <> DefaultBoolean.False
            End If
            value = RepositoryItemDateEdit.ToDate(text, Properties)
            Return value IsNot Nothing
        End Function

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            If TypeOf value Is Date Then Return Properties.FormatDate(CDate(value), editing)
            Return MyBase.FormatText(value, editing)
        End Function

        ''' <summary>
        ''' The drop-down here is a Windows Forms MonthCalendar that selects one date and keeps the
        ''' time of day already in the editor. Of this item's calendar settings, only ShowToday
        ''' reaches it. DevExpress DateEdit instead opens its own calendar popup.
        ''' </summary>
        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            Dim cal As New MonthCalendar() With {.MaxSelectionCount = 1, .ShowToday = Properties.ShowToday}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            AddHandler cal.DateSelected, Sub(s, e)
                                             Dim t = If(TypeOf EditValue Is Date, CDate(EditValue).TimeOfDay, TimeSpan.Zero)
                                             ClosePopup()
                                             EditValue = e.Start.Date.Add(t)
                                         End Sub
            ShowPopup(cal)
        End Sub
    End Class

    Public Class TimeEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            If TypeOf value Is TimeSpan Then Return Today.Add(CType(value, TimeSpan))
            Return RepositoryItemDateEdit.ToDate(value, Properties)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then value = Nothing : Return True
            value = RepositoryItemDateEdit.ToDate(text, Properties)
            Return value IsNot Nothing
        End Function

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            If TypeOf value Is Date Then Return Properties.FormatDate(CDate(value), editing)
            Return MyBase.FormatText(value, editing)
        End Function

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            ' The drop-down here is a Windows Forms DateTimePicker in up-down time format, and
            ' every change is written straight to EditValue. Only Enter or Escape closes it.
            ' DevExpress TimeEdit shows its own time popup.
            Dim picker As New DateTimePicker() With {.Format = DateTimePickerFormat.Time, .ShowUpDown = True, .Value = If(TypeOf EditValue Is Date, CDate(EditValue), Now)}
            AddHandler picker.ValueChanged, Sub(s, e) EditValue = picker.Value
            AddHandler picker.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then ClosePopup()
            ShowPopup(picker)
        End Sub
    End Class

    ''' Numeric editor: Value is a Decimal kept within MinValue..MaxValue; spin buttons, arrow keys and the wheel step it.
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            EditValue = 0D
            AddHandler Box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Up Then Spin(1) : e.Handled = True
                                        If e.KeyCode = Keys.Down Then Spin(-1) : e.Handled = True
                                    End Sub
            AddHandler Box.MouseWheel, Sub(s, e) Spin(Math.Sign(e.Delta))
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(TypeOf EditValue Is Decimal, CDec(EditValue), 0D)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Return Properties.ToValue(value)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then value = Nothing : Return True
            Dim d As Decimal
            If Not Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return False
            value = d
            Return True
        End Function

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            Select Case button.Kind
                Case ButtonPredefines.Combo, ButtonPredefines.SpinUp, ButtonPredefines.Up, ButtonPredefines.Plus : Spin(1)
                Case ButtonPredefines.SpinDown, ButtonPredefines.Down, ButtonPredefines.Minus : Spin(-1)
            End Select
        End Sub

        Friend Overrides Function CreateButtonControl(button As EditorButton) As Control
            If button.Kind <> ButtonPredefines.Combo Then Return MyBase.CreateButtonControl(button)
            Dim panel As New TableLayoutPanel() With {.Width = If(button.Width > 0, button.Width, 18), .RowCount = 2, .ColumnCount = 1, .Margin = Padding.Empty}
            panel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            panel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            For Each d In {1, -1}
                Dim stepBy = d
                Dim b As New Button() With {.Text = If(d > 0, "▲", "▼"), .Dock = DockStyle.Fill, .Margin = Padding.Empty, .TabStop = False, .FlatStyle = FlatStyle.Flat, .Font = New Font(Font.FontFamily, 5)}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub(s, e) Spin(stepBy)
                panel.Controls.Add(b)
            Next
            Return panel
        End Function

        Private Sub Spin(direction As Integer)
            If Properties.ReadOnly OrElse Not Enabled Then Return
            EditValue = Value + direction * Properties.Increment
        End Sub
    End Class

    Public Class CalcEdit
        Inherits ButtonEdit

        Public Sub New()
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(TypeOf EditValue Is Decimal, CDec(EditValue), 0D)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Return RepositoryItemSpinEdit.ToDecimal(value)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then value = Nothing : Return True
            Dim d As Decimal
            If Not Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return False
            value = d
            Return True
        End Function

        ''' The drop-down takes an arithmetic expression and puts its result, rounded to Precision, in the editor.
        Protected Overrides Sub OnButtonClick(button As EditorButton)
            ' The popup here is one TextBox evaluated by DataTable.Compute after group separators
            ' are removed. DevExpress CalcEdit opens a calculator with keypad buttons instead.
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            Dim expr As New TextBox() With {.Width = Math.Max(Width, 120), .Text = Box.Text}
            AddHandler expr.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Escape Then ClosePopup()
                                         If e.KeyCode <> Keys.Enter Then Return
                                         Try
                                             Dim r = CDec(New DataTable().Compute(expr.Text.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, ""), ""))
                                             ClosePopup()
                                             EditValue = Math.Round(r, Properties.Precision)
                                         Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                                             expr.SelectAll()
                                         End Try
                                     End Sub
            ShowPopup(expr)
        End Sub
    End Class

    ''' Multi-line text editor; with UseAdvancedMode the CustomHighlightText handler colours parts of the text.
    Public Class MemoEdit
        Inherits TextEdit

        Private _highlighting As Boolean
        Public Event CustomHighlightText As TextEditCustomHighlightTextEventHandler

        Public Sub New()
            MyBase.New(New RichTextBox() With {.Multiline = True, .DetectUrls = False})
            AddHandler Box.TextChanged, Sub(s, e) Highlight()
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim rtb = TryCast(Box, RichTextBox)
            If rtb Is Nothing Then Return
            Dim p = Properties
            rtb.WordWrap = p.WordWrap
            rtb.AcceptsTab = p.AcceptsTab
            rtb.ScrollBars = If(p.ScrollBars = ScrollBars.Both, RichTextBoxScrollBars.Both, If(p.ScrollBars = ScrollBars.Horizontal, RichTextBoxScrollBars.Horizontal,
                             If(p.ScrollBars = ScrollBars.None, RichTextBoxScrollBars.None, RichTextBoxScrollBars.Vertical)))
        End Sub

        Private Sub Highlight()
            Dim rtb = TryCast(Box, RichTextBox)
            ' The event is raised whenever a handler is attached, and UseAdvancedMode is never
            ' checked. DevExpress MemoEdit raises CustomHighlightText only when advanced mode is
            ' on.
            If _highlighting OrElse rtb Is Nothing OrElse CustomHighlightTextEvent Is Nothing Then Return
            Dim e As New TextEditCustomHighlightTextEventArgs(rtb.Text)
            RaiseEvent CustomHighlightText(Me, e)
            _highlighting = True
            Dim selStart = rtb.SelectionStart, selLength = rtb.SelectionLength
            Try
                rtb.SelectAll()
                rtb.SelectionColor = If(Properties.Appearance.Options.UseForeColor, Properties.Appearance.ForeColor, ForeColor)
                For Each r In e.Ranges
                    rtb.Select(r.Item1, r.Item2)
                    rtb.SelectionColor = r.Item3
                Next
                rtb.Select(selStart, selLength)
                rtb.SelectionColor = If(Properties.Appearance.Options.UseForeColor, Properties.Appearance.ForeColor, ForeColor)
            Finally
                _highlighting = False
            End Try
        End Sub
    End Class

    Public Class TextEditCustomHighlightTextEventArgs
        Inherits EventArgs

        Friend ReadOnly Ranges As New List(Of Tuple(Of Integer, Integer, Color))

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String

        Public Sub HighlightRange(start As Integer, length As Integer, foreColor As Color)
            start = Math.Max(0, start)
            length = Math.Min(length, Text.Length - start)
            If length > 0 Then Ranges.Add(Tuple.Create(start, length, foreColor))
        End Sub

        ''' Colours every whole-word occurrence of word.
        Public Sub HighlightWords(word As String, foreColor As Color, options As CompareOptions)
            If String.IsNullOrEmpty(word) Then Return
            Dim ci = CultureInfo.CurrentCulture.CompareInfo
            Dim i = ci.IndexOf(Text, word, 0, options)
            While i >= 0
                Dim before = i = 0 OrElse Not Char.IsLetterOrDigit(Text(i - 1))
                Dim after = i + word.Length >= Text.Length OrElse Not Char.IsLetterOrDigit(Text(i + word.Length))
                If before AndAlso after Then Ranges.Add(Tuple.Create(i, word.Length, foreColor))
                If i + word.Length >= Text.Length Then Exit While
                i = ci.IndexOf(Text, word, i + word.Length, options)
            End While
        End Sub
    End Class

    Public Delegate Sub TextEditCustomHighlightTextEventHandler(sender As Object, e As TextEditCustomHighlightTextEventArgs)

    ''' Colour editor: Color (EditValue a Color, or its ARGB Integer with StoreColorAsInteger) picked in a ColorDialog.
    Public Class ColorEdit
        Inherits ButtonEdit

        Private ReadOnly _swatch As New Panel() With {.Dock = DockStyle.Left, .Width = 18}

        Public Sub New()
            Controls.Add(_swatch)
            Box.BringToFront()
            AddHandler _swatch.Click, Sub(s, e) PickColor()
            EditValue = Color.Empty
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Color
            Get
                Return RepositoryItemColorEdit.ToColor(EditValue)
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Dim c = RepositoryItemColorEdit.ToColor(value)
            If Properties.StoreColorAsInteger Then Return c.ToArgb()
            Return c
        End Function

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            value = RepositoryItemColorEdit.ToColor(text.Trim())
            Return True
        End Function

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            If _swatch IsNot Nothing Then _swatch.BackColor = If(Color.IsEmpty, SystemColors.Window, Color)
        End Sub

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If IsDropDownButton(button) OrElse button.Kind = ButtonPredefines.Ellipsis Then PickColor()
        End Sub

        Private Sub PickColor()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            ' This stub picks the colour in a modal Windows Forms ColorDialog. DevExpress
            ' ColorEdit opens a drop-down colour palette under the editor.
            Using dlg As New ColorDialog() With {.Color = If(Color.IsEmpty, Properties.AutomaticColor, Color), .FullOpen = True}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then EditValue = dlg.Color
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' This class only swaps in its own repository item and opens the same ColorDialog as
    ''' ColorEdit. DevExpress ColorPickEdit has a distinct picker popup.
    ''' </summary>
    Public Class ColorPickEdit
        Inherits ColorEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemColorPickEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Private _calendarTime As RepositoryItemTimeEdit
        ''' <summary>
        ''' ShowDropDown, ShowMonthNavigationButtons, ShowYearNavigationButtons and
        ''' VistaCalendarViewStyle are only stored, and no code in this stub reads them. In
        ''' DevExpress they change how the drop-down opens and how the calendar looks.
        ''' </summary>
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick
        Public Property ShowToday As Boolean = True
        Public Property ShowMonthNavigationButtons As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowYearNavigationButtons As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaCalendarViewStyle As VistaCalendarViewStyle

        Public ReadOnly Property CalendarTimeProperties As RepositoryItemTimeEdit
            Get
                If _calendarTime Is Nothing Then _calendarTime = New RepositoryItemTimeEdit()
                Return _calendarTime
            End Get
        End Property

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim d = ToDate(value, Me)
            If d Is Nothing Then Return NullText
            Return FormatDate(CDate(d), False)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New DateEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Protected Overridable ReadOnly Property DefaultFormat As String
            Get
                Return "d"
            End Get
        End Property

        Friend Function FormatDate(d As Date, editing As Boolean) As String
            Dim f = ShownFormat(editing).FormatString
            If String.IsNullOrEmpty(f) Then f = DefaultFormat
            Return d.ToString(f, CultureInfo.CurrentCulture)
        End Function

        ''' A Date from a value or a text (by the edit format, mask or display format, then any date form); Nothing when none.
        Friend Shared Function ToDate(value As Object, p As RepositoryItemTextEdit) As Object
            If IsNullValue(value) Then Return Nothing
            If TypeOf value Is Date Then Return value
            If TypeOf value Is DateTimeOffset Then Return CType(value, DateTimeOffset).DateTime
            Dim s = Convert.ToString(value).Trim()
            If s = "" Then Return Nothing
            Dim d As Date
            For Each f In {p.EditFormat.FormatString, p.Mask.EditMask, p.DisplayFormat.FormatString}
                If Not String.IsNullOrEmpty(f) AndAlso f.Length > 1 AndAlso Date.TryParseExact(s, f, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Next
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return Nothing
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemDateEdit

        Protected Overrides ReadOnly Property DefaultFormat As String
            Get
                Return "t"
            End Get
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New TimeEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemTimeSpanEdit
        Inherits RepositoryItemTimeEdit

        Public Property AllowEditDays As Boolean = True
        Public Property AllowEditSeconds As Boolean = True

        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is TimeSpan Then
                Dim t = CType(value, TimeSpan)
                Return If(AllowEditDays AndAlso t.Days <> 0, t.Days & ".", "") & If(AllowEditDays, t.Hours, Math.Floor(t.TotalHours)).ToString("00") & ":" & t.Minutes.ToString("00") & If(AllowEditSeconds, ":" & t.Seconds.ToString("00"), "")
            End If
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New SpinEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        ''' The value as a Decimal kept within MinValue..MaxValue (no limit when both are 0), whole when not IsFloatValue.
        Friend Function ToValue(value As Object) As Object
            Dim d = ToDecimal(value)
            If d Is Nothing Then Return Nothing
            Dim v = CDec(d)
            If Not IsFloatValue Then v = Math.Round(v)
            If MinValue <> 0D OrElse MaxValue <> 0D Then v = Math.Min(Math.Max(v, MinValue), MaxValue)
            Return v
        End Function

        Friend Shared Function ToDecimal(value As Object) As Object
            If IsNullValue(value) Then Return Nothing
            If TypeOf value Is Decimal Then Return value
            If TypeOf value Is String Then
                Dim d As Decimal
                Return If(Decimal.TryParse(DirectCast(value, String), NumberStyles.Any, CultureInfo.CurrentCulture, d), CType(d, Object), Nothing)
            End If
            Return Convert.ToDecimal(value, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit

        Public Property Precision As Integer = 6

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New CalcEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Private _wordWrap As Boolean = True
        Private _acceptsTab As Boolean
        Private _scrollBars As ScrollBars = ScrollBars.Vertical

        Public Property UseAdvancedMode As DefaultBoolean = DefaultBoolean.Default
        Public Property AdvancedModeOptions As New MemoAdvancedModeOptions()

        Public Property WordWrap As Boolean
            Get
                Return _wordWrap
            End Get
            Set(value As Boolean)
                _wordWrap = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property AcceptsTab As Boolean
            Get
                Return _acceptsTab
            End Get
            Set(value As Boolean)
                _acceptsTab = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ScrollBars As ScrollBars
            Get
                Return _scrollBars
            End Get
            Set(value As ScrollBars)
                _scrollBars = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New MemoEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Public Class MemoAdvancedModeOptions
            ''' <summary>
            ''' SelectionColor is only stored. MemoEdit never applies it to the RichTextBox, unlike
            ''' DevExpress advanced mode, which uses it for the selection highlight.
            ''' </summary>
            Public Property SelectionColor As Color
        End Class
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemButtonEdit

        Public Property StoreColorAsInteger As Boolean
        Public Property AutomaticColor As Color = Color.Black

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim c = ToColor(value)
            If c.IsEmpty Then Return NullText
            If c.IsNamedColor Then Return c.Name
            Return c.A & ", " & c.R & ", " & c.G & ", " & c.B
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ColorEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        ''' A Color from a Color, an ARGB number or a name / "A, R, G, B" / "#AARRGGBB" text; Color.Empty when none.
        Friend Shared Function ToColor(value As Object) As Color
            If IsNullValue(value) Then Return Color.Empty
            If TypeOf value Is Color Then Return CType(value, Color)
            If TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Decimal Then Return Color.FromArgb(CInt(value))
            Dim s = Convert.ToString(value).Trim()
            If s = "" Then Return Color.Empty
            Dim parts = s.Split(","c)
            Dim n As Integer
            If parts.Length >= 3 AndAlso parts.All(Function(x) Integer.TryParse(x.Trim(), n)) Then
                Dim v = parts.Select(Function(x) Math.Min(255, Math.Max(0, CInt(x.Trim())))).ToArray()
                Return If(v.Length = 3, Color.FromArgb(v(0), v(1), v(2)), Color.FromArgb(v(0), v(1), v(2), v(3)))
            End If
            If s.StartsWith("#") AndAlso Integer.TryParse(s.Substring(1), NumberStyles.HexNumber, CultureInfo.InvariantCulture, n) Then
                Return Color.FromArgb(If(s.Length <= 7, n Or &HFF000000, n))
            End If
            If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
            Dim named = Color.FromName(s)
            Return If(named.IsKnownColor, named, Color.Empty)
        End Function
    End Class

    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemColorEdit

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ColorPickEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

End Namespace
