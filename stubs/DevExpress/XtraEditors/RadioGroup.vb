' Stand-in for DevExpress RadioGroup (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Private _description As String = ""
        Private _enabled As Boolean = True
        Friend Event Changed As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            _description = If(description, "")
        End Sub
        Public Property Value As Object
        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)
        Friend Event Changed As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnItemChanged
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf OnItemChanged
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each i In Me
                RemoveHandler i.Changed, AddressOf OnItemChanged
            Next
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private _columns As Integer
        Private _layout As RadioGroupItemsLayout
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property FlowLayoutItemHorzIndent As Integer
        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(value As Integer)
                _columns = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ItemsLayout As RadioGroupItemsLayout
            Get
                Return _layout
            End Get
            Set(value As RadioGroupItemsLayout)
                _layout = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim it = Items.FirstOrDefault(Function(i) ListData.SameValue(i.Value, value))
            Return If(it Is Nothing, NullText, it.Description)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New RadioGroup()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ' One RadioButton per item; EditValue is the chosen item's Value.
    Public Class RadioGroup
        Inherits BaseEdit

        ''' <summary>
        ''' Each item is a standard Windows Forms RadioButton in this stub, so the items look like
        ''' system radio buttons, unlike DevExpress, whose RadioGroup paints its own skinned radio
        ''' glyphs.
        ''' </summary>
        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _index As Integer = -1
        Private _forcedIndex As Integer = -2
        Private _updating As Boolean

        Public Event SelectedIndexChanged As EventHandler
        Public Property BorderStyle As BorderStyles

        Public Sub New()
            Size = New Size(200, 24)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then value = -1
                _forcedIndex = value
                Try
                    EditValue = If(value < 0, Nothing, Properties.Items(value).Value)
                Finally
                    _forcedIndex = -2
                End Try
                SetIndex(value)
            End Set
        End Property

        Private Function IndexOfValue(v As Object) As Integer
            Dim items = Properties.Items
            If _index >= 0 AndAlso _index < items.Count AndAlso ListData.SameValue(items(_index).Value, v) Then Return _index
            For i = 0 To items.Count - 1
                If ListData.SameValue(items(i).Value, v) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            SetIndex(If(_forcedIndex <> -2, _forcedIndex, IndexOfValue(EditValue)))
        End Sub

        Private Sub SetIndex(i As Integer)
            If i = _index Then Return
            _index = i
            ShowChecked()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowChecked()
            _updating = True
            For i = 0 To _buttons.Count - 1
                _buttons(i).Checked = (i = _index)
            Next
            _updating = False
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            If _buttons Is Nothing Then Return
            MyBase.OnPropertiesChanged()
            Dim items = Properties.Items
            If _buttons.Count <> items.Count Then
                SuspendLayout()
                For Each b In _buttons
                    Controls.Remove(b)
                    b.Dispose()
                Next
                _buttons.Clear()
                For i = 0 To items.Count - 1
                    Dim idx = i
                    Dim b As New RadioButton() With {.AutoSize = False, .AutoEllipsis = True}
                    AddHandler b.CheckedChanged, Sub(s, e) If Not _updating AndAlso b.Checked AndAlso Not Properties.ReadOnly Then SelectedIndex = idx
                    AddHandler b.Click, Sub(s, e) If Properties.ReadOnly Then ShowChecked()
                    _buttons.Add(b)
                    Controls.Add(b)
                Next
                ResumeLayout()
            End If
            For i = 0 To items.Count - 1
                _buttons(i).Text = items(i).Description
                _buttons(i).Enabled = items(i).Enabled
            Next
            _index = IndexOfValue(EditValue)
            ShowChecked()
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _buttons Is Nothing OrElse _buttons.Count = 0 Then Return
            Dim n = _buttons.Count
            If Properties.ItemsLayout = RadioGroupItemsLayout.Flow Then
                Dim x = 2
                For Each b In _buttons
                    b.Width = TextRenderer.MeasureText(b.Text, Font).Width + 24
                    b.Height = Math.Min(ClientSize.Height, 22)
                    b.Location = New Point(x, Math.Max(0, (ClientSize.Height - b.Height) \ 2))
                    x += b.Width + Properties.FlowLayoutItemHorzIndent
                Next
                Return
            End If
            Dim cols = If(Properties.Columns > 0, Math.Min(Properties.Columns, n), If(Properties.ItemsLayout = RadioGroupItemsLayout.Column, 1, n))
            Dim rows = CInt(Math.Ceiling(n / cols))
            Dim w = Math.Max(1, (ClientSize.Width - 4) \ cols), h = Math.Max(1, ClientSize.Height \ rows)
            For i = 0 To n - 1
                _buttons(i).Bounds = New Rectangle(2 + (i Mod cols) * w, (i \ cols) * h, w, Math.Min(h, Math.Max(h, 18)))
            Next
        End Sub
    End Class
End Namespace
