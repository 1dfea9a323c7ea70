' Stand-in for DevExpress XtraBars (bar manager, bars, bar items, popup menus) (not served by any registry here), on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInRuntime = 2
        OnlyInCustomizing = 3
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
        Near = 3
        Far = 4
    End Enum

    Public Enum BarItemCaptionAlignment
        Left = 0
        Top = 1
        Right = 2
        Bottom = 3
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum

    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As LinkPersistInfo)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        ''' <summary>
        ''' A persisted link here, and Nothing for clicks made through PerformClick; DevExpress
        ''' gives a BarItemLink.
        ''' </summary>
        Public ReadOnly Property Link As LinkPersistInfo
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' One link of an item on a bar, sub-menu or popup menu, as the designers persist it.
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
            Me.UserDefines = userDefines
            Me.PaintStyle = paintStyle
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer)
            Me.New(item, beginGroup)
            Me.UserDefines = userDefines
            Me.Caption = caption
            Me.MostRecentlyUsed = mostRecentlyUsed
            Me.Visible = visible
            Me.Width = width
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, keyTip As String, paintStyle As BarItemPaintStyle)
            Me.New(userDefines, item, caption, beginGroup, mostRecentlyUsed, visible, width)
            Me.KeyTip = keyTip
            Me.PaintStyle = paintStyle
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefines As BarLinkUserDefines
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Caption As String = ""
        Public Property MostRecentlyUsed As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property KeyTip As String

        Friend ReadOnly Property ShownPaintStyle As BarItemPaintStyle
            Get
                Return If((UserDefines And BarLinkUserDefines.PaintStyle) <> 0, PaintStyle, Item.PaintStyle)
            End Get
        End Property

        Friend ReadOnly Property ShownCaption As String
            Get
                Return If((UserDefines And BarLinkUserDefines.Caption) <> 0 AndAlso Caption <> "", Caption, Item.Caption)
            End Get
        End Property
    End Class

    ''' The links of a bar, sub item or popup menu; Changed lets the owner rebuild what it shows.
    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)
        Friend Event Changed As EventHandler
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Items.Add(l)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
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
        Protected Overrides Sub SetItem(index As Integer, item As LinkPersistInfo)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class BarItemImageOptions
        Private ReadOnly _owner As BarItem
        Private _image, _largeImage As Image
        Private _svg As Svg.SvgImage
        Private _index As Integer = -1
        Friend Sub New(owner As BarItem)
            _owner = owner
        End Sub
        Public Property LargeImageIndex As Integer = -1
        Public Property SvgImageSize As Size
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : _owner.UpdateViews()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(value As Image)
                _largeImage = value : _owner.UpdateViews()
            End Set
        End Property
        Public Property SvgImage As Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As Svg.SvgImage)
                _svg = value : _owner.UpdateViews()
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value : _owner.UpdateViews()
            End Set
        End Property
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
    End Class

    ''' Where a link is shown: on a tool bar, on the main menu, on the status bar or in a drop-down menu.
    Friend Enum LinkPlace
        Bar
        MainMenu
        StatusBar
        Menu
    End Enum

    ''' What a WinForms tool strip item shows: this link of its bar item (kept in the item's Tag).
    Friend Class LinkView
        Public Sub New(link As LinkPersistInfo, place As LinkPlace)
            Me.Link = link
            Me.Place = place
        End Sub
        Public ReadOnly Link As LinkPersistInfo
        Public ReadOnly Place As LinkPlace
    End Class

    ''' Builds tool strip items from links and releases them again.
    Friend Module BarViews
        Friend Sub Fill(items As ToolStripItemCollection, links As LinksInfo, place As LinkPlace, depth As Integer)
            If depth > 8 Then Return
            Dim firstRight As Integer = -1
            For Each l In links.ToList()
                If l.Item Is Nothing Then Continue For
                Dim v = l.Item.CreateLinkView(l, place, depth)
                Dim sep As ToolStripSeparator = If(l.BeginGroup AndAlso items.Count > 0, New ToolStripSeparator(), Nothing)
                If place <> LinkPlace.Menu AndAlso l.Item.IsRightAligned Then
                    ' Right-aligned items are laid out from the right edge: insert them reversed to keep the link order.
                    v.Alignment = ToolStripItemAlignment.Right
                    If firstRight < 0 Then firstRight = items.Count
                    items.Insert(firstRight, v)
                    If sep IsNot Nothing Then
                        sep.Alignment = ToolStripItemAlignment.Right
                        items.Insert(firstRight + 1, sep)
                    End If
                Else
                    If sep IsNot Nothing Then items.Add(sep)
                    items.Add(v)
                End If
            Next
        End Sub

        Friend Sub Release(items As ToolStripItemCollection)
            For Each v As ToolStripItem In items.Cast(Of ToolStripItem).ToList()
                Dim lv = TryCast(v.Tag, LinkView)
                If lv IsNot Nothing Then lv.Link.Item.RemoveView(v)
                Dim dd = TryCast(v, ToolStripDropDownItem)
                If dd IsNot Nothing AndAlso dd.HasDropDownItems Then Release(dd.DropDownItems)
            Next
            items.Clear()
        End Sub
    End Module

    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
        Private _alignment As BarItemLinkAlignment = BarItemLinkAlignment.Default
        Private ReadOnly _views As New List(Of ToolStripItem)
        Private _svgFrom As Svg.SvgImage
        Private _svgDrawn As Image

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            ImageOptions = New BarItemImageOptions(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances()
        Public Property Manager As BarManager

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : UpdateViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : UpdateViews()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return _paintStyle
            End Get
            Set(value As BarItemPaintStyle)
                _paintStyle = value : UpdateViews()
            End Set
        End Property

        Public Property Alignment As BarItemLinkAlignment
            Get
                Return _alignment
            End Get
            Set(value As BarItemLinkAlignment)
                _alignment = value : UpdateViews()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return ImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndex = value
            End Set
        End Property

        ''' Clicks the item from code, as the user does.
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Friend ReadOnly Property IsRightAligned As Boolean
            Get
                Return _alignment = BarItemLinkAlignment.Right OrElse _alignment = BarItemLinkAlignment.Far
            End Get
        End Property

        Protected Overridable Sub OnClick(link As LinkPersistInfo)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        ''' The tool strip item that shows one link of this item.
        Friend Function CreateLinkView(link As LinkPersistInfo, place As LinkPlace, depth As Integer) As ToolStripItem
            Dim v = CreateView(place, depth)
            v.Tag = New LinkView(link, place)
            _views.Add(v)
            AddHandler v.Click, Sub(s, e) OnClick(link)
            UpdateView(v)
            Return v
        End Function

        Friend Sub RemoveView(v As ToolStripItem)
            _views.Remove(v)
        End Sub

        Protected ReadOnly Property Views As List(Of ToolStripItem)
            Get
                Return _views
            End Get
        End Property

        Friend Sub UpdateViews()
            For Each v In _views
                UpdateView(v)
            Next
        End Sub

        Friend Overridable Function CreateView(place As LinkPlace, depth As Integer) As ToolStripItem
            If place = LinkPlace.Menu Then Return New ToolStripMenuItem()
            Return New ToolStripButton()
        End Function

        Protected Overridable Sub UpdateView(v As ToolStripItem)
            Dim lv = CType(v.Tag, LinkView)
            v.Text = lv.Link.ShownCaption
            v.Enabled = _enabled
            ' OnlyInCustomizing items never show, since there is no customization mode here; in
            ' DevExpress they appear while the user customizes the bars.
            v.Available = lv.Link.Visible AndAlso (_visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime)
            Dim img = GetImage()
            v.Image = img
            Dim inMenu = lv.Place = LinkPlace.Menu
            Select Case lv.Link.ShownPaintStyle
                Case BarItemPaintStyle.Caption
                    v.DisplayStyle = ToolStripItemDisplayStyle.Text
                Case BarItemPaintStyle.CaptionGlyph
                    v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Case Else
                    Dim glyphOnly = img IsNot Nothing AndAlso lv.Place = LinkPlace.Bar AndAlso
                        (lv.Link.ShownPaintStyle = BarItemPaintStyle.CaptionInMenu OrElse TypeOf Me IsNot BarStaticItem)
                    v.DisplayStyle = If(glyphOnly OrElse v.Text = "", ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            End Select
            If SuperTip IsNot Nothing Then v.ToolTipText = SuperTip.ToText()
            Dim a = ItemAppearance.Normal
            If a.Options.UseFont Then v.Font = a.Font
            If a.Options.UseForeColor Then v.ForeColor = a.ForeColor
            If a.Options.UseBackColor Then v.BackColor = a.BackColor
        End Sub

        ''' The glyph: the image, else the SVG image drawn at its size, else the manager's image at ImageIndex.
        Friend Function GetImage() As Image
            Dim o = ImageOptions
            If o.Image IsNot Nothing Then Return o.Image
            If o.SvgImage IsNot Nothing Then
                Dim sz = If(o.SvgImageSize.IsEmpty, New Size(16, 16), o.SvgImageSize)
                If _svgDrawn Is Nothing OrElse _svgFrom IsNot o.SvgImage OrElse _svgDrawn.Size <> sz Then
                    _svgFrom = o.SvgImage
                    _svgDrawn = o.SvgImage.Render(sz)
                End If
                Return _svgDrawn
            End If
            If o.LargeImage IsNot Nothing Then Return o.LargeImage
            ' Only an ImageCollection or an SvgImageCollection in Images gives a glyph here;
            ' DevExpress also takes a WinForms ImageList.
            If o.ImageIndex >= 0 AndAlso Manager IsNot Nothing Then
                Dim col = TryCast(Manager.Images, ImageCollection)
                If col IsNot Nothing AndAlso o.ImageIndex < col.Images.Count Then Return col.Images(o.ImageIndex)
                Dim svgs = TryCast(Manager.Images, SvgImageCollection)
                If svgs IsNot Nothing AndAlso o.ImageIndex < svgs.Count Then Return svgs(o.ImageIndex).Render(New Size(16, 16))
            End If
            Return Nothing
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property Size As Size
    End Class

    ''' <summary>
    ''' Drawn as an ordinary button here: CaptionAlignment and AllowHtmlText do not change the view,
    ''' while DevExpress draws a large glyph with the caption at that side.
    ''' </summary>
    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property CaptionAlignment As BarItemCaptionAlignment = BarItemCaptionAlignment.Bottom
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                UpdateViews()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Public Property BindableChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub OnClick(link As LinkPersistInfo)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Protected Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = _checked
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    ''' <summary>
    ''' Shown as a checked button or menu item here, not as the switch DevExpress draws.
    ''' </summary>
    Public Class BarToggleSwitchItem
        Inherits BarCheckItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property TextAlignment As StringAlignment = StringAlignment.Near

        Friend Overrides Function CreateView(place As LinkPlace, depth As Integer) As ToolStripItem
            If place = LinkPlace.StatusBar Then Return New ToolStripStatusLabel()
            Return New ToolStripLabel()
        End Function

        Protected Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            v.TextAlign = If(TextAlignment = StringAlignment.Center, ContentAlignment.MiddleCenter,
                If(TextAlignment = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            Dim sl = TryCast(v, ToolStripStatusLabel)
            If sl IsNot Nothing Then
                Dim bordered = Border <> DevExpress.XtraEditors.Controls.BorderStyles.NoBorder AndAlso Border <> DevExpress.XtraEditors.Controls.BorderStyles.Default
                sl.BorderSides = If(bordered, ToolStripStatusLabelBorderSides.All, ToolStripStatusLabelBorderSides.None)
            End If
        End Sub
    End Class

    Public Class BarHeaderItem
        Inherits BarStaticItem

        Protected Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If Not ItemAppearance.Normal.Options.UseFont Then v.Font = New Font(v.Font, FontStyle.Bold)
        End Sub
    End Class

    ''' An item that opens a drop-down of its own links.
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            AddHandler LinksPersistInfo.Changed, AddressOf LinksChanged
        End Sub

        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Property AllowDrawArrow As DefaultBoolean = DefaultBoolean.Default

        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function

        Friend Overrides Function CreateView(place As LinkPlace, depth As Integer) As ToolStripItem
            Dim v As ToolStripDropDownItem
            If place = LinkPlace.Menu OrElse place = LinkPlace.MainMenu Then
                v = New ToolStripMenuItem()
            Else
                v = New ToolStripDropDownButton() With {.ShowDropDownArrow = AllowDrawArrow <> DefaultBoolean.False}
            End If
            BarViews.Fill(v.DropDownItems, LinksPersistInfo, LinkPlace.Menu, depth + 1)
            Return v
        End Function

        Private Sub LinksChanged(sender As Object, e As EventArgs)
            For Each v In Views.OfType(Of ToolStripDropDownItem).ToList()
                BarViews.Release(v.DropDownItems)
                BarViews.Fill(v.DropDownItems, LinksPersistInfo, LinkPlace.Menu, 1)
            Next
        End Sub
    End Class

    ''' Drop-down of the application skins; the one picked becomes the default look and feel's skin and is checked.
    ''' WinForms draws one look, so a skin is only its name here.
    Public Class SkinBarSubItem
        Inherits BarSubItem

        ''' <summary>
        ''' Only these three names are offered here; DevExpress lists every registered skin.
        ''' </summary>
        Friend Shared ReadOnly SkinNames As String() = {"DevExpress Style", "Office 2010 Silver", "Office 2019 Black"}

        Public Sub New()
            For Each n In SkinNames
                Dim itm As New BarCheckItem With {.Caption = n}
                AddHandler itm.ItemClick, Sub(s, e) LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(n)
                AddItem(itm)
            Next
            ShowSkin(Nothing, EventArgs.Empty)
            AddHandler LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf ShowSkin
        End Sub

        Private Sub ShowSkin(sender As Object, e As EventArgs)
            For Each l In LinksPersistInfo
                CType(l.Item, BarCheckItem).Checked = l.Item.Caption = LookAndFeel.UserLookAndFeel.Default.SkinName
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            RemoveHandler LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf ShowSkin
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' Drop-down of the workspaces of its manager: save the layout as a workspace file, load one from a file and apply
    ''' it, and apply one of those saved or loaded before.
    Public Class BarWorkspaceMenuItem
        Inherits BarSubItem

        Private _manager As WorkspaceManager
        Private ReadOnly _save As New BarButtonItem With {.Caption = "Save Workspace As..."}
        Private ReadOnly _load As New BarButtonItem With {.Caption = "Load Workspace..."}

        Public Sub New()
            AddHandler _save.ItemClick, Sub(s, e) UseFile(New SaveFileDialog)
            AddHandler _load.ItemClick, Sub(s, e) UseFile(New OpenFileDialog)
            ShowWorkspaces(Nothing, EventArgs.Empty)
        End Sub

        Public Property WorkspaceManager As WorkspaceManager
            Get
                Return _manager
            End Get
            Set(value As WorkspaceManager)
                If _manager IsNot Nothing Then RemoveHandler _manager.WorkspacesChanged, AddressOf ShowWorkspaces
                _manager = value
                If value IsNot Nothing Then AddHandler value.WorkspacesChanged, AddressOf ShowWorkspaces
                ShowWorkspaces(Nothing, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowWorkspaces(sender As Object, e As EventArgs)
            LinksPersistInfo.Clear()
            AddItem(_save)
            AddItem(_load)
            If _manager Is Nothing Then Return
            For Each n In _manager.WorkspaceNames.ToList()
                Dim itm As New BarButtonItem With {.Caption = n}
                AddHandler itm.ItemClick, Sub(s, a) _manager.ApplyWorkspace(n)
                LinksPersistInfo.Add(New LinkPersistInfo(itm, LinksPersistInfo.Count = 2))
            Next
        End Sub

        ' Saves the layout as a workspace named after the file chosen, or loads that file's workspace and applies it.
        Private Sub UseFile(dlg As FileDialog)
            Using dlg
                dlg.Filter = "Workspace (*.xml)|*.xml|All files|*.*"
                If _manager Is Nothing OrElse dlg.ShowDialog() <> DialogResult.OK Then Return
                Dim n = IO.Path.GetFileNameWithoutExtension(dlg.FileName)
                If TypeOf dlg Is SaveFileDialog Then
                    _manager.CaptureWorkspace(n)
                    _manager.SaveWorkspace(n, dlg.FileName)
                ElseIf _manager.LoadWorkspace(n, dlg.FileName) Then
                    _manager.ApplyWorkspace(n)
                End If
            End Using
        End Sub
    End Class

    ''' An item hosting an editor made from its repository item (Edit); EditValue is shared by all its links.
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private _edit As RepositoryItem
        Private _syncing As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event ShownEditor As ItemClickEventHandler

        Public Property EditWidth As Integer = 100
        Public Property EditHeight As Integer = -1
        Public Property EditorShowMode As EditorShowMode

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                For Each v In Views.OfType(Of ToolStripControlHost)
                    SetEditor(CType(v.Control, EditHost))
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                PushValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub PushValue()
            _syncing = True
            Try
                For Each v In Views.OfType(Of ToolStripControlHost)
                    CType(v.Control, EditHost).ShowValue(_editValue)
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Overrides Function CreateView(place As LinkPlace, depth As Integer) As ToolStripItem
            Dim host As New EditHost(Me)
            SetEditor(host)
            Return New ToolStripControlHost(host) With {.AutoSize = False, .Size = host.Size}
        End Function

        Private Sub SetEditor(host As EditHost)
            Dim ed As Control = If(_edit IsNot Nothing, _edit.CreateEditor(), Nothing)
            If ed Is Nothing Then ed = New TextBox() With {.ReadOnly = True}
            host.SetEditor(ed)
            host.ShowValue(_editValue)
        End Sub

        Protected Overrides Sub UpdateView(v As ToolStripItem)
            Dim lv = CType(v.Tag, LinkView)
            Dim host = CType(CType(v, ToolStripControlHost).Control, EditHost)
            host.Caption = lv.Link.ShownCaption
            host.FitSize(EditWidth, EditHeight)
            v.Size = host.Size
            v.Enabled = Enabled
            v.Available = lv.Link.Visible AndAlso (Visibility = BarItemVisibility.Always OrElse Visibility = BarItemVisibility.OnlyInRuntime)
            Dim a = ItemAppearance.Normal
            If a.Options.UseFont Then host.Label.Font = a.Font
            If a.Options.UseForeColor Then host.Label.ForeColor = a.ForeColor
        End Sub

        Friend Sub EditorValueChanged(value As Object)
            If _syncing OrElse Object.Equals(_editValue, value) Then Return
            _editValue = value
            PushValue()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub EditorShown(editor As Control)
            If Manager IsNot Nothing Then Manager.ActiveEditor = editor
            RaiseEvent ShownEditor(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        ''' The control on the bar: the caption, then the editor.
        Friend Class EditHost
            Inherits Panel

            Private ReadOnly _owner As BarEditItem
            Private _editor As Control
            Friend ReadOnly Label As New Label() With {.AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}

            Public Sub New(owner As BarEditItem)
                _owner = owner
                Controls.Add(Label)
            End Sub

            Public Property Caption As String
                Get
                    Return Label.Text
                End Get
                Set(value As String)
                    Label.Text = value
                    Label.Visible = value <> ""
                End Set
            End Property

            Public Sub SetEditor(ed As Control)
                If _editor IsNot Nothing Then
                    Controls.Remove(_editor)
                    _editor.Dispose()
                End If
                _editor = ed
                ed.Dock = DockStyle.Right
                Controls.Add(ed)
                Dim be = TryCast(ed, DevExpress.XtraEditors.BaseEdit)
                If be IsNot Nothing Then AddHandler be.EditValueChanged, Sub(s, e) _owner.EditorValueChanged(be.EditValue)
                AddHandler ed.Enter, Sub(s, e) _owner.EditorShown(ed)
                FitSize(_owner.EditWidth, _owner.EditHeight)
            End Sub

            Public Sub ShowValue(value As Object)
                Dim be = TryCast(_editor, DevExpress.XtraEditors.BaseEdit)
                If be IsNot Nothing Then
                    be.EditValue = value
                ElseIf _editor IsNot Nothing Then
                    _editor.Text = If(_owner.Edit IsNot Nothing, _owner.Edit.GetDisplayText(value), Convert.ToString(value))
                End If
            End Sub

            Public Sub FitSize(editWidth As Integer, editHeight As Integer)
                Dim h = If(editHeight > 0, editHeight, Math.Max(22, If(_editor IsNot Nothing, _editor.Height, 22)))
                If _editor IsNot Nothing Then _editor.Width = Math.Max(20, editWidth)
                Dim w = If(_editor IsNot Nothing, _editor.Width, 0) + If(Label.Visible AndAlso Label.Text <> "", Label.PreferredWidth + 4, 0)
                Size = New Size(w, h)
            End Sub
        End Class
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' A tool bar, the main menu or the status bar; shown as a tool strip in the BarDockControl of its DockStyle.
    Public Class Bar
        Inherits Component

        Public Sub New()
            AddHandler LinksPersistInfo.Changed, Sub(s, e) If Manager IsNot Nothing Then Manager.RebuildBar(Me)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property DockRow As Integer
        Public Property DockCol As Integer
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Property Manager As BarManager
        Friend Strip As ToolStrip

        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function
    End Class

    ''' Holds the bars and items of a form and puts the bars into the form's BarDockControls.
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _initCount As Integer
        Private _form As Control
        Private _built As Boolean

        Public Sub New()
            Bars = New BarCollection(Me)
            Items = New BarItemCollection(Me)
            DockControls = New DockControlCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As BarCollection
        Public ReadOnly Property Items As BarItemCollection
        Public ReadOnly Property DockControls As DockControlCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public Property Images As Object
        Public Property MaxItemId As Integer
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property SharedImageCollectionImageSizeMode As SharedImageCollectionImageSizeMode
        Public Property MainMenu As Bar
        ''' The in-place editor of a bar edit item that was shown last.
        Public Property ActiveEditor As Control
        Public Property StatusBar As Bar

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                If value IsNot Nothing Then AddHandler value.HandleCreated, Sub(s, e) If Not _built Then Build()
                If _initCount = 0 Then Build()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then Build()
        End Sub

        Private Sub Build()
            If _initCount > 0 OrElse _form Is Nothing Then Return
            _built = True
            For Each b In Bars
                RebuildBar(b)
            Next
        End Sub

        Friend Sub RebuildBar(b As Bar)
            If Not _built Then Return
            ' Only a top and a bottom dock control are used, so bars docked Left, Right,
            ' Standalone or None go to the top here; DevExpress puts them at the left or right
            ' edge, in a standalone dock control, or floating.
            Dim side = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
            Dim dock = DockControls.FirstOrDefault(Function(d) d.Dock = side)
            If dock Is Nothing Then Return
            Dim place = If(b Is MainMenu, LinkPlace.MainMenu, If(b Is StatusBar, LinkPlace.StatusBar, LinkPlace.Bar))
            If b.Strip Is Nothing Then
                Select Case place
                    Case LinkPlace.MainMenu
                        b.Strip = New MenuStrip()
                    Case LinkPlace.StatusBar
                        b.Strip = New StatusStrip() With {.SizingGrip = False, .LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow}
                    Case Else
                        ' The grip is hidden and nothing moves the strip, so the user cannot drag,
                        ' float or close bars here as in DevExpress.
                        b.Strip = New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden}
                End Select
                b.Strip.Text = b.Text
                b.Strip.Tag = b
                b.Strip.Dock = DockStyle.Top
            Else
                BarViews.Release(b.Strip.Items)
            End If
            BarViews.Fill(b.Strip.Items, b.LinksPersistInfo, place, 0)
            If b.Strip.Parent IsNot dock Then
                dock.Controls.Add(b.Strip)
                dock.ArrangeBars()
            End If
        End Sub

        Public Class BarCollection
            Inherits Collection(Of Bar)
            Private ReadOnly _owner As BarManager
            Friend Sub New(owner As BarManager)
                _owner = owner
            End Sub
            Public Sub AddRange(bars As Bar())
                For Each b In bars
                    Add(b)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As Bar)
                MyBase.InsertItem(index, item)
                item.Manager = _owner
                _owner.RebuildBar(item)
            End Sub
        End Class

        Public Class BarItemCollection
            Inherits Collection(Of BarItem)
            Private ReadOnly _owner As BarManager
            Friend Sub New(owner As BarManager)
                _owner = owner
            End Sub
            Public Sub AddRange(items As BarItem())
                For Each i In items
                    Add(i)
                Next
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
                MyBase.InsertItem(index, item)
                item.Manager = _owner
            End Sub
        End Class

        Public Class DockControlCollection
            Inherits Collection(Of BarDockControl)
            Private ReadOnly _owner As BarManager
            Friend Sub New(owner As BarManager)
                _owner = owner
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As BarDockControl)
                MyBase.InsertItem(index, item)
                item.Manager = _owner
                If _owner._built Then _owner.Build()
            End Sub
        End Class

        Public Class RepositoryItemCollection
            Inherits Collection(Of RepositoryItem)
            Public Sub AddRange(items As RepositoryItem())
                For Each i In items
                    Add(i)
                Next
            End Sub
        End Class
    End Class

    ''' The strip of the form's edge that holds the bars docked there; it takes the height of its bars.
    Public Class BarDockControl
        Inherits Panel

        Private _manager As BarManager

        Public Property Manager As BarManager
            Get
                Return _manager
            End Get
            Set(value As BarManager)
                _manager = value
                If value IsNot Nothing AndAlso Not value.DockControls.Contains(Me) Then value.DockControls.Add(Me)
            End Set
        End Property

        ''' Puts the bars in order of DockRow, then DockCol, the first row on the outside.
        Friend Sub ArrangeBars()
            Dim strips = Controls.OfType(Of ToolStrip).OrderBy(Function(s) CType(s.Tag, Bar).DockRow).ThenBy(Function(s) CType(s.Tag, Bar).DockCol).ToList()
            If Dock = DockStyle.Bottom Then strips.Reverse()
            For i = 0 To strips.Count - 1
                Controls.SetChildIndex(strips(i), strips.Count - 1 - i)
            Next
            FitToBars()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.SizeChanged, Sub(s, a) FitToBars()
        End Sub

        Private Sub FitToBars()
            If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then
                Height = Controls.Cast(Of Control).Sum(Function(c) c.Height)
            End If
        End Sub
    End Class

    ''' A context menu of links, shown at a screen point.
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private _menu As ContextMenuStrip

        Public Event Popup As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()

        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function

        Public Sub ShowPopup(screenPoint As Point)
            If _menu Is Nothing Then
                _menu = New ContextMenuStrip()
            Else
                BarViews.Release(_menu.Items)
            End If
            BarViews.Fill(_menu.Items, LinksPersistInfo, LinkPlace.Menu, 0)
            RaiseEvent Popup(Me, EventArgs.Empty)
            _menu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
