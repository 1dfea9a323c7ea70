' Stand-in for DevExpress labels, buttons and panels (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ' The image of a label, button or tab page: a bitmap, or an SVG image drawn at SvgImageSize.
    Public Class ImageOptions
        Private _image As Image, _svg As Utils.Svg.SvgImage, _svgSize As Size
        Private _toText As ImageAlignToText = ImageAlignToText.LeftCenter, _location As ImageLocation

        Public Event Changed As EventHandler
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleLeft

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SvgImage As Utils.Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As Utils.Svg.SvgImage)
                _svg = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SvgImageSize As Size
            Get
                Return _svgSize
            End Get
            Set(value As Size)
                _svgSize = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return _toText
            End Get
            Set(value As ImageAlignToText)
                _toText = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Location As ImageLocation
            Get
                Return _location
            End Get
            Set(value As ImageLocation)
                _location = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Function GetImage() As Image
            If _image IsNot Nothing Then Return _image
            If _svg Is Nothing Then Return Nothing
            Return _svg.Render(If(_svgSize.IsEmpty, New Size(16, 16), _svgSize))
        End Function

        Friend Shared Function Relation(a As ImageAlignToText) As TextImageRelation
            Select Case a
                Case ImageAlignToText.TopLeft, ImageAlignToText.TopCenter, ImageAlignToText.TopRight : Return TextImageRelation.ImageAboveText
                Case ImageAlignToText.BottomLeft, ImageAlignToText.BottomCenter, ImageAlignToText.BottomRight : Return TextImageRelation.TextAboveImage
                Case ImageAlignToText.RightTop, ImageAlignToText.RightCenter, ImageAlignToText.RightBottom, ImageAlignToText.MiddleRight : Return TextImageRelation.TextBeforeImage
                Case ImageAlignToText.None : Return TextImageRelation.Overlay
                Case Else : Return TextImageRelation.ImageBeforeText
            End Select
        End Function
    End Class

    Public Class LabelControl
        Inherits Label

        Private _mode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _border As BorderStyles = BorderStyles.Default
        Private _sizing As Boolean

        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject()
            ImageOptions = New ImageOptions()
            AddHandler Appearance.Changed, Sub() ApplyAppearance()
            AddHandler ImageOptions.Changed, Sub() ApplyAppearance()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions
        ''' <summary>
        ''' AllowHtmlString is only stored in this stub, so tags in Text show as written, unlike
        ''' DevExpress, whose label formats the tagged text when this is True.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        ''' <summary>
        ''' Nothing here reads this property, while in DevExpress it sets where the label's image
        ''' sits beside its text; ApplyAppearance instead places any image at Appearance.ImageAlign
        ''' or middle left.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _mode
            End Get
            Set(value As LabelAutoSizeMode)
                _mode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
                FitHeight()
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse value = BorderStyles.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Private Sub ApplyAppearance()
            Appearance.ApplyTo(Me)
            TextAlign = Appearance.TextOptions.ToContentAlignment(ContentAlignment.TopLeft)
            Dim img As Image = If(Appearance.Image, ImageOptions.GetImage())
            If img IsNot Nothing Then
                Image = img
                ImageAlign = If(Appearance.Image IsNot Nothing, Appearance.ImageAlign, ContentAlignment.MiddleLeft)
            End If
            FitHeight()
        End Sub

        ' LabelAutoSizeMode.Vertical: the width stays, the height follows the wrapped text.
        Private Sub FitHeight()
            If _mode <> LabelAutoSizeMode.Vertical OrElse _sizing OrElse Width <= 0 Then Return
            _sizing = True
            Height = Math.Max(Height \ 2, TextRenderer.MeasureText(Text, Font, New Size(Width, 0), TextFormatFlags.WordBreak).Height + Padding.Vertical)
            _sizing = False
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            FitHeight()
        End Sub
    End Class

    ''' <summary>
    ''' Only the look of a link is imitated here, with blue underlined text and a hand cursor; there
    ''' is no HyperlinkClick event such as the DevExpress control raises.
    ''' </summary>
    Public Class HyperlinkLabelControl
        Inherits LabelControl

        Public Sub New()
            ForeColor = Color.Blue
            Font = New Font(Font, FontStyle.Underline)
            Cursor = Cursors.Hand
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button

        Private Shared _tips As ToolTip
        Private _toolTip As String = ""
        Private _location As ImageLocation

        Public Sub New()
            Appearance = New AppearanceObject()
            ImageOptions = New ImageOptions()
            AddHandler Appearance.Changed, Sub() ApplyLook()
            AddHandler ImageOptions.Changed, Sub() ApplyLook()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions
        ''' <summary>
        ''' ButtonStyle, PaintStyle and ShowFocusRectangle are only stored in this stub and never
        ''' change how the button is drawn, unlike DevExpress, which draws its buttons by them.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default
        Public Property PaintStyle As PaintStyles
        Public Property ShowFocusRectangle As DefaultBoolean = DefaultBoolean.Default
        Public Property SuperTip As SuperToolTip

        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return ImageOptions.ImageToTextAlignment
            End Get
            Set(value As ImageAlignToText)
                ImageOptions.ImageToTextAlignment = value
            End Set
        End Property

        Public Property ImageLocation As ImageLocation
            Get
                Return ImageOptions.Location
            End Get
            Set(value As ImageLocation)
                ImageOptions.Location = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                If _tips Is Nothing Then _tips = New ToolTip()
                _tips.SetToolTip(Me, value)
            End Set
        End Property

        Private Sub ApplyLook()
            Appearance.ApplyTo(Me)
            If Not Appearance.BackColor.IsEmpty Then UseVisualStyleBackColor = False
            TextAlign = Appearance.TextOptions.ToContentAlignment(ContentAlignment.MiddleCenter)
            Dim img As Image = ImageOptions.GetImage()
            If img Is Nothing Then Return
            Image = img
            If ImageOptions.Location = ImageLocation.MiddleCenter Then
                ImageAlign = ContentAlignment.MiddleCenter
                TextImageRelation = TextImageRelation.Overlay
            Else
                ImageAlign = If(ImageOptions.Location = ImageLocation.Far OrElse ImageOptions.Location = ImageLocation.MiddleRight, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
                TextImageRelation = ImageOptions.Relation(ImageOptions.ImageToTextAlignment)
            End If
        End Sub

        ''' <summary>
        ''' A SuperTip is reduced here to the plain text of ToText and set on the standard tool tip
        ''' when the pointer hovers, unlike the rich DevExpress super tooltip with its own title and
        ''' items.
        ''' </summary>
        Protected Overrides Sub OnMouseHover(e As EventArgs)
            MyBase.OnMouseHover(e)
            If SuperTip Is Nothing Then Return
            If _tips Is Nothing Then _tips = New ToolTip()
            _tips.SetToolTip(Me, SuperTip.ToText())
        End Sub
    End Class

    Public Class CheckButton
        Inherits SimpleButton

        Private _checked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>
    ''' DropDownButton adds nothing to SimpleButton in this stub, so it has no drop-down arrow part
    ''' and no attached drop-down menu, unlike the DevExpress control.
    ''' </summary>
    Public Class DropDownButton
        Inherits SimpleButton
    End Class

    Public Class SplitterControl
        Inherits Splitter
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _border As BorderStyles = BorderStyles.Default
        Private _contentAlign As ContentAlignment = ContentAlignment.MiddleCenter

        Public Sub New()
            Appearance = New AppearanceObject()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               Invalidate()
                                           End Sub
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property ContentImage As Image
            Get
                Return BackgroundImage
            End Get
            Set(value As Image)
                BackgroundImage = value
            End Set
        End Property

        Public Property ContentImageAlignment As ContentAlignment
            Get
                Return _contentAlign
            End Get
            Set(value As ContentAlignment)
                _contentAlign = value
                BackgroundImageLayout = If(value = ContentAlignment.TopLeft, ImageLayout.None, ImageLayout.Center)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
    End Class

    ' A panel with its caption drawn in a bar above its children.
    Public Class GroupControl
        Inherits PanelControl

        Private _showCaption As Boolean = True

        Public Sub New()
            AppearanceCaption = New AppearanceObject()
            AddHandler AppearanceCaption.Changed, Sub() RelayoutCaption()
            ResizeRedraw = True
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property AppearanceCaption As AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        ''' <summary>
        ''' CaptionLocation and GroupStyle are only stored: OnPaint always draws the caption bar
        ''' across the top, unlike DevExpress, which can also place the caption on the left, right
        ''' or bottom.
        ''' </summary>
        Public Property CaptionLocation As Locations = Locations.Top
        Public Property GroupStyle As GroupStyle

        Public Property CaptionImage As Image
            Get
                Return CaptionImageOptions.Image
            End Get
            Set(value As Image)
                CaptionImageOptions.Image = value
                Invalidate()
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                RelayoutCaption()
            End Set
        End Property

        Private ReadOnly Property CaptionFont As Font
            Get
                Return If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font)
            End Get
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return If(_showCaption, Math.Max(21, CaptionFont.Height + 8), 0)
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                Dim h As Integer = CaptionHeight
                Return New Rectangle(r.X + 2, r.Y + h, Math.Max(0, r.Width - 4), Math.Max(0, r.Height - h - 2))
            End Get
        End Property

        Private Sub RelayoutCaption()
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _showCaption Then Return
            Dim bar As New Rectangle(0, 0, ClientSize.Width, CaptionHeight)
            Using b As New SolidBrush(ControlPaint.Light(SystemColors.Control, 0.3F))
                e.Graphics.FillRectangle(b, bar)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, bar.Bottom - 1, bar.Right, bar.Bottom - 1)
            Dim x As Integer = 4
            If CaptionImage IsNot Nothing Then
                e.Graphics.DrawImage(CaptionImage, x, (bar.Height - CaptionImage.Height) \ 2)
                x += CaptionImage.Width + 4
            End If
            Dim fore As Color = If(AppearanceCaption.Options.UseForeColor AndAlso Not AppearanceCaption.ForeColor.IsEmpty, AppearanceCaption.ForeColor, ForeColor)
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or If(RightToLeft = RightToLeft.Yes, TextFormatFlags.Right Or TextFormatFlags.RightToLeft, TextFormatFlags.Left)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Rectangle(x, 0, bar.Width - x - 4, bar.Height), fore, flags)
        End Sub
    End Class

    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y As Integer = ClientSize.Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, y, ClientSize.Width, y)
        End Sub
    End Class

    Public Class SvgImageBoxItemStates
        Public ReadOnly Property Normal As New AppearanceObjectWithFill
    End Class

    Public Class AppearanceObjectWithFill
        Inherits AppearanceObject
        Public Property FillColor As Color
    End Class

    ' Shows an SVG image, drawn at the box's size.
    Public Class SvgImageBox
        Inherits Control
        Implements ISupportInitialize

        Private _svg As Utils.Svg.SvgImage
        Private _sizeMode As SvgImageSizeMode = SvgImageSizeMode.Zoom

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ResizeRedraw = True
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property ItemAppearance As New SvgImageBoxItemStates

        Public Property SvgImage As Utils.Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As Utils.Svg.SvgImage)
                _svg = value
                Invalidate()
            End Set
        End Property

        Public Property SizeMode As SvgImageSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As SvgImageSizeMode)
                _sizeMode = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _svg Is Nothing OrElse ClientSize.Width <= 0 OrElse ClientSize.Height <= 0 Then Return
            Dim img As Utils.Svg.SvgImage = _svg
            Dim fill As Color = ItemAppearance.Normal.FillColor
            If Not fill.IsEmpty Then img = _svg.Clone(Sub(el, h) h("Fill") = String.Format("#{0:X2}{1:X2}{2:X2}", fill.R, fill.G, fill.B))
            Dim side As Integer = Math.Min(ClientSize.Width, ClientSize.Height)
            ' Only Stretch fills the box; Zoom, Clip and Squeeze all draw into a square of the
            ' shorter side, unlike DevExpress, where Clip keeps the image's own size and Zoom
            ' keeps its aspect ratio.
            Dim sz As Size = If(_sizeMode = SvgImageSizeMode.Stretch, ClientSize, New Size(side, side))
            Using bmp As Bitmap = img.Render(sz)
                e.Graphics.DrawImage(bmp, (ClientSize.Width - sz.Width) \ 2, (ClientSize.Height - sz.Height) \ 2, sz.Width, sz.Height)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
