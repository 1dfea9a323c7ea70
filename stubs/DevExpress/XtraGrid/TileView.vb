' Stand-in for DevExpress XtraGrid tile views (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraEditors
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum

    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Squeeze
        Stretch
        ZoomInside
        ZoomOutside
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.TableLayout
    Public Class TableDefinitionLength
        Public Property Value As Double
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
        Public Property AutoHeight As Boolean
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class TileViewColumn
        Inherits GridColumn
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile
    Public Enum HighlightFocusedTileStyle
        [Default]
        None
        Border
        Content
        VisualStudio2013
    End Enum

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
    End Class

    Public Class TileItemElementImageOptions
        Public Property ImageAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public Property ImageScaleMode As DevExpress.XtraEditors.TileItemImageScaleMode
        Public Property SvgImageSize As Size
    End Class

    Public Class TileViewItemElement
        Public Property Name As String = ""
        Public Property Column As GridColumn
        Public Property Text As String = ""
        Public Property TextAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public Property RowIndex As Integer
        Public Property Height As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public ReadOnly Property Appearance As New TileItemAppearances()
        Public ReadOnly Property ImageOptions As New TileItemElementImageOptions()
    End Class

    Public Class TileViewItem
        Public Sub New(rowHandle As Integer, elements As List(Of TileViewItemElement))
            Me.RowHandle = rowHandle
            Me.Elements = elements
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Elements As List(Of TileViewItemElement)
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
    End Class
    Public Delegate Sub TileViewItemClickEventHandler(sender As Object, e As TileViewItemClickEventArgs)

    Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
    End Class
    Public Delegate Sub TileViewItemCustomizeEventHandler(sender As Object, e As TileViewItemCustomizeEventArgs)

    Public Class TileViewOptionsTiles
        Public Property AllowItemHover As Boolean
        Public Property HighlightFocusedTileStyle As HighlightFocusedTileStyle
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer = 5
        Public Property ItemPadding As Padding
        Public Property ItemSize As New Size(200, 100)
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property Padding As Padding
        Public Property RowCount As Integer
    End Class

    ' Rows shown as tiles: each tile lays the template's elements out by their rows, with the values of their columns.
    Public Class TileView
        Inherits ColumnView

        Private _panel As FlowLayoutPanel

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler

        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public ReadOnly Property TileRows As New List(Of DevExpress.XtraEditors.TableLayout.TableRowDefinition)
        ''' <summary>
        ''' Column definitions are never read in this stub, so elements that share a row index each
        ''' take their own band and stack vertically. DevExpress places such elements side by side
        ''' in the template's table columns.
        ''' </summary>
        Public ReadOnly Property TileColumns As New List(Of DevExpress.XtraEditors.TableLayout.TableColumnDefinition)

        Protected Overrides Function CreateViewControl() As Control
            _panel = New FlowLayoutPanel With {.AutoScroll = True, .WrapContents = True, .BackColor = SystemColors.Window}
            UpdateViewControl(True)
            Return _panel
        End Function

        Friend Overrides Sub SyncFocus()
            If _panel Is Nothing Then Return
            For Each t As Control In _panel.Controls
                Dim focused = CInt(t.Tag) = FocusedRowHandle
                ' The focused tile always gets a 3D border here, and HighlightFocusedTileStyle is
                ' never consulted. DevExpress draws the focus highlight that this option selects.
                CType(t, Panel).BorderStyle = If(focused, BorderStyle.Fixed3D, BorderStyle.FixedSingle)
            Next
        End Sub

        Friend Overrides Sub UpdateViewControl(rowsChanged As Boolean)
            If _panel Is Nothing Then Return
            _panel.SuspendLayout()
            Try
                For Each c As Control In _panel.Controls.Cast(Of Control)().ToList()
                    c.Dispose()
                Next
                _panel.Controls.Clear()
                _panel.Padding = OptionsTiles.Padding
                ' A positive RowCount only switches the flow to top-down here, so the number of
                ' tile rows then follows the panel's height. DevExpress lays out exactly RowCount
                ' rows in horizontal orientation.
                _panel.FlowDirection = If(OptionsTiles.Orientation = Orientation.Horizontal AndAlso OptionsTiles.RowCount > 0, FlowDirection.TopDown, FlowDirection.LeftToRight)
                For h = 0 To DataRowCount - 1
                    _panel.Controls.Add(MakeTile(h))
                Next
            Finally
                _panel.ResumeLayout()
            End Try
            SyncFocus()
        End Sub

        Private Function MakeTile(h As Integer) As Control
            Dim item As New TileViewItem(h, TileTemplate.ToList())
            ' Each tile gets IndentBetweenItems \ 2 + 1 on every side, and neighbouring margins
            ' add up. With the default of 5, that is a margin of 3, so tiles end up 6 pixels apart
            ' instead of the 5 that DevExpress leaves between items.
            Dim tile As New Panel With {.Size = OptionsTiles.ItemSize, .Tag = h, .BorderStyle = BorderStyle.FixedSingle, .Padding = OptionsTiles.ItemPadding,
                .Margin = New Padding(OptionsTiles.IndentBetweenItems \ 2 + 1), .Cursor = Cursors.Hand}
            For Each r In FormatRules.RulesFor(Me, h, Nothing)
                If r.Options.UseBackColor Then tile.BackColor = r.BackColor
                If r.Options.UseForeColor Then tile.ForeColor = r.ForeColor
            Next
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs(item))
            If Not item.AppearanceItem.Normal.BackColor.IsEmpty Then tile.BackColor = item.AppearanceItem.Normal.BackColor
            For Each el In TileTemplate.OrderByDescending(Function(x) x.RowIndex)
                tile.Controls.Add(MakeElement(h, el))
            Next
            Dim click As EventHandler = Sub(s, e)
                                            FocusedRowHandle = h
                                            RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs(item))
                                            RaiseClick()
                                        End Sub
            AddHandler tile.Click, click
            For Each c As Control In tile.Controls
                AddHandler c.Click, click
            Next
            Return tile
        End Function

        Private Function MakeElement(h As Integer, el As TileViewItemElement) As Control
            Dim value = If(el.Column Is Nothing, Nothing, GetRowCellValue(h, el.Column))
            Dim rowDef = If(el.RowIndex >= 0 AndAlso el.RowIndex < TileRows.Count, TileRows(el.RowIndex), Nothing)
            Dim last = el.RowIndex >= TileTemplate.Max(Function(x) x.RowIndex)
            Dim ctl As Control
            Dim img = TileImage(value)
            If img IsNot Nothing Then
                ctl = New PictureBox With {.Image = img, .SizeMode = If(el.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale, PictureBoxSizeMode.CenterImage, PictureBoxSizeMode.Zoom)}
            Else
                Dim text = If(el.Column Is Nothing, el.Text, el.Column.GetDisplayText(value))
                Dim lbl As New Label With {.Text = text, .AutoEllipsis = True, .TextAlign = ToContent(el.TextAlignment), .BackColor = Color.Transparent}
                If el.Appearance.Normal.Options.UseFont Then lbl.Font = el.Appearance.Normal.Font
                If el.Column IsNot Nothing AndAlso el.Column.AppearanceCell.Options.UseFont Then lbl.Font = el.Column.AppearanceCell.Font
                If el.Column IsNot Nothing AndAlso el.Column.AppearanceCell.Options.UseForeColor Then lbl.ForeColor = el.Column.AppearanceCell.ForeColor
                ctl = lbl
            End If
            If el.Appearance.Normal.Options.UseBackColor Then ctl.BackColor = el.Appearance.Normal.BackColor
            If last Then
                ctl.Dock = DockStyle.Fill
            Else
                ctl.Dock = DockStyle.Top
                ctl.Height = If(el.Height > 0, el.Height, If(rowDef IsNot Nothing AndAlso rowDef.Length.Value > 0, CInt(rowDef.Length.Value), 20))
            End If
            Return ctl
        End Function

        Private Shared Function TileImage(value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Return Image.FromStream(New IO.MemoryStream(bytes))
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Private Shared Function ToContent(a As DevExpress.XtraEditors.TileItemContentAlignment) As ContentAlignment
            Select Case a
                Case DevExpress.XtraEditors.TileItemContentAlignment.TopLeft : Return ContentAlignment.TopLeft
                Case DevExpress.XtraEditors.TileItemContentAlignment.TopCenter : Return ContentAlignment.TopCenter
                Case DevExpress.XtraEditors.TileItemContentAlignment.TopRight : Return ContentAlignment.TopRight
                Case DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter : Return ContentAlignment.MiddleCenter
                Case DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight : Return ContentAlignment.MiddleRight
                Case DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft : Return ContentAlignment.BottomLeft
                Case DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter : Return ContentAlignment.BottomCenter
                Case DevExpress.XtraEditors.TileItemContentAlignment.BottomRight : Return ContentAlignment.BottomRight
                Case Else : Return ContentAlignment.MiddleLeft
            End Select
        End Function
    End Class
End Namespace
