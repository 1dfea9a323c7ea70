' Stand-in for DevExpress XtraScheduler (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.StandIn
Imports DevExpress.Utils

Namespace DevExpress.XtraScheduler
    Public Enum SchedulerViewType
        Day
        WorkWeek
        FullWeek
        Week
        Timeline
    End Enum

    Public Enum UsedAppointmentType
        All
        None
    End Enum

    Public Enum AllowDisplayAppointmentDependencyForm
        [Default]
        [True]
        [False]
    End Enum

    Public Enum AppointmentSnapToCellsMode
        Auto
        Never
    End Enum

    Public Enum AppointmentTimeVisibility
        Auto
        Never
    End Enum

    Public Enum NavigationButtonVisibility
        Auto
        Visible
    End Enum

    Public Class Appointment
        Public Property Id As Object
        Public Property Start As DateTime
        Public Property [End] As DateTime
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property LabelKey As Object
    End Class

    Public Class AppointmentLabel
        Public Property Color As Color
        Public Property DisplayName As String = ""
    End Class

    Public Class AppointmentLabelCollection
        Inherits System.Collections.ObjectModel.Collection(Of AppointmentLabel)

        Public Overloads Sub Add(color As Color, displayName As String)
            Add(New AppointmentLabel With {.Color = color, .DisplayName = displayName})
        End Sub

        ' The label whose name is the key's text, else the label at the key as an index.
        Friend Function ColorOf(key As Object) As Color
            If key Is Nothing Then Return Color.LightSteelBlue
            Dim byName = Me.FirstOrDefault(Function(l) l.DisplayName = key.ToString())
            If byName IsNot Nothing Then Return byName.Color
            Dim i As Integer
            If Integer.TryParse(key.ToString(), i) AndAlso i >= 0 AndAlso i < Count Then Return Me(i).Color
            Return Color.LightSteelBlue
        End Function
    End Class

    Public Class AppointmentMappingInfo
        Public Property AppointmentId As String = ""
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property Label As String = ""
    End Class

    ' Appointments read from the DataSource rows through the field names in Mappings.
    Public Class AppointmentStorage
        Private _dataSource As Object
        Friend Event Changed As EventHandler

        Public ReadOnly Property Mappings As New AppointmentMappingInfo()
        Public ReadOnly Property Labels As New AppointmentLabelCollection()
        Public ReadOnly Property Items As New List(Of Appointment)
        Public Property CommitIdToDataSource As Boolean = True

        ''' <summary>
        ''' Assigning DataSource copies its rows into Items at once through the current Mappings, so
        ''' mappings set later and later changes to the rows show only after RefreshData or a new
        ''' assignment, whereas the DevExpress storage follows changes in a bound list.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Load()
            End Set
        End Property

        Friend Sub Load()
            Items.Clear()
            Dim rows As New BoundRows(_dataSource)
            If Mappings.Start <> "" Then
                For i = 0 To rows.Rows.Count - 1
                    Dim s = rows.Value(i, Mappings.Start)
                    If s Is Nothing Then Continue For
                    Dim e = If(rows.Value(i, Mappings.End), s)
                    Items.Add(New Appointment With {
                        .Id = rows.Value(i, Mappings.AppointmentId),
                        .Start = CDate(s), .End = CDate(e),
                        .Subject = If(rows.Value(i, Mappings.Subject), "").ToString(),
                        .Description = If(rows.Value(i, Mappings.Description), "").ToString(),
                        .LabelKey = rows.Value(i, Mappings.Label)})
                Next
            End If
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Appointments As New AppointmentStorage()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TimeInterval
        Public Property Start As DateTime = DateTime.MinValue
        Public Property [End] As DateTime = DateTime.MaxValue
    End Class

    ' One unit of the time line (year, quarter, month, week, day, hour, 15 minutes).
    Public MustInherit Class TimeScale
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property DisplayFormat As String = ""
        Public Property Width As Integer = 50
        Friend MustOverride Function Floor(d As DateTime) As DateTime
        Friend MustOverride Function NextDate(d As DateTime) As DateTime
        Friend MustOverride ReadOnly Property DefaultFormat As String

        Friend Function Caption(d As DateTime) As String
            Return d.ToString(If(DisplayFormat = "", DefaultFormat, DisplayFormat))
        End Function
    End Class

    Public Class TimeScaleYear
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return New DateTime(d.Year, 1, 1)
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddYears(1)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "yyyy"
    End Class

    Public Class TimeScaleQuarter
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return New DateTime(d.Year, ((d.Month - 1) \ 3) * 3 + 1, 1)
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddMonths(3)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "MMM yyyy"
    End Class

    Public Class TimeScaleMonth
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return New DateTime(d.Year, d.Month, 1)
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddMonths(1)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "MMMM yyyy"
    End Class

    Public Class TimeScaleWeek
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Dim first = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
            Return d.Date.AddDays(-((7 + d.DayOfWeek - first) Mod 7))
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddDays(7)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "dd MMM"
    End Class

    Public Class TimeScaleDay
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return d.Date
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddDays(1)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "dd MMM"
    End Class

    Public Class TimeScaleHour
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return d.Date.AddHours(d.Hour)
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddHours(1)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "HH:mm"
    End Class

    Public Class TimeScale15Minutes
        Inherits TimeScale
        Friend Overrides Function Floor(d As DateTime) As DateTime
            Return d.Date.AddMinutes((d.Hour * 60 + d.Minute) \ 15 * 15)
        End Function
        Friend Overrides Function NextDate(d As DateTime) As DateTime
            Return d.AddMinutes(15)
        End Function
        Friend Overrides ReadOnly Property DefaultFormat As String = "HH:mm"
    End Class

    Public Class TimeScaleCollection
        Inherits System.Collections.ObjectModel.Collection(Of TimeScale)
    End Class

    Public Class TimeRuler
    End Class

    Public Class TimeRulerCollection
        Inherits System.Collections.ObjectModel.Collection(Of TimeRuler)
    End Class

    Public Class SchedulerViewBase
        Public Property Enabled As Boolean = True
    End Class

    Public Class DayView
        Inherits SchedulerViewBase
        Public ReadOnly Property TimeRulers As New TimeRulerCollection()
    End Class

    Public Class WorkWeekView
        Inherits DayView
    End Class

    Public Class FullWeekView
        Inherits DayView
    End Class

    Public Class YearView
        Inherits SchedulerViewBase
        Public Property UseOptimizedScrolling As Boolean = True
    End Class

    Public Class TimelineAppointmentDisplayOptions
        Public Property AppointmentHeight As Integer
        Public Property AppointmentInterspacing As Integer = 2
        Public Property StartTimeVisibility As AppointmentTimeVisibility
        Public Property EndTimeVisibility As AppointmentTimeVisibility
        Public Property SnapToCellsMode As AppointmentSnapToCellsMode
    End Class

    Public Class SelectionBarOptions
        Public Property Visible As Boolean = True
    End Class

    Public Class TimelineView
        Inherits SchedulerViewBase
        Public ReadOnly Property Scales As New TimeScaleCollection()
        Public ReadOnly Property AppointmentDisplayOptions As New TimelineAppointmentDisplayOptions()
        Public ReadOnly Property SelectionBar As New SelectionBarOptions()
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView()
        Public ReadOnly Property WorkWeekView As New WorkWeekView()
        Public ReadOnly Property FullWeekView As New FullWeekView()
        Public ReadOnly Property WeekView As New SchedulerViewBase()
        Public ReadOnly Property MonthView As New SchedulerViewBase()
        Public ReadOnly Property GanttView As New SchedulerViewBase()
        Public ReadOnly Property YearView As New YearView()
        Public ReadOnly Property TimelineView As New TimelineView()
    End Class

    Public Class SchedulerAppearance
        Public ReadOnly Property Appointment As New AppearanceObject()
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCopy As UsedAppointmentType
        Public Property AllowAppointmentCreate As UsedAppointmentType
        Public Property AllowAppointmentDelete As UsedAppointmentType
        Public Property AllowAppointmentDrag As UsedAppointmentType
        Public Property AllowAppointmentDragBetweenResources As UsedAppointmentType
        Public Property AllowAppointmentResize As UsedAppointmentType
        Public Property AllowInplaceEditor As UsedAppointmentType
        Public Property AllowAppointmentMultiSelect As Boolean = True
        Public Property AllowDisplayAppointmentDependencyForm As AllowDisplayAppointmentDependencyForm
    End Class

    Public Class RangeControlOptions
        Public Property AllowChangeActiveView As Boolean = True
        Public Property AutoFormatScaleCaptions As Boolean = True
        Public ReadOnly Property Scales As New TimeScaleCollection()
    End Class

    Public Class NavigationButtonOptions
        Public Property NextCaption As String = "Next"
        Public Property PrevCaption As String = "Previous"
        Public Property Visibility As NavigationButtonVisibility
    End Class

    Public Class SchedulerOptionsView
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions()
    End Class

    Public Delegate Sub AppointmentDisplayTextEventHandler(sender As Object, e As AppointmentDisplayTextEventArgs)
    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)

    Public Class AppointmentDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property Text As String
        Public Property Description As String
        Friend Sub New(apt As Appointment)
            Appointment = apt
            Text = apt.Subject
            Description = apt.Description
        End Sub
    End Class

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property DialogResult As DialogResult = DialogResult.None
        Public Property Handled As Boolean
        Friend Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    ' Appointments drawn as bars over their start and end, on the time scale columns of the active view.
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize

        Private _storage As SchedulerStorage
        Private _start As DateTime = Today
        Private _viewType As SchedulerViewType = SchedulerViewType.Day
        Private ReadOnly scroll As New HScrollBar With {.Dock = DockStyle.Bottom}
        Private ReadOnly drawn As New List(Of KeyValuePair(Of RectangleF, Appointment))
        Private scrolling As Boolean

        Public ReadOnly Property LimitInterval As New TimeInterval()
        Public ReadOnly Property Views As New SchedulerViewRepository()
        Public ReadOnly Property Appearance As New SchedulerAppearance()
        ''' <summary>
        ''' These customization flags are stored but nothing here reads them, so this control offers
        ''' no dragging, resizing, creating, copying or deleting of appointments, all of which the
        ''' DevExpress scheduler allows by default.
        ''' </summary>
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization()
        Public ReadOnly Property OptionsRangeControl As New RangeControlOptions()
        ''' <summary>
        ''' OptionsRangeControl and OptionsView are only stored: no navigation buttons are drawn
        ''' here, unlike the DevExpress scheduler, which shows them beside the view.
        ''' </summary>
        Public ReadOnly Property OptionsView As New SchedulerOptionsView()

        Public Event InitAppointmentDisplayText As AppointmentDisplayTextEventHandler
        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            Controls.Add(scroll)
            AddHandler scroll.ValueChanged, AddressOf ScrollChanged
        End Sub

        Public Property DataStorage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Appointments.Changed, AddressOf StorageChanged
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Appointments.Changed, AddressOf StorageChanged
                Invalidate()
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Return _start
            End Get
            Set(value As DateTime)
                _start = value
                UpdateScroll()
                Invalidate()
            End Set
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _viewType
            End Get
            Set(value As SchedulerViewType)
                _viewType = value
                UpdateScroll()
                Invalidate()
            End Set
        End Property

        Public Sub RefreshData()
            If _storage IsNot Nothing Then _storage.Appointments.Load()
            UpdateScroll()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateScroll()
        End Sub

        Private Sub StorageChanged(sender As Object, e As EventArgs)
            Invalidate()
        End Sub

        ' The finest enabled scale gives the columns; the visible enabled scales give the header rows.
        Private Function Scales() As List(Of TimeScale)
            ' Only the Timeline view takes its scales from TimelineView.Scales, keeping the
            ' enabled ones with the last as the finest. Every other view, and a timeline with no
            ' enabled scale, gets a single day scale, so DayView.TimeRulers never appear, unlike
            ' the DevExpress day views, which draw their time rulers.
            If _viewType = SchedulerViewType.Timeline Then
                Dim l = Views.TimelineView.Scales.Where(Function(s) s.Enabled).ToList()
                If l.Count > 0 Then Return l
            End If
            Return New List(Of TimeScale) From {New TimeScaleDay With {.DisplayFormat = "ddd dd MMM"}}
        End Function

        Private Function FirstVisible() As DateTime
            Dim baseScale = Scales().Last()
            Select Case _viewType
                Case SchedulerViewType.WorkWeek : Return _start.Date.AddDays(-((7 + _start.DayOfWeek - DayOfWeek.Monday) Mod 7))
                Case SchedulerViewType.FullWeek, SchedulerViewType.Week : Return New TimeScaleWeek().Floor(_start)
                Case Else : Return baseScale.Floor(_start)
            End Select
        End Function

        Private Function ColumnCount(width As Integer) As Integer
            Select Case _viewType
                Case SchedulerViewType.Day : Return 1
                Case SchedulerViewType.WorkWeek : Return 5
                Case SchedulerViewType.FullWeek, SchedulerViewType.Week : Return 7
                Case Else : Return width \ Math.Max(4, Scales().Last().Width) + 1
            End Select
        End Function

        ' Scroll positions count base-scale steps from the start of LimitInterval (or a year before Start).
        Private Function ScrollOrigin() As DateTime
            Dim baseScale = Scales().Last()
            Return baseScale.Floor(If(LimitInterval.Start > DateTime.MinValue, LimitInterval.Start, _start.AddYears(-1)))
        End Function

        Private Function Steps(fromDate As DateTime, toDate As DateTime) As Integer
            Dim baseScale = Scales().Last()
            Dim n = 0
            Dim d = fromDate
            While d < toDate AndAlso n < 100000
                d = baseScale.NextDate(d)
                n += 1
            End While
            Return n
        End Function

        Private Sub UpdateScroll()
            If scrolling Then Return
            scrolling = True
            Dim origin = ScrollOrigin()
            Dim last = If(LimitInterval.End < DateTime.MaxValue, LimitInterval.End, _start.AddYears(1))
            scroll.Minimum = 0
            scroll.Maximum = Math.Max(0, Steps(origin, last))
            scroll.LargeChange = Math.Max(1, ColumnCount(ClientSize.Width) - 1)
            scroll.Value = Math.Min(scroll.Maximum, Steps(origin, _start))
            scrolling = False
        End Sub

        Private Sub ScrollChanged(sender As Object, e As EventArgs)
            If scrolling Then Return
            scrolling = True
            Dim baseScale = Scales().Last()
            Dim d = ScrollOrigin()
            For i = 1 To scroll.Value
                d = baseScale.NextDate(d)
            Next
            _start = d
            scrolling = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            scroll.Value = Math.Max(scroll.Minimum, Math.Min(scroll.Maximum, scroll.Value - Math.Sign(e.Delta) * 3))
        End Sub

        ''' <summary>
        ''' Day, work-week and week views are drawn the same way as the timeline: day columns under
        ''' header rows, with appointments stacked as horizontal bars in lanes. There are no
        ''' time-of-day slots as in the DevExpress day views, and appointments never show as
        ''' vertical blocks.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            drawn.Clear()
            Dim g = e.Graphics
            Dim area As New Rectangle(0, 0, ClientSize.Width, ClientSize.Height - scroll.Height)
            Dim all = Scales()
            Dim baseScale = all.Last()
            Dim count = ColumnCount(area.Width)
            Dim colWidth = If(_viewType = SchedulerViewType.Timeline, CSng(Math.Max(4, baseScale.Width)), area.Width / CSng(count))
            Dim bounds As New List(Of DateTime) From {FirstVisible()}
            For i = 1 To count
                bounds.Add(baseScale.NextDate(bounds.Last()))
            Next
            Dim xOf = Function(d As DateTime) As Single
                          If d <= bounds(0) Then Return 0
                          For i = 0 To count - 1
                              If d < bounds(i + 1) Then Return CSng(colWidth * (i + (d - bounds(i)).TotalMinutes / (bounds(i + 1) - bounds(i)).TotalMinutes))
                          Next
                          Return colWidth * count
                      End Function
            Dim rowH = Font.Height + 6
            Dim headers = all.Where(Function(s) s.Visible OrElse s Is baseScale).ToList()
            Dim top = 0
            Using text As New SolidBrush(ForeColor), head As New SolidBrush(SystemColors.Control), centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                For Each s In headers
                    Dim d = s.Floor(bounds(0))
                    While d < bounds.Last()
                        Dim n = s.NextDate(d)
                        Dim x0 = xOf(d), x1 = xOf(n)
                        Dim cell As New RectangleF(x0, top, x1 - x0, rowH)
                        g.FillRectangle(head, cell)
                        g.DrawRectangle(Pens.Silver, cell.X, cell.Y, cell.Width, cell.Height)
                        g.DrawString(s.Caption(d), Font, text, cell, centre)
                        d = n
                    End While
                    top += rowH
                Next
                For i = 0 To count
                    g.DrawLine(Pens.Gainsboro, colWidth * i, top, colWidth * i, area.Bottom)
                Next
                If _storage Is Nothing Then Return
                Dim opts = Views.TimelineView.AppointmentDisplayOptions
                Dim aptH = If(opts.AppointmentHeight > 0, opts.AppointmentHeight, Font.Height * 2 + 6)
                Dim laneEnds As New List(Of DateTime)
                Dim look = Appearance.Appointment
                Using fmt As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter}
                    If look.Options.UseTextOptions Then
                        fmt.Alignment = AlignmentOf(look.TextOptions.HAlignment.ToString())
                        fmt.LineAlignment = AlignmentOf(look.TextOptions.VAlignment.ToString())
                    End If
                    For Each apt In _storage.Appointments.Items.Where(Function(a) a.End >= bounds(0) AndAlso a.Start < bounds.Last()).OrderBy(Function(a) a.Start).ThenBy(Function(a) a.End)
                        Dim lane = laneEnds.FindIndex(Function(t) t <= apt.Start)
                        If lane < 0 Then
                            laneEnds.Add(apt.End)
                            lane = laneEnds.Count - 1
                        Else
                            laneEnds(lane) = apt.End
                        End If
                        Dim x0 = xOf(apt.Start)
                        Dim box As New RectangleF(x0 + 1, top + 4 + lane * (aptH + opts.AppointmentInterspacing), Math.Max(6, xOf(apt.End) - x0 - 2), aptH)
                        Dim args As New AppointmentDisplayTextEventArgs(apt)
                        RaiseEvent InitAppointmentDisplayText(Me, args)
                        Using fill As New SolidBrush(_storage.Appointments.Labels.ColorOf(apt.LabelKey))
                            g.FillRectangle(fill, box)
                        End Using
                        g.DrawRectangle(Pens.Gray, box.X, box.Y, box.Width, box.Height)
                        Dim caption = If(String.IsNullOrEmpty(args.Description), args.Text, args.Text & ControlChars.NewLine & args.Description)
                        g.DrawString(caption, If(look.Options.UseFont AndAlso look.Font IsNot Nothing, look.Font, Font), text, box, fmt)
                        drawn.Add(New KeyValuePair(Of RectangleF, Appointment)(box, apt))
                    Next
                End Using
            End Using
        End Sub

        Private Shared Function AlignmentOf(value As String) As StringAlignment
            Select Case value
                Case "Center" : Return StringAlignment.Center
                Case "Far", "Bottom" : Return StringAlignment.Far
                Case Else : Return StringAlignment.Near
            End Select
        End Function

        ''' <summary>
        ''' When no handler sets Handled, double-clicking an appointment shows a message box with
        ''' its subject and times instead of the DevExpress appointment edit form, so nothing can be
        ''' edited. Double-clicking empty space does nothing here, whereas the DevExpress scheduler
        ''' opens a form for a new appointment.
        ''' </summary>
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit = drawn.LastOrDefault(Function(p) p.Key.Contains(e.Location))
            If hit.Value Is Nothing Then Return
            Dim args As New AppointmentFormEventArgs(hit.Value)
            RaiseEvent EditAppointmentFormShowing(Me, args)
            If Not args.Handled Then
                args.DialogResult = MessageBox.Show(String.Format("{0}{1}{2:g} - {3:g}", hit.Value.Subject, ControlChars.NewLine, hit.Value.Start, hit.Value.End), Text, MessageBoxButtons.OK)
            End If
        End Sub
    End Class
End Namespace
