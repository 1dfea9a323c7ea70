' Stand-in for DevExpress XtraBars.Ribbon gallery control (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon.Gallery

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum GalleryItemAutoSizeMode
        [Default] = 0
        None = 1
        Vertical = 2
        Fit = 3
    End Enum

    Public Enum ItemCheckMode
        None = 0
        [Single] = 1
        SingleRadio = 2
        Multiple = 3
        SingleInGroup = 4
        SingleRadioInGroup = 5
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Class GalleryItem
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property Value As Object
        Public Property Checked As Boolean
        Friend Bounds As Rectangle
    End Class

    Public Class GalleryItemEventArgs
        Inherits EventArgs
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Delegate Sub GalleryItemEventHandler(sender As Object, e As GalleryItemEventArgs)

    Public Class GalleryItemClickEventArgs
        Inherits GalleryItemEventArgs
        Public Sub New(item As GalleryItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public ReadOnly Property Items As New GalleryItemCollection()
        Friend CaptionBounds As Rectangle

        Public Class GalleryItemCollection
            Inherits Collection(Of GalleryItem)
            Friend Event Changed As EventHandler
            Public Sub AddRange(items As GalleryItem())
                For Each i In items
                    Add(i)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
                MyBase.InsertItem(index, item)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Sub
            Protected Overrides Sub RemoveItem(index As Integer)
                MyBase.RemoveItem(index)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Sub
            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Sub
        End Class
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property ItemCaptionAppearance As New ItemStateAppearances()
        Public Class ItemStateAppearances
            Public ReadOnly Property Normal As New AppearanceObject()
            Public ReadOnly Property Hovered As New AppearanceObject()
            Public ReadOnly Property Pressed As New AppearanceObject()
        End Class
    End Class

    ''' The groups and items of a GalleryControl, with checking (ItemCheckMode) and the click events.
    Public Class GalleryControlGallery
        Private ReadOnly _owner As GalleryControl

        Public Event ItemClick As GalleryItemClickEventHandler
        Public Event ItemCheckedChanged As GalleryItemEventHandler

        Friend Sub New(owner As GalleryControl)
            _owner = owner
            Groups = New GroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As GroupCollection
        ''' <summary>
        ''' ItemAutoSizeMode, ItemImageLocation and Appearance are stored here but never read by the
        ''' layout or painting code. Unlike DevExpress, they change nothing on screen: the image is
        ''' always drawn above the caption, in cells of fixed size with system colours.
        ''' </summary>
        Public ReadOnly Property Appearance As New GalleryAppearances()
        Public Property ImageSize As Size = New Size(32, 32)
        Public Property ItemSize As Size
        Public Property ItemAutoSizeMode As GalleryItemAutoSizeMode
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ItemImageLocation As Locations = Locations.Top
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ItemCheckMode As ItemCheckMode

        Public Function GetCheckedItem() As GalleryItem
            Return Groups.SelectMany(Function(g) g.Items).FirstOrDefault(Function(i) i.Checked)
        End Function

        Public Sub SetItemCheck(item As GalleryItem, checked As Boolean)
            If item Is Nothing OrElse item.Checked = checked Then Return
            ' Every mode except Multiple clears checked items across all groups here. This makes
            ' SingleInGroup and SingleRadioInGroup act like Single and SingleRadio. In DevExpress,
            ' the InGroup modes keep one checked item per group instead.
            If checked AndAlso ItemCheckMode <> ItemCheckMode.Multiple Then
                For Each other In Groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Checked AndAlso i IsNot item).ToList()
                    other.Checked = False
                    RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(other))
                Next
            End If
            item.Checked = checked
            _owner.Changed()
            RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(item))
        End Sub

        Friend Sub ClickItem(item As GalleryItem)
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(item))
            Select Case ItemCheckMode
                Case ItemCheckMode.None
                Case ItemCheckMode.SingleRadio, ItemCheckMode.SingleRadioInGroup
                    SetItemCheck(item, True)
                Case Else
                    SetItemCheck(item, Not item.Checked)
            End Select
        End Sub

        Friend Sub Changed()
            _owner.Changed()
        End Sub

        Public Class GroupCollection
            Inherits Collection(Of GalleryItemGroup)
            Private ReadOnly _gallery As GalleryControlGallery
            Friend Sub New(gallery As GalleryControlGallery)
                _gallery = gallery
            End Sub
            Public Sub AddRange(groups As GalleryItemGroup())
                For Each g In groups
                    Add(g)
                Next
            End Sub
            ''' <summary>
            ''' This stub refreshes the layout only when a group is inserted. Removing or clearing
            ''' groups triggers no relayout, unlike DevExpress, which refreshes the gallery whenever
            ''' its groups change.
            ''' </summary>
            Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
                MyBase.InsertItem(index, item)
                AddHandler item.Items.Changed, Sub(s, e) _gallery.Changed()
                _gallery.Changed()
            End Sub
        End Class
    End Class

    ''' A gallery of image items in groups; its GalleryControlClient draws them. A click on an item raises
    ''' ItemClick and checks it as ItemCheckMode says.
    Public Class GalleryControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            Gallery = New GalleryControlGallery(Me)
        End Sub

        Public ReadOnly Property Gallery As GalleryControlGallery
        Friend Property Client As GalleryControlClient

        Friend Sub Changed()
            If Client IsNot Nothing Then Client.Relayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    Public Class GalleryControlClient
        Inherits ScrollableControl

        Private _gallery As GalleryControl

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        Public Property GalleryControl As GalleryControl
            Get
                Return _gallery
            End Get
            Set(value As GalleryControl)
                _gallery = value
                If value IsNot Nothing Then
                    value.Client = Me
                    Dock = DockStyle.Fill
                End If
                Relayout()
            End Set
        End Property

        Private ReadOnly Property Gal As GalleryControlGallery
            Get
                Return _gallery.Gallery
            End Get
        End Property

        Private Function CellSize() As Size
            Dim g = Gal
            If Not g.ItemSize.IsEmpty Then Return g.ItemSize
            Return New Size(g.ImageSize.Width + 16, g.ImageSize.Height + If(g.ShowItemText, Font.Height + 12, 10))
        End Function

        Friend Sub Relayout()
            If _gallery Is Nothing Then Return
            Dim cell = CellSize()
            Dim perRow = Math.Max(1, (ClientSize.Width - 4) \ (cell.Width + 4))
            Dim y = 2
            For Each grp In Gal.Groups
                If Gal.ShowGroupCaption Then
                    grp.CaptionBounds = New Rectangle(0, y, ClientSize.Width, Font.Height + 8)
                    y += grp.CaptionBounds.Height
                End If
                For i = 0 To grp.Items.Count - 1
                    grp.Items(i).Bounds = New Rectangle(2 + (i Mod perRow) * (cell.Width + 4), y + (i \ perRow) * (cell.Height + 4), cell.Width, cell.Height)
                Next
                y += ((grp.Items.Count + perRow - 1) \ perRow) * (cell.Height + 4) + 4
            Next
            AutoScrollMinSize = New Size(0, y)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Relayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _gallery Is Nothing Then Return
            Dim gr = e.Graphics
            gr.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each grp In Gal.Groups
                If Gal.ShowGroupCaption Then
                    gr.FillRectangle(SystemBrushes.Control, grp.CaptionBounds)
                    TextRenderer.DrawText(gr, grp.Caption, Font, grp.CaptionBounds, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                End If
                For Each it In grp.Items
                    Dim r = it.Bounds
                    If it.Checked Then gr.FillRectangle(SystemBrushes.Highlight, r)
                    Dim textH = If(Gal.ShowItemText, Font.Height + 4, 0)
                    If it.Image IsNot Nothing Then
                        Dim box As New Rectangle(r.X + 4, r.Y + 4, r.Width - 8, r.Height - 8 - textH)
                        Dim sz = If(Gal.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch, box.Size, FitSize(it.Image.Size, box.Size))
                        gr.DrawImage(it.Image, box.X + (box.Width - sz.Width) \ 2, box.Y + (box.Height - sz.Height) \ 2, sz.Width, sz.Height)
                    End If
                    If Gal.ShowItemText Then
                        TextRenderer.DrawText(gr, it.Caption, Font, New Rectangle(r.X, r.Bottom - textH - 2, r.Width, textH),
                            If(it.Checked, SystemColors.HighlightText, ForeColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
                    End If
                Next
            Next
        End Sub

        Private Shared Function FitSize(img As Size, box As Size) As Size
            If img.Width <= box.Width AndAlso img.Height <= box.Height Then Return img
            Dim f = Math.Min(box.Width / img.Width, box.Height / img.Height)
            Return New Size(CInt(img.Width * f), CInt(img.Height * f))
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _gallery Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            Dim p = New Point(e.X - AutoScrollPosition.X, e.Y - AutoScrollPosition.Y)
            Dim hit = Gal.Groups.SelectMany(Function(g) g.Items).FirstOrDefault(Function(i) i.Bounds.Contains(p))
            If hit IsNot Nothing Then Gal.ClickItem(hit)
        End Sub
    End Class

End Namespace
