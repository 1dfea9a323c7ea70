' Stand-in for DevExpress split container, stack and flyout panels, step progress bar, workspace manager (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    ' One side of a SplitContainerControl.
    Public Class SplitGroupPanel
        Inherits PanelControl

        Friend Property Shown As Boolean = True

        Public Sub New()
            BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        End Sub

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            Shown = value
            MyBase.SetVisibleCore(value)
            Parent?.PerformLayout()
        End Sub
    End Class

    ' Two panels side by side (Horizontal) or one above the other, with a splitter the user drags.
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private Const Bar As Integer = 6
        Private _horizontal As Boolean = True
        Private _position As Integer = 100
        Private _visibility As SplitPanelVisibility = SplitPanelVisibility.Both
        Private _fixed As SplitFixedPanel = SplitFixedPanel.Panel1
        Private _dragging As Boolean

        Public Sub New()
            Panel1 = New SplitGroupPanel()
            Panel2 = New SplitGroupPanel()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
        Public ReadOnly Property Panel2 As SplitGroupPanel

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value : PerformLayout()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return _position
            End Get
            Set(value As Integer)
                _position = Math.Max(0, value) : PerformLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _visibility
            End Get
            Set(value As SplitPanelVisibility)
                _visibility = value : PerformLayout()
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return _fixed
            End Get
            Set(value As SplitFixedPanel)
                _fixed = value : PerformLayout()
            End Set
        End Property

        Private ReadOnly Property Length As Integer
            Get
                Return If(_horizontal, ClientSize.Width, ClientSize.Height)
            End Get
        End Property

        ' Where the splitter starts, measured from Panel1's side.
        Private ReadOnly Property SplitAt As Integer
            Get
                ' FixedPanel None is measured from Panel1's side just like Panel1, so Panel1 keeps
                ' its size when the control is resized, whereas in DevExpress None makes both
                ' panels resize proportionally.
                Dim p As Integer = If(_fixed = SplitFixedPanel.Panel2, Length - Bar - _position, _position)
                Return Math.Max(0, Math.Min(p, Length - Bar))
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim all As New Rectangle(Point.Empty, ClientSize)
            Dim show1 As Boolean = _visibility <> SplitPanelVisibility.Panel2 AndAlso Panel1.Shown
            Dim show2 As Boolean = _visibility <> SplitPanelVisibility.Panel1 AndAlso Panel2.Shown
            If Not show2 Then
                Panel1.Bounds = all
                Panel2.Bounds = Rectangle.Empty
            ElseIf Not show1 Then
                Panel2.Bounds = all
                Panel1.Bounds = Rectangle.Empty
            Else
                Dim s As Integer = SplitAt
                Dim r1, r2 As Rectangle
                If _horizontal Then
                    r1 = New Rectangle(0, 0, s, all.Height)
                    r2 = New Rectangle(s + Bar, 0, Math.Max(0, all.Width - s - Bar), all.Height)
                    If RightToLeft = RightToLeft.Yes Then
                        r1.X = all.Width - r1.Right
                        r2.X = all.Width - r2.Right
                    End If
                Else
                    r1 = New Rectangle(0, 0, all.Width, s)
                    r2 = New Rectangle(0, s + Bar, all.Width, Math.Max(0, all.Height - s - Bar))
                End If
                Panel1.Bounds = r1
                Panel2.Bounds = r2
            End If
            Invalidate()
        End Sub

        Private Function OnBar(p As Point) As Boolean
            If _visibility <> SplitPanelVisibility.Both OrElse Not Panel1.Shown OrElse Not Panel2.Shown Then Return False
            Dim v As Integer = If(_horizontal, If(RightToLeft = RightToLeft.Yes, ClientSize.Width - p.X, p.X), p.Y)
            Return v >= SplitAt AndAlso v < SplitAt + Bar
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _dragging = e.Button = MouseButtons.Left AndAlso OnBar(e.Location)
            Capture = _dragging
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Cursor = If(_dragging OrElse OnBar(e.Location), If(_horizontal, Cursors.VSplit, Cursors.HSplit), Cursors.Default)
            If Not _dragging Then Return
            Dim v As Integer = If(_horizontal, If(RightToLeft = RightToLeft.Yes, ClientSize.Width - e.X, e.X), e.Y) - Bar \ 2
            v = Math.Max(0, Math.Min(v, Length - Bar))
            SplitterPosition = If(_fixed = SplitFixedPanel.Panel2, Length - Bar - v, v)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragging = False
            Capture = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class StepProgressBarContentBlock
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public ReadOnly Property ActiveStateImageOptions As New ImageOptions
    End Class

    Public Class ContentBlockAppearances
        Public ReadOnly Property Caption As New AppearanceObject
        Public ReadOnly Property Description As New AppearanceObject
    End Class

    Public Class StepProgressBarItemAppearance
        Public Property ActiveIndicatorColor As Color
        Public ReadOnly Property ContentBlockAppearance As New ContentBlockAppearances
    End Class

    Public Class StepProgressBarAppearances
        Public ReadOnly Property FirstContentBlockAppearance As New ContentBlockAppearances
        Public ReadOnly Property SecondContentBlockAppearance As New ContentBlockAppearances
    End Class

    Public Class StepProgressBarItemOptions
        Public Property ConnectorOffset As Integer
    End Class

    Public Class StepProgressBarItem
        Inherits Component

        Public Property Name As String = ""
        Public Property State As StepProgressBarItemState
        Public ReadOnly Property Appearance As New StepProgressBarItemAppearance
        Public ReadOnly Property ContentBlock1 As New StepProgressBarContentBlock
        Public ReadOnly Property ContentBlock2 As New StepProgressBarContentBlock
    End Class

    ' Steps drawn as indicators along a connector, up to SelectedItemIndex active; with LayoutMode List, one step a row.
    Public Class StepProgressBar
        Inherits Control
        Implements ISupportInitialize

        Private _selected As Integer = -1

        Public Sub New()
            ResizeRedraw = True
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Items As New List(Of StepProgressBarItem)
        Public ReadOnly Property Appearances As New StepProgressBarAppearances
        ''' <summary>
        ''' ConnectorOffset is only stored here; OnPaint always joins the indicators with straight
        ''' lines from centre to centre.
        ''' </summary>
        Public ReadOnly Property ItemOptions As New StepProgressBarItemOptions
        Public Property LayoutMode As StepProgressBarLayoutMode

        Public Property SelectedItemIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                _selected = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Items.Count = 0 Then Return
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim list As Boolean = LayoutMode = StepProgressBarLayoutMode.List
            Dim stepLen As Integer = If(list, ClientSize.Height, ClientSize.Width) \ Items.Count
            Dim d As Integer = 14
            Dim capFont As Font = If(Appearances.SecondContentBlockAppearance.Caption.Options.UseFont, Appearances.SecondContentBlockAppearance.Caption.Font, Font)
            For i As Integer = 0 To Items.Count - 1
                Dim it As StepProgressBarItem = Items(i)
                Dim active As Boolean = i <= _selected
                Dim c As Color = If(active, If(it.Appearance.ActiveIndicatorColor.IsEmpty, SystemColors.Highlight, it.Appearance.ActiveIndicatorColor), SystemColors.ControlDark)
                Dim center As Point = If(list, New Point(d, i * stepLen + d), New Point(i * stepLen + stepLen \ 2, d))
                If i > 0 Then
                    Dim prev As Point = If(list, New Point(d, (i - 1) * stepLen + d), New Point((i - 1) * stepLen + stepLen \ 2, d))
                    Using p As New Pen(c, 2)
                        g.DrawLine(p, prev, center)
                    End Using
                End If
                Using b As New SolidBrush(c)
                    g.FillEllipse(b, center.X - d \ 2, center.Y - d \ 2, d, d)
                End Using
                Dim descColor As Color = If(it.Appearance.ContentBlockAppearance.Description.Options.UseForeColor, it.Appearance.ContentBlockAppearance.Description.ForeColor, If(Appearances.FirstContentBlockAppearance.Description.Options.UseForeColor, Appearances.FirstContentBlockAppearance.Description.ForeColor, ForeColor))
                Dim textAt As Point = If(list, New Point(2 * d + 4, center.Y - d \ 2), New Point(i * stepLen + 2, 2 * d))
                ' Each step draws only ContentBlock2's caption and ContentBlock1's description,
                ' while DevExpress draws the caption and description of both content blocks.
                TextRenderer.DrawText(g, it.ContentBlock2.Caption, capFont, textAt, ForeColor)
                TextRenderer.DrawText(g, it.ContentBlock1.Description, Font, New Point(textAt.X, textAt.Y + capFont.Height + 2), descColor)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Layout
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _direction As StackPanelLayoutDirection

        Public Sub New()
            WrapContents = False
            Appearance = New AppearanceObject()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _direction
            End Get
            Set(value As StackPanelLayoutDirection)
                _direction = value
                FlowDirection = CType([Enum].Parse(GetType(FlowDirection), value.ToString()), FlowDirection)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Class FlyoutPanelOptions
        Public Property AnchorType As Win.PopupToolWindowAnchor
        Public Property AnimationType As Win.PopupToolWindowAnimation
        Public Property CloseOnOuterClick As Boolean
    End Class

    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelHeight As Integer
        Public Property ButtonPanelLocation As FlyoutPanelButtonPanelLocation
    End Class

    ' A panel hidden until ShowPopup, then shown at its anchor over OwnerControl.
    Public Class FlyoutPanel
        Inherits XtraEditors.PanelControl

        Public Sub New()
            Visible = False
        End Sub

        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Public Property OwnerControl As Control

        ''' <summary>
        ''' AnimationType and CloseOnOuterClick are ignored: the panel appears at once and stays
        ''' until HidePopup, unlike DevExpress, which plays the fade or slide animation and can
        ''' close the flyout on a click outside it.
        ''' </summary>
        Public Sub ShowPopup()
            Dim owner As Control = If(OwnerControl, Parent)
            If owner IsNot Nothing Then
                If Parent IsNot owner Then owner.Controls.Add(Me)
                Select Case Options.AnchorType
                    Case Win.PopupToolWindowAnchor.TopRight : Location = New Point(Math.Max(0, owner.ClientSize.Width - Width), 0)
                    Case Win.PopupToolWindowAnchor.Top : Location = New Point(Math.Max(0, (owner.ClientSize.Width - Width) \ 2), 0)
                    Case Win.PopupToolWindowAnchor.Bottom : Location = New Point(Math.Max(0, (owner.ClientSize.Width - Width) \ 2), Math.Max(0, owner.ClientSize.Height - Height))
                End Select
            End If
            Visible = True
            BringToFront()
        End Sub

        ''' <summary>
        ''' The immediate argument is ignored and the panel always hides at once, with no closing
        ''' animation as in DevExpress.
        ''' </summary>
        Public Sub HidePopup(immediate As Boolean)
            Visible = False
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits XtraEditors.PanelControl

        Public Property FlyoutPanel As FlyoutPanel
    End Class

    ' A workspace is the layout of the target control's named parts: the width or height of each part docked to an edge
    ' and the open group of each navigation bar. Workspaces are kept by name and saved to and loaded from files of
    ' "Part.Property=value" lines.
    Public Class WorkspaceManager
        Inherits Component

        Private ReadOnly _workspaces As New Dictionary(Of String, Dictionary(Of String, String))

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property TargetControl As Control
        ''' <summary>
        ''' TransitionType is only stored: ApplyWorkspace resizes the parts at once, with none of
        ''' the animated transition that DevExpress plays when it switches workspaces.
        ''' </summary>
        Public Property TransitionType As Animation.BaseTransition

        Friend Event WorkspacesChanged As EventHandler

        Friend ReadOnly Property WorkspaceNames As IEnumerable(Of String)
            Get
                Return _workspaces.Keys
            End Get
        End Property

        ' The parts of the target, without those of the forms it holds.
        Private Function Parts(c As Control) As IEnumerable(Of Control)
            Dim result As New List(Of Control)
            For Each child As Control In c.Controls
                If TypeOf child Is Form Then Continue For
                If child.Name <> "" Then result.Add(child)
                result.AddRange(Parts(child))
            Next
            Return result
        End Function

        Public Sub CaptureWorkspace(name As String)
            Dim layout As New Dictionary(Of String, String)
            For Each c In Parts(TargetControl)
                If c.Dock = DockStyle.Left OrElse c.Dock = DockStyle.Right Then layout(c.Name & ".Width") = CStr(c.Width)
                If c.Dock = DockStyle.Top OrElse c.Dock = DockStyle.Bottom Then layout(c.Name & ".Height") = CStr(c.Height)
                Dim nav = TryCast(c, XtraNavBar.NavBarControl)
                If nav IsNot Nothing AndAlso nav.ActiveGroup IsNot Nothing Then layout(c.Name & ".ActiveGroup") = nav.ActiveGroup.Name
            Next
            _workspaces(name) = layout
            RaiseEvent WorkspacesChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub ApplyWorkspace(name As String)
            If Not _workspaces.ContainsKey(name) Then Return
            Dim layout = _workspaces(name)
            For Each c In Parts(TargetControl)
                Dim v As String = Nothing
                If layout.TryGetValue(c.Name & ".Width", v) Then c.Width = CInt(v)
                If layout.TryGetValue(c.Name & ".Height", v) Then c.Height = CInt(v)
                Dim nav = TryCast(c, XtraNavBar.NavBarControl)
                If nav IsNot Nothing AndAlso layout.TryGetValue(c.Name & ".ActiveGroup", v) Then
                    Dim g = nav.Groups.FirstOrDefault(Function(x) x.Name = v)
                    If g IsNot Nothing Then nav.ActiveGroup = g
                End If
            Next
        End Sub

        Public Function SaveWorkspace(name As String, path As Object, Optional createIfNotExisting As Boolean = False) As Boolean
            If Not _workspaces.ContainsKey(name) Then
                If Not createIfNotExisting Then Return False
                CaptureWorkspace(name)
            End If
            ' Workspace files here are plain lines of Key=value, unlike DevExpress, which saves
            ' workspaces as XML, so a file written by one cannot be read by the other.
            IO.File.WriteAllLines(CStr(path), _workspaces(name).Select(Function(kv) kv.Key & "=" & kv.Value))
            Return True
        End Function

        Public Function LoadWorkspace(name As String, path As Object) As Boolean
            If Not IO.File.Exists(CStr(path)) Then Return False
            _workspaces(name) = IO.File.ReadAllLines(CStr(path)).Where(Function(l) l.Contains("=")).
                ToDictionary(Function(l) l.Substring(0, l.IndexOf("="c)), Function(l) l.Substring(l.IndexOf("="c) + 1))
            RaiseEvent WorkspacesChanged(Me, EventArgs.Empty)
            Return True
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    Public Class BaseTransition
    End Class

    Public Class PushTransition
        Inherits BaseTransition
    End Class
End Namespace
