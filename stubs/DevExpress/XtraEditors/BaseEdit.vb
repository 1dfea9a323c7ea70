' Stand-in for DevExpress value editors (BaseEdit, TextEdit, ButtonEdit) (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' A container control holding the real WinForms control(s); EditValue is the editor's value, Properties its RepositoryItem.
    Public Class BaseEdit
        Inherits Control

        Private _properties As RepositoryItem
        Private _editValue As Object

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            SetProperties(CreateProperties())
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Friend Sub SetProperties(item As RepositoryItem)
            If _properties IsNot Nothing Then RemoveHandler _properties.PropertiesChanged, AddressOf PropertiesChangedHandler
            _properties = item
            AddHandler _properties.PropertiesChanged, AddressOf PropertiesChangedHandler
            OnPropertiesChanged()
        End Sub

        Private Sub PropertiesChangedHandler(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub

        ''' Applies the settings of Properties to the inner controls and refreshes the shown value.
        Protected Overridable Sub OnPropertiesChanged()
            If _properties.Appearance IsNot Nothing Then _properties.Appearance.ApplyTo(Me)
            RefreshDisplay()
        End Sub

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                ChangeEditValue(value)
                RefreshDisplay()
            End Set
        End Property

        ''' Sets the value, firing EditValueChanging (which may cancel) and EditValueChanged; False when cancelled.
        Protected Function ChangeEditValue(value As Object) As Boolean
            value = ConvertEditValue(value)
            If SameValue(_editValue, value) Then Return True
            Dim quiet = _properties.IsLoading
            If Not quiet Then
                Dim e As New ChangingEventArgs(_editValue, value)
                RaiseEvent EditValueChanging(Me, e)
                _properties.RaiseEditValueChanging(Me, e)
                If e.Cancel Then Return False
                value = ConvertEditValue(e.NewValue)
            End If
            _editValue = value
            OnEditValueChanged()
            If Not quiet Then
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            End If
            Return True
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If RepositoryItem.IsNullValue(a) OrElse RepositoryItem.IsNullValue(b) Then Return RepositoryItem.IsNullValue(a) AndAlso RepositoryItem.IsNullValue(b) AndAlso (a Is Nothing) = (b Is Nothing)
            If TypeOf a Is Image OrElse TypeOf a Is Byte() Then Return a Is b
            Return a.GetType() Is b.GetType() AndAlso a.Equals(b)
        End Function

        ''' Brings a value to the editor's own type (a Date for DateEdit, a Decimal for SpinEdit...).
        Protected Overridable Function ConvertEditValue(value As Object) As Object
            Return value
        End Function

        Protected Overridable Sub OnEditValueChanged()
        End Sub

        ''' Shows the current value in the inner control.
        Protected Overridable Sub RefreshDisplay()
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _properties.ReadOnly
            End Get
            Set(value As Boolean)
                _properties.ReadOnly = value
            End Set
        End Property

        ''' Whether the value passes the editor's validation (no Validating handler cancels it).
        Public ReadOnly Property IsValid As Boolean
            Get
                Dim e As New CancelEventArgs()
                OnValidating(e)
                Return Not e.Cancel
            End Get
        End Property

        ''' <summary>
        ''' These three are only stored in this stub; no tooltip or menu comes from them, unlike
        ''' DevExpress, where they shape the editor's tooltip and context menu.
        ''' </summary>
        Public Property MenuManager As Object
        Public Property ToolTipTitle As String
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType

        ''' Passes the inner control's input events on as this editor's own.
        Protected Sub HookInner(c As Control)
            AddHandler c.KeyDown, Sub(s, e)
                                      OnKeyDown(e)
                                      If Not e.Handled Then _properties.RaiseKeyDown(Me, e)
                                  End Sub
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler c.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler c.MouseLeave, Sub(s, e) OnMouseLeave(e)
        End Sub

        Protected Overridable ReadOnly Property InnerControl As Control
            Get
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If InnerControl IsNot Nothing AndAlso InnerControl.CanFocus Then InnerControl.Focus()
        End Sub

        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.OnTabStopChanged(e)
            If InnerControl IsNot Nothing Then InnerControl.TabStop = TabStop
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            ' A transparent back colour (the theme's default) leaves the inner control its own.
            If InnerControl IsNot Nothing Then InnerControl.BackColor = If(BackColor.A = 255, BackColor, Color.Empty)
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            If InnerControl IsNot Nothing Then InnerControl.ForeColor = ForeColor
        End Sub
    End Class

    ''' One-line text editor over a TextBox. Text is what the box shows; EditValue the value parsed from it.
    Public Class TextEdit
        Inherits BaseEdit

        Friend ReadOnly Box As TextBoxBase
        Private _updating As Boolean
        Private _showingPrompt As Boolean
        Private _lastText As String = ""

        Public Sub New()
            Me.New(New TextBox())
        End Sub

        Friend Sub New(box As TextBoxBase)
            Me.Box = box
            box.Dock = DockStyle.Fill
            box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(box)
            HookInner(box)
            AddHandler box.TextChanged, AddressOf BoxTextChanged
            AddHandler box.Enter, Sub(s, e) RefreshDisplay()
            AddHandler box.Leave, Sub(s, e) CommitText()
            AddHandler box.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then CommitText()
            Size = New Size(100, 20)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property InnerControl As Control
            Get
                Return Box
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Dim p = Properties
            Box.ReadOnly = p.ReadOnly
            ' A MaxLength of zero or less becomes the TextBox default of 32767 characters here,
            ' whereas in DevExpress zero means no limit.
            Box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            Box.HideSelection = p.HideSelection
            Dim tb = TryCast(Box, TextBox)
            If tb IsNot Nothing Then tb.CharacterCasing = p.CharacterCasing
            MyBase.OnPropertiesChanged()
        End Sub

        Public Overrides Property Text As String
            Get
                If Box Is Nothing OrElse _showingPrompt Then Return ""
                Return Box.Text
            End Get
            Set(value As String)
                If Box Is Nothing Then Return
                SetBoxText(If(value, ""), False)
                Dim v As Object = Nothing
                If TryParseText(Box.Text, v) Then ChangeEditValue(v)
                RaiseTextChanged()
            End Set
        End Property

        Public Sub SelectAll()
            Box.SelectAll()
        End Sub

        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property

        Public ReadOnly Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
        End Property

        ''' True when typing should update EditValue at once; otherwise on leaving the box or Enter.
        Protected Overridable ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return True
            End Get
        End Property

        ''' Reads a value from typed text; False when the text is not (yet) a value.
        Protected Overridable Function TryParseText(text As String, ByRef value As Object) As Boolean
            ' Only a Numeric mask is honoured, and only when parsing; no mask here restricts what
            ' can be typed, and other mask types leave the text unconverted, unlike DevExpress,
            ' which enforces the mask while the user types.
            If Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric Then
                If text.Trim() = "" Then value = Nothing : Return True
                Dim d As Decimal
                If Decimal.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then value = d : Return True
                Return False
            End If
            value = text
            Return True
        End Function

        ''' Text for a value: the edit format while focused, the display format otherwise.
        Protected Overridable Function FormatText(value As Object, editing As Boolean) As String
            If RepositoryItem.IsNullValue(value) Then Return ""
            If TypeOf value Is String Then Return DirectCast(value, String)
            Return RepositoryItem.FormatValue(value, Properties.ShownFormat(editing))
        End Function

        Protected Overrides Sub RefreshDisplay()
            If Box Is Nothing Then Return
            Dim editing = Box.Focused
            Dim t = FormatText(EditValue, editing)
            If t = "" AndAlso Not editing Then
                Dim prompt = If(Properties.NullValuePrompt <> "", Properties.NullValuePrompt, If(RepositoryItem.IsNullValue(EditValue), Properties.NullText, ""))
                If prompt <> "" Then
                    SetBoxText(prompt, True)
                    RaiseTextChanged()
                    Return
                End If
            End If
            If Box.Text <> t OrElse _showingPrompt Then SetBoxText(t, False)
            RaiseTextChanged()
        End Sub

        Private Sub SetBoxText(t As String, prompt As Boolean)
            _updating = True
            Try
                _showingPrompt = prompt
                Box.ForeColor = If(prompt, SystemColors.GrayText, ForeColor)
                Dim tb = TryCast(Box, TextBox)
                If tb IsNot Nothing Then tb.PasswordChar = If(prompt, ControlChars.NullChar, Properties.PasswordChar)
                Box.Text = t
            Finally
                _updating = False
            End Try
        End Sub

        Private Sub RaiseTextChanged()
            Dim t = Text
            If t = _lastText Then Return
            _lastText = t
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If _updating Then Return
            If _showingPrompt Then _showingPrompt = False : Box.ForeColor = ForeColor
            If ParseWhileTyping Then
                Dim v As Object = Nothing
                If TryParseText(Box.Text, v) AndAlso Not ChangeEditValue(v) Then
                    Dim pos = Math.Max(0, Box.SelectionStart - 1)
                    SetBoxText(FormatText(EditValue, True), False)
                    Box.SelectionStart = Math.Min(pos, Box.TextLength)
                End If
            End If
            RaiseTextChanged()
        End Sub

        ''' Takes the typed text as the value (or restores the value's text when it is no value).
        Protected Sub CommitText()
            If Not _showingPrompt Then
                Dim v As Object = Nothing
                If TryParseText(Box.Text, v) Then ChangeEditValue(v)
            End If
            RefreshDisplay()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            If _showingPrompt AndAlso Box IsNot Nothing Then Box.ForeColor = SystemColors.GrayText
        End Sub
    End Class

    ''' Text editor with a strip of EditorButtons (Properties.Buttons) beside the box.
    Partial Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _strip As New List(Of Control)

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Box Is Nothing OrElse _strip Is Nothing Then Return
            Dim p = Properties
            If p.TextEditStyle = TextEditStyles.DisableTextEditor Then Box.ReadOnly = True
            Box.Visible = p.TextEditStyle <> TextEditStyles.HideTextEditor
            BuildButtons()
        End Sub

        Private Sub BuildButtons()
            SuspendLayout()
            For Each b In _strip
                Controls.Remove(b)
                b.Dispose()
            Next
            _strip.Clear()
            For Each eb In Properties.Buttons
                Dim c = CreateButtonControl(eb)
                c.Dock = If(eb.IsLeft, DockStyle.Left, DockStyle.Right)
                c.Visible = eb.Visible
                c.Enabled = eb.Enabled
                _strip.Add(c)
                Controls.Add(c)
            Next
            Box.BringToFront()
            ResumeLayout()
        End Sub

        ''' <summary>
        ''' Each editor button is a separate WinForms Button docked beside the box in this stub,
        ''' while DevExpress paints the buttons inside the editor itself.
        ''' </summary>
        Friend Overridable Function CreateButtonControl(eb As EditorButton) As Control
            Dim btn As New Button() With {
                .Text = If(eb.ImageOptions.Image Is Nothing AndAlso eb.ImageOptions.SvgImage Is Nothing, eb.GlyphText(), ""),
                .Image = If(eb.ImageOptions.Image, eb.ImageOptions.SvgImage?.Render(If(eb.ImageOptions.SvgImageSize.IsEmpty, New Size(16, 16), eb.ImageOptions.SvgImageSize))),
                .Width = If(eb.Width > 0, eb.Width, 20),
                .TabStop = False,
                .FlatStyle = FlatStyle.Flat,
                .Tag = eb}
            btn.FlatAppearance.BorderSize = 0
            AddHandler btn.MouseDown, Sub(s, e) If e.Button = MouseButtons.Left Then PerformButtonPressed(eb)
            AddHandler btn.Click, Sub(s, e) PerformButtonClick(eb)
            Return btn
        End Function

        Private Sub PerformButtonPressed(button As EditorButton)
            If Not Enabled OrElse Not button.Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
        End Sub

        ''' Clicks an editor button: fires ButtonClick, then does the button's own work (drop-down, clear...).
        Friend Sub PerformButtonClick(button As EditorButton)
            If Not Enabled OrElse Not button.Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
            OnButtonClick(button)
        End Sub

        Protected Overridable Sub OnButtonClick(button As EditorButton)
        End Sub
    End Class

End Namespace
