' Stand-in for DevExpress ComboBoxEdit, ImageComboBoxEdit, CheckedComboBoxEdit (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Friend Event Changed As EventHandler
        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub
        ''' <summary>
        ''' Only inserting and clearing raise Changed here; removing or replacing an item raises
        ''' nothing, whereas the DevExpress item collection reports every change to its items, so an
        ''' editor built on this stub is not refreshed after a Remove.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)
        Friend Event Changed As EventHandler
        Public Sub AddRange(items As ImageComboBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        ''' <summary>
        ''' Only inserting and clearing raise Changed here, as in ComboBoxItemCollection; removing
        ''' or replacing an item raises nothing, unlike the DevExpress collection, which reports
        ''' removals too.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As ImageComboBoxItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Friend Function IndexOfValue(value As Object) As Integer
            For i = 0 To Count - 1
                If ListData.SameValue(Me(i).Value, value) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class ListBoxItem
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return ListData.Text(Value)
        End Function
    End Class

    Public Class CheckedListBoxItem
        Inherits ListBoxItem
        Public Sub New(value As Object, description As String)
            MyBase.New(value)
            Me.Description = description
        End Sub
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), MyBase.ToString(), Description)
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of CheckedListBoxItem)
        Public Overloads Sub Add(value As Object, description As String)
            Add(New CheckedListBoxItem(value, description))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ComboBoxEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    ' Items of description, value and image index; the value is the EditValue, the description its text beside its picture in SmallImages.
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ImageComboBoxItemCollection()
        Public Property SmallImages As Object
        Public Property DropDownItemHeight As Integer
        Public Property PopupSizeable As Boolean
        Public Property AppearanceDropDown As New AppearanceObject()

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = Items.IndexOfValue(value)
            Return If(i < 0, If(RepositoryItem.IsNullValue(value), NullText, ListData.Text(value)), Items(i).Description)
        End Function

        ' The picture of SmallImages (an SvgImageCollection or an ImageCollection) at an image index; Nothing when there is none.
        Friend Function ItemImage(index As Integer) As Image
            Dim svgs = TryCast(SmallImages, SvgImageCollection)
            If svgs IsNot Nothing Then Return If(index >= 0 AndAlso index < svgs.Count, svgs(index).Render(svgs.ImageSize), Nothing)
            ' Only an SvgImageCollection or an ImageCollection gives a picture in this stub; an
            ' ImageList in SmallImages yields Nothing here, though DevExpress accepts an ImageList
            ' for it.
            Dim imgs = TryCast(SmallImages, ImageCollection)
            Return If(imgs IsNot Nothing AndAlso index >= 0 AndAlso index < imgs.Images.Count, imgs.Images(index), Nothing)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ImageComboBoxEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    ' Checked items give the EditValue: their values joined by SeparatorChar.
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New CheckedListBoxItemCollection()
        ''' <summary>
        ''' Fixed to a comma and readable only inside the assembly in this stub, whereas DevExpress
        ''' exposes SeparatorChar as a public property that can be set to another character;
        ''' CheckedValue, GetDisplayText and CheckedComboBoxEdit all split and join with this one
        ''' value.
        ''' </summary>
        Friend ReadOnly Property SeparatorChar As Char = ","c

        Friend Function CheckedValue() As Object
            Dim parts = Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) ListData.Text(i.Value)).ToArray()
            Return If(parts.Length = 0, Nothing, String.Join(SeparatorChar & " ", parts))
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If RepositoryItem.IsNullValue(value) Then Return NullText
            Dim keys = ListData.Text(value).Split(SeparatorChar).Select(Function(k) k.Trim()).ToList()
            Return String.Join(SeparatorChar & " ", Items.Where(Function(i) keys.Contains(ListData.Text(i.Value))).Select(Function(i) i.ToString()))
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New CheckedComboBoxEdit()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ' Free text or one of Properties.Items; EditValue is the chosen item (or the typed text).
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Private _lastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If ListData.SameValue(Properties.Items(i), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            Return ListData.Text(value)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            Dim lb As New ListBox() With {.IntegralHeight = False, .Width = Math.Max(Width, 120), .BorderStyle = BorderStyle.FixedSingle}
            For Each it In Properties.Items
                lb.Items.Add(it)
            Next
            lb.Height = Math.Min(200, Math.Max(1, Properties.Items.Count) * lb.ItemHeight + 4)
            lb.SelectedIndex = SelectedIndex
            Dim pick = Sub()
                           If lb.SelectedIndex >= 0 Then SelectedIndex = lb.SelectedIndex
                           ClosePopup()
                       End Sub
            AddHandler lb.MouseClick, Sub(s, e) pick()
            AddHandler lb.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then pick()
            ShowPopup(lb)
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ButtonEdit

        Public Event SelectedIndexChanged As EventHandler

        Private _lastIndex As Integer = -1
        ' The chosen item's picture, left of its description.
        Private ReadOnly _picture As New PictureBox() With {.Dock = DockStyle.Left, .Width = 20, .SizeMode = PictureBoxSizeMode.CenterImage, .Visible = False}

        Public Sub New()
            Controls.Add(_picture)
            Box.BringToFront()
            RefreshDisplay()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function

        Protected Overrides Sub RefreshDisplay()
            MyBase.RefreshDisplay()
            If _picture Is Nothing Then Return
            Dim i = SelectedIndex
            _picture.Image = If(i < 0, Nothing, Properties.ItemImage(Properties.Items(i).ImageIndex))
            If _picture.Image IsNot Nothing Then _picture.Width = _picture.Image.Width + 4
            _picture.Visible = _picture.Image IsNot Nothing
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            Dim i = Properties.Items.IndexOfValue(value)
            Return If(i < 0, "", Properties.Items(i).Description)
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            If text = FormatText(EditValue, True) Then value = EditValue : Return True
            Dim it = Properties.Items.FirstOrDefault(Function(i) String.Equals(i.Description, text, StringComparison.CurrentCultureIgnoreCase))
            If it Is Nothing Then Return False
            value = it.Value
            Return True
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                SelectedIndex = Math.Max(0, Math.Min(Properties.Items.Count - 1, SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)))
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            ' Each item shows its picture, then its description.
            Dim images = Properties.Items.Select(Function(it) Properties.ItemImage(it.ImageIndex)).ToList()
            Dim imageWidth = images.Select(Function(img) If(img Is Nothing, 0, img.Width + 4)).DefaultIfEmpty(0).Max()
            Dim lb As New ListBox() With {.IntegralHeight = False, .Width = Math.Max(Width, 120), .BorderStyle = BorderStyle.FixedSingle, .DrawMode = DrawMode.OwnerDrawFixed}
            lb.ItemHeight = Math.Max(If(Properties.DropDownItemHeight > 0, Properties.DropDownItemHeight, lb.ItemHeight), images.Select(Function(img) If(img Is Nothing, 0, img.Height + 2)).DefaultIfEmpty(0).Max())
            For Each it In Properties.Items
                lb.Items.Add(it)
            Next
            AddHandler lb.DrawItem, Sub(s, e)
                                        e.DrawBackground()
                                        If e.Index < 0 Then Return
                                        Dim img = images(e.Index)
                                        If img IsNot Nothing Then e.Graphics.DrawImage(img, e.Bounds.X + 2, e.Bounds.Y + (e.Bounds.Height - img.Height) \ 2, img.Width, img.Height)
                                        TextRenderer.DrawText(e.Graphics, Properties.Items(e.Index).Description, e.Font, New Rectangle(e.Bounds.X + 2 + imageWidth, e.Bounds.Y, e.Bounds.Width - 2 - imageWidth, e.Bounds.Height), e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                                        e.DrawFocusRectangle()
                                    End Sub
            lb.Height = Math.Min(240, Math.Max(1, Properties.Items.Count) * lb.ItemHeight + 4)
            lb.SelectedIndex = SelectedIndex
            Dim pick = Sub()
                           If lb.SelectedIndex >= 0 Then SelectedIndex = lb.SelectedIndex
                           ClosePopup()
                       End Sub
            AddHandler lb.MouseClick, Sub(s, e) pick()
            AddHandler lb.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then pick()
            ShowPopup(lb)
        End Sub
    End Class

    Public Class CheckedComboBoxEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property ParseWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function FormatText(value As Object, editing As Boolean) As String
            Return If(RepositoryItem.IsNullValue(value), "", Properties.GetDisplayText(value))
        End Function

        Protected Overrides Function TryParseText(text As String, ByRef value As Object) As Boolean
            value = EditValue
            Return True
        End Function

        ' Setting the EditValue checks the items whose values it lists.
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim keys = If(RepositoryItem.IsNullValue(EditValue), New String() {}, ListData.Text(EditValue).Split(Properties.SeparatorChar).Select(Function(k) k.Trim()).ToArray())
            For Each it In Properties.Items
                it.CheckState = If(keys.Contains(ListData.Text(it.Value)), CheckState.Checked, CheckState.Unchecked)
            Next
        End Sub

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            If Not IsDropDownButton(button) OrElse Properties.ReadOnly Then Return
            Dim lb As New CheckedListBox() With {.IntegralHeight = False, .CheckOnClick = True, .Width = Math.Max(Width, 150), .BorderStyle = BorderStyle.FixedSingle}
            For Each it In Properties.Items
                lb.Items.Add(it, it.CheckState)
            Next
            lb.Height = Math.Min(240, Math.Max(1, Properties.Items.Count) * lb.ItemHeight + 6)
            AddHandler lb.ItemCheck, Sub(s, e)
                                         Properties.Items(e.Index).CheckState = e.NewValue
                                         EditValue = Properties.CheckedValue()
                                     End Sub
            ShowPopup(lb)
        End Sub
    End Class
End Namespace
