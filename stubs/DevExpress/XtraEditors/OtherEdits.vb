' Stand-in for DevExpress CheckEdit, ToggleSwitch, track bars, ProgressBarControl, RatingControl, PictureEdit (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' Check box editor: EditValue is a Boolean (Checked); Text is Properties.Caption.
    Public Class CheckEdit
        Inherits BaseEdit

        Friend ReadOnly Box As New CheckBox() With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private _syncing As Boolean

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Controls.Add(Box)
            HookInner(Box)
            AddHandler Box.CheckStateChanged, AddressOf BoxCheckStateChanged
            EditValue = False
            Size = New Size(75, 19)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property InnerControl As Control
            Get
                Return Box
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                ' CheckState here is only ever Checked or Unchecked, and setting Indeterminate
                ' stores False. The DevExpress CheckEdit can hold a grayed state when its
                ' Properties.AllowGrayed is on.
                Return If(CBool(EditValue), CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                EditValue = value = CheckState.Checked
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        ''' <summary>
        ''' This stub turns every EditValue into a Boolean. The DevExpress CheckEdit keeps the value
        ''' it is given and checks it against Properties.ValueChecked and ValueUnchecked. So a
        ''' string such as "y" stays a string there, but becomes True here.
        ''' </summary>
        Protected Overrides Function ConvertEditValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return value
            If TypeOf value Is String Then
                Dim s = DirectCast(value, String).Trim()
                Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("y", StringComparison.OrdinalIgnoreCase)
            End If
            Return Convert.ToDouble(value) <> 0
        End Function

        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Dim p = Properties
            Box.Text = p.Caption
            Box.AutoCheck = Not p.ReadOnly
            Box.CheckAlign = If(p.GlyphAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            Box.TextAlign = ContentAlignment.MiddleLeft
            If p.AutoWidth Then Width = Box.PreferredSize.Width
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If Box Is Nothing Then Return
            _syncing = True
            Box.CheckState = CheckState
            _syncing = False
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            RefreshDisplay()
            If Properties.IsLoading Then Return
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub BoxCheckStateChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            If Not ChangeEditValue(Box.Checked) Then RefreshDisplay()
        End Sub
    End Class

    ''' On/off switch: IsOn is the Boolean EditValue; the caption shows OnText or OffText.
    Public Class ToggleSwitch
        Inherits CheckEdit

        Public Sub New()
            ' The switch is drawn as a push-style check box that shows OnText or OffText as its
            ' caption. The DevExpress ToggleSwitch draws a sliding switch.
            Box.Appearance = Appearance.Button
            Box.TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemToggleSwitch()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub RefreshDisplay()
            MyBase.RefreshDisplay()
            If Box IsNot Nothing AndAlso TypeOf MyBase.Properties Is RepositoryItemToggleSwitch Then Box.Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub
    End Class

    ''' Track bar: Value is the Integer EditValue, within Properties.Minimum..Maximum.
    Public Class TrackBarControl
        Inherits BaseEdit
        Implements ISupportInitialize

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so property changes made between them
        ''' take effect at once. The DevExpress track bar defers those updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend ReadOnly Bar As New TrackBar() With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private _syncing As Boolean
        Private ReadOnly _tip As New ToolTip()

        Public Sub New()
            Controls.Add(Bar)
            HookInner(Bar)
            AddHandler Bar.ValueChanged, Sub(s, e)
                                             If _syncing Then Return
                                             If Not ChangeEditValue(Bar.Value) Then RefreshDisplay()
                                             If Properties.ShowValueToolTip Then _tip.Show(Bar.Value.ToString(), Bar, 0, -20, 800)
                                         End Sub
            EditValue = 0
            Size = New Size(104, 45)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTrackBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property

        Protected Overrides ReadOnly Property InnerControl As Control
            Get
                Return Bar
            End Get
        End Property

        Public Property Value As Integer
            Get
                Return CInt(EditValue)
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Dim v = If(value Is Nothing OrElse TypeOf value Is DBNull, 0, CInt(value))
            Return Math.Min(Math.Max(v, Properties.Minimum), Math.Max(Properties.Minimum, Properties.Maximum))
        End Function

        Protected Overrides Sub OnPropertiesChanged()
            If Bar Is Nothing Then Return
            Dim p = Properties
            _syncing = True
            Bar.Minimum = p.Minimum
            Bar.Maximum = Math.Max(p.Minimum, p.Maximum)
            Bar.SmallChange = p.SmallChange
            Bar.TickFrequency = p.TickFrequency
            Bar.TickStyle = p.TickStyle
            Bar.Orientation = p.Orientation
            Bar.Enabled = Not p.ReadOnly
            _syncing = False
            If Not p.IsLoading Then EditValue = EditValue
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If Bar Is Nothing Then Return
            _syncing = True
            Bar.Value = Math.Min(Math.Max(Value, Bar.Minimum), Bar.Maximum)
            _syncing = False
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            RefreshDisplay()
        End Sub
    End Class

    Public Class ZoomTrackBarControl
        Inherits TrackBarControl

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemZoomTrackBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemZoomTrackBar)
            End Get
        End Property
    End Class

    ''' Progress bar: Position is the Integer EditValue, within Properties.Minimum..Maximum.
    Public Class ProgressBarControl
        Inherits BaseEdit

        Friend ReadOnly Bar As New ProgressBar() With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Bar)
            HookInner(Bar)
            EditValue = 0
            Size = New Size(100, 18)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Return CInt(EditValue)
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Dim v = If(value Is Nothing OrElse TypeOf value Is DBNull, 0, CInt(value))
            Return Math.Min(Math.Max(v, Properties.Minimum), Math.Max(Properties.Minimum, Properties.Maximum))
        End Function

        Protected Overrides Sub OnPropertiesChanged()
            If Bar Is Nothing Then Return
            Bar.Minimum = Properties.Minimum
            Bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            If Not Properties.IsLoading Then EditValue = EditValue
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If Bar Is Nothing Then Return
            Bar.Value = Math.Min(Math.Max(Position, Bar.Minimum), Bar.Maximum)
            Invalidate(True)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            RefreshDisplay()
        End Sub
    End Class

    ''' Star rating: Rating is the Decimal EditValue; clicking star n sets n.
    Public Class RatingControl
        Inherits BaseEdit

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            EditValue = 0D
            Size = New Size(100, 16)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRatingControl()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRatingControl
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRatingControl)
            End Get
        End Property

        Public Property Rating As Decimal
            Get
                Return CDec(EditValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            Dim v = If(value Is Nothing OrElse TypeOf value Is DBNull, 0D, CDec(value))
            Return Math.Min(Math.Max(v, 0D), CDec(Properties.ItemCount))
        End Function

        Protected Overrides Sub RefreshDisplay()
            Invalidate()
        End Sub

        Private Function ItemSize() As Integer
            Return Math.Max(8, Math.Min(Height - 2, (Width - Properties.ItemIndent * (Properties.ItemCount - 1)) \ Math.Max(1, Properties.ItemCount)))
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Properties.ReadOnly Then Return
            Dim n = Math.Min(Properties.ItemCount, e.X \ (ItemSize() + Properties.ItemIndent) + 1)
            Rating = If(Rating = n, 0, n)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim size = ItemSize()
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i = 0 To Properties.ItemCount - 1
                Dim x = i * (size + Properties.ItemIndent)
                Dim pts = Enumerable.Range(0, 10).Select(Function(k)
                                                             Dim r = If(k Mod 2 = 0, size / 2.0, size / 5.0)
                                                             Dim a = Math.PI * (k / 5.0 - 0.5)
                                                             Return New PointF(CSng(x + size / 2.0 + r * Math.Cos(a)), CSng((Height - size) / 2.0 + size / 2.0 + r * Math.Sin(a)))
                                                         End Function).ToArray()
                ' Stars are filled only whole, rounding Rating to the nearest integer, so 2.5
                ' rounds to 2 (banker's rounding) and fills two stars. The DevExpress
                ' RatingControl can fill part of a star, depending on Properties.FillPrecision.
                Using b As New SolidBrush(If(i < Math.Round(Rating), Color.Gold, SystemColors.ControlLight))
                    e.Graphics.FillPolygon(b, pts)
                End Using
                e.Graphics.DrawPolygon(SystemPens.ControlDark, pts)
            Next
        End Sub
    End Class

    ''' Picture editor: EditValue is an Image or the image's bytes; the context menu loads or clears a picture.
    Public Class PictureEdit
        Inherits BaseEdit

        Friend ReadOnly Box As New PictureBox() With {.Dock = DockStyle.Fill, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}

        Public Sub New()
            Controls.Add(Box)
            HookInner(Box)
            Dim menu As New ContextMenuStrip()
            menu.Items.Add("Load...", Nothing, Sub(s, e) LoadImage())
            menu.Items.Add("Clear", Nothing, Sub(s, e) If Not Properties.ReadOnly Then EditValue = Nothing)
            AddHandler menu.Opening, Sub(s, e) e.Cancel = Properties.ReadOnly
            Box.ContextMenuStrip = menu
            AddHandler Box.Paint, AddressOf PaintNullText
            Size = New Size(100, 96)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property InnerControl As Control
            Get
                Return Box
            End Get
        End Property

        Public Property Image As Image
            Get
                Return Box.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Private _svg As DevExpress.Utils.Svg.SvgImage

        ''' An SVG picture, drawn at SvgImageSize (or the editor's size) in place of EditValue.
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As DevExpress.Utils.Svg.SvgImage)
                _svg = value
                RefreshDisplay()
            End Set
        End Property

        Public Property SvgImageSize As Size

        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Box.SizeMode = RepositoryItemPictureEdit.ToSizeMode(Properties.SizeMode)
            Box.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If Box Is Nothing Then Return
            If _svg IsNot Nothing Then
                Box.Image = _svg.Render(If(SvgImageSize.IsEmpty, If(Properties.SvgImageSize.IsEmpty, Box.ClientSize, Properties.SvgImageSize), SvgImageSize))
            Else
                Box.Image = RepositoryItemPictureEdit.ToImage(EditValue)
            End If
            Box.Invalidate()
        End Sub

        Private Sub PaintNullText(sender As Object, e As PaintEventArgs)
            If Box.Image IsNot Nothing OrElse String.IsNullOrEmpty(Properties.NullText) Then Return
            TextRenderer.DrawText(e.Graphics, Properties.NullText, Font, Box.ClientRectangle, SystemColors.GrayText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Private Sub LoadImage()
            If Properties.ReadOnly Then Return
            Using dlg As New OpenFileDialog() With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff|All files|*.*"}
                If dlg.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                Dim bytes = IO.File.ReadAllBytes(dlg.FileName)
                EditValue = If(TypeOf EditValue Is Byte(), CType(bytes, Object), RepositoryItemPictureEdit.ToImage(bytes))
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum CheckBoxStyle
        [Default] = 0
        SvgToggle1 = 14
    End Enum

    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        Squeeze = 3
        StretchHorizontal = 4
        StretchVertical = 5
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum PaintStyles
        [Default] = 0
        Light = 1
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ScrollThumbStyle
        Rectangle = 0
        ArrowDownRight = 1
    End Enum

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property AutoWidth As Boolean
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptionsSettings()

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function GetDisplayText(value As Object) As String
            If IsNullValue(value) Then Return NullText
            Return Convert.ToString(value)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New CheckEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Public Class CheckBoxOptionsSettings
            Public Property Style As CheckBoxStyle
            Public Property SvgColorChecked As Color
            Public Property SvgColorUnchecked As Color
            Public Property SvgImageSize As Size
        End Class
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit

        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"

        Public Overrides Function GetDisplayText(value As Object) As String
            If IsNullValue(value) Then Return NullText
            Return If(Convert.ToBoolean(value), OnText, OffText)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ToggleSwitch()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        Private _minimum As Integer
        Private _maximum As Integer = 10

        Public Property SmallChange As Integer = 1
        Public Property TickFrequency As Integer = 1
        Public Property TickStyle As TickStyle = TickStyle.BottomRight
        Public Property Orientation As Orientation = Orientation.Horizontal
        ''' <summary>
        ''' No code here reads ShowLabels, InvertLayout, AutoSize or LabelAppearance. The DevExpress
        ''' track bar draws value labels along the ticks when ShowLabels is set.
        ''' </summary>
        Public Property ShowLabels As Boolean
        Public Property ShowValueToolTip As Boolean
        Public Property InvertLayout As Boolean
        Public Property AutoSize As Boolean = True
        Public Property LabelAppearance As New AppearanceObject()

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                _minimum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New TrackBarControl()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar

        Public Property ScrollThumbStyle As ScrollThumbStyle

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ZoomTrackBarControl()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Private _minimum As Integer
        Private _maximum As Integer = 100

        ''' <summary>
        ''' The progress bar here never reads PercentView or ShowTitle, so no text appears on it.
        ''' The DevExpress ProgressBarControl shows the position as text when ShowTitle is set, as a
        ''' percentage if PercentView is on.
        ''' </summary>
        Public Property PercentView As Boolean = True
        Public Property ShowTitle As Boolean

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                _minimum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ProgressBarControl()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemRatingControl
        Inherits RepositoryItem

        Public Property ItemCount As Integer = 5
        Public Property ItemIndent As Integer = 2
        Public Property AutoSize As Boolean = True

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New RatingControl()
            ed.SetProperties(Me)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As PictureSizeMode = PictureSizeMode.Clip

        ''' <summary>
        ''' No code here reads ShowCameraMenuItem, and the stub's context menu offers only Load and
        ''' Clear. The DevExpress PictureEdit menu also has Cut, Copy, Paste and Save.
        ''' </summary>
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property SvgImageSize As Size

        Public Property SizeMode As PictureSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As PictureSizeMode)
                _sizeMode = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(IsNullValue(value), NullText, "")
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New PictureEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Friend Shared Function ToSizeMode(mode As PictureSizeMode) As PictureBoxSizeMode
            Select Case mode
                ' Squeeze maps to Zoom here, so a small image is enlarged to fill the box. In
                ' DevExpress, Squeeze leaves an image that fits at its own size. StretchHorizontal
                ' and StretchVertical both stretch the image in both directions here, not along
                ' one axis only.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : Return PictureBoxSizeMode.Zoom
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : Return PictureBoxSizeMode.StretchImage
                Case Else : Return PictureBoxSizeMode.Normal
            End Select
        End Function

        ''' The Image of an EditValue: an Image as it is, bytes decoded; Nothing for anything else.
        Friend Shared Function ToImage(value As Object) As Image
            If TypeOf value Is Image Then Return DirectCast(value, Image)
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Return Image.FromStream(New IO.MemoryStream(bytes))
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit

        Public Property LinkColorUseParentAppearance As Boolean
    End Class

End Namespace
