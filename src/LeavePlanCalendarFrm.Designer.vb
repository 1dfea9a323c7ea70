<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LeavePlanCalendarFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LeavePlanCalendarFrm))
        Dim TimeScaleYear1 As DevExpress.XtraScheduler.TimeScaleYear = New DevExpress.XtraScheduler.TimeScaleYear()
        Dim TimeScaleQuarter1 As DevExpress.XtraScheduler.TimeScaleQuarter = New DevExpress.XtraScheduler.TimeScaleQuarter()
        Dim TimeScaleMonth1 As DevExpress.XtraScheduler.TimeScaleMonth = New DevExpress.XtraScheduler.TimeScaleMonth()
        Dim TimeScaleWeek1 As DevExpress.XtraScheduler.TimeScaleWeek = New DevExpress.XtraScheduler.TimeScaleWeek()
        Dim TimeScaleDay1 As DevExpress.XtraScheduler.TimeScaleDay = New DevExpress.XtraScheduler.TimeScaleDay()
        Dim TimeScaleHour1 As DevExpress.XtraScheduler.TimeScaleHour = New DevExpress.XtraScheduler.TimeScaleHour()
        Dim TimeScale15Minutes1 As DevExpress.XtraScheduler.TimeScale15Minutes = New DevExpress.XtraScheduler.TimeScale15Minutes()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeScaleYear2 As DevExpress.XtraScheduler.TimeScaleYear = New DevExpress.XtraScheduler.TimeScaleYear()
        Dim TimeScaleQuarter2 As DevExpress.XtraScheduler.TimeScaleQuarter = New DevExpress.XtraScheduler.TimeScaleQuarter()
        Dim TimeScaleMonth2 As DevExpress.XtraScheduler.TimeScaleMonth = New DevExpress.XtraScheduler.TimeScaleMonth()
        Dim TimeScaleWeek2 As DevExpress.XtraScheduler.TimeScaleWeek = New DevExpress.XtraScheduler.TimeScaleWeek()
        Dim TimeScaleDay2 As DevExpress.XtraScheduler.TimeScaleDay = New DevExpress.XtraScheduler.TimeScaleDay()
        Dim TimeScaleHour2 As DevExpress.XtraScheduler.TimeScaleHour = New DevExpress.XtraScheduler.TimeScaleHour()
        Dim TimeScale15Minutes2 As DevExpress.XtraScheduler.TimeScale15Minutes = New DevExpress.XtraScheduler.TimeScale15Minutes()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartment = New DevExpress.XtraEditors.LabelControl()
        Me.lblProject = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.ddlOU = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblJobRole = New DevExpress.XtraEditors.LabelControl()
        Me.ddlJobRole = New DevExpress.XtraEditors.LookUpEdit()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage2 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlOU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlJobRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnNew)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblDepartment)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlJobRole)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpTo)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblProject)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblTo)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlProject)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpFrom)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlOU)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblJobRole)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblFrom)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SchedulerControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(899, 464)
        Me.SplitContainerControl1.SplitterPosition = 210
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNew.ImageOptions.SvgImage = CType(resources.GetObject("btnNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNew.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnNew.Location = New System.Drawing.Point(7, 314)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(195, 39)
        Me.btnNew.TabIndex = 19
        Me.btnNew.Text = "Add New"
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(7, 200)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 15
        Me.lblTo.Text = "To:"
        '
        'lblDepartment
        '
        Me.lblDepartment.Location = New System.Drawing.Point(7, 12)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(61, 13)
        Me.lblDepartment.TabIndex = 1
        Me.lblDepartment.Text = "Department:"
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(7, 59)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(34, 13)
        Me.lblProject.TabIndex = 2
        Me.lblProject.Text = "Project"
        '
        'dtpTo
        '
        Me.dtpTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(7, 219)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(195, 20)
        Me.dtpTo.TabIndex = 14
        '
        'dtpFrom
        '
        Me.dtpFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(7, 172)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(195, 20)
        Me.dtpFrom.TabIndex = 13
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(7, 153)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 16
        Me.lblFrom.Text = "From:"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnRefresh.Location = New System.Drawing.Point(7, 269)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(195, 39)
        Me.btnRefresh.TabIndex = 18
        Me.btnRefresh.Text = "Refresh"
        '
        'ddlOU
        '
        Me.ddlOU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlOU.Location = New System.Drawing.Point(7, 31)
        Me.ddlOU.Name = "ddlOU"
        Me.ddlOU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlOU.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlOU.Properties.NullText = ""
        Me.ddlOU.Properties.ShowHeader = False
        Me.ddlOU.Size = New System.Drawing.Size(195, 20)
        Me.ddlOU.TabIndex = 69
        '
        'ddlProject
        '
        Me.ddlProject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlProject.Location = New System.Drawing.Point(7, 78)
        Me.ddlProject.Name = "ddlProject"
        Me.ddlProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlProject.Properties.NullText = ""
        Me.ddlProject.Properties.ShowHeader = False
        Me.ddlProject.Size = New System.Drawing.Size(195, 20)
        Me.ddlProject.TabIndex = 70
        '
        'lblJobRole
        '
        Me.lblJobRole.Location = New System.Drawing.Point(7, 106)
        Me.lblJobRole.Name = "lblJobRole"
        Me.lblJobRole.Size = New System.Drawing.Size(45, 13)
        Me.lblJobRole.TabIndex = 71
        Me.lblJobRole.Text = "Job Role:"
        '
        'ddlJobRole
        '
        Me.ddlJobRole.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlJobRole.Location = New System.Drawing.Point(7, 125)
        Me.ddlJobRole.Name = "ddlJobRole"
        Me.ddlJobRole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlJobRole.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlJobRole.Properties.NullText = ""
        Me.ddlJobRole.Properties.ShowHeader = False
        Me.ddlJobRole.Size = New System.Drawing.Size(195, 20)
        Me.ddlJobRole.TabIndex = 72
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.SchedulerControl1.Appearance.Appointment.Options.UseTextOptions = True
        Me.SchedulerControl1.Appearance.Appointment.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SchedulerControl1.Appearance.Appointment.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SchedulerControl1.DataStorage = Me.SchedulerStorage2
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentResize = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowDisplayAppointmentDependencyForm = DevExpress.XtraScheduler.AllowDisplayAppointmentDependencyForm.[True]
        Me.SchedulerControl1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsRangeControl.AllowChangeActiveView = False
        Me.SchedulerControl1.OptionsRangeControl.AutoFormatScaleCaptions = False
        TimeScaleYear1.Enabled = False
        TimeScaleYear1.Visible = False
        TimeScaleQuarter1.Enabled = False
        TimeScaleQuarter1.Visible = False
        TimeScaleWeek1.Enabled = False
        TimeScaleWeek1.Visible = False
        TimeScaleHour1.Enabled = False
        TimeScaleHour1.Visible = False
        TimeScale15Minutes1.Enabled = False
        TimeScale15Minutes1.Visible = False
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleYear1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleQuarter1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleMonth1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleWeek1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleDay1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScaleHour1)
        Me.SchedulerControl1.OptionsRangeControl.Scales.Add(TimeScale15Minutes1)
        Me.SchedulerControl1.OptionsView.NavigationButtons.NextCaption = "Next"
        Me.SchedulerControl1.OptionsView.NavigationButtons.PrevCaption = "Previous"
        Me.SchedulerControl1.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Visible
        Me.SchedulerControl1.Size = New System.Drawing.Size(684, 464)
        Me.SchedulerControl1.Start = New Date(2017, 12, 1, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 0
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.Enabled = False
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        CType(Me.SchedulerControl1.Views.FullWeekView, DevExpress.XtraScheduler.DayView).TimeRulers.Add(TimeRuler2)
        Me.SchedulerControl1.Views.GanttView.Enabled = False
        Me.SchedulerControl1.Views.MonthView.Enabled = False
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.AppointmentHeight = 40
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.AppointmentInterspacing = 10
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.EndTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.SnapToCellsMode = DevExpress.XtraScheduler.AppointmentSnapToCellsMode.Never
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.StartTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        TimeScaleYear2.Enabled = False
        TimeScaleYear2.Visible = False
        TimeScaleQuarter2.Enabled = False
        TimeScaleQuarter2.Visible = False
        TimeScaleMonth2.DisplayFormat = "MMMM - yyyy"
        TimeScaleWeek2.Enabled = False
        TimeScaleWeek2.Visible = False
        TimeScaleDay2.DisplayFormat = "dd"
        TimeScaleDay2.Width = 22
        TimeScaleHour2.Enabled = False
        TimeScaleHour2.Visible = False
        TimeScale15Minutes2.Enabled = False
        TimeScale15Minutes2.Visible = False
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleYear2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleQuarter2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleMonth2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleWeek2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleDay2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleHour2)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScale15Minutes2)
        Me.SchedulerControl1.Views.TimelineView.SelectionBar.Visible = False
        Me.SchedulerControl1.Views.WeekView.Enabled = False
        Me.SchedulerControl1.Views.WorkWeekView.Enabled = False
        CType(Me.SchedulerControl1.Views.WorkWeekView, DevExpress.XtraScheduler.DayView).TimeRulers.Add(TimeRuler3)
        Me.SchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        '
        'SchedulerStorage2
        '
        Me.SchedulerStorage2.Appointments.CommitIdToDataSource = True
        '
        'LeavePlanCalendarFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 464)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "LeavePlanCalendarFrm"
        Me.Text = "Leaves Planner"
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlOU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlJobRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents lblProject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlOU As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddlProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage2 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents lblJobRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlJobRole As DevExpress.XtraEditors.LookUpEdit
End Class
