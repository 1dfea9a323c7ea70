<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JobFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.chkForAdhoc = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.lblOrder = New DevExpress.XtraEditors.LabelControl()
        Me.txtNextRun = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastSuccessfullRun = New DevExpress.XtraEditors.TextEdit()
        Me.lblNextRun = New DevExpress.XtraEditors.LabelControl()
        Me.lblLastSuccessfullRun = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.txtJobName = New DevExpress.XtraEditors.TextEdit()
        Me.lblJobName = New DevExpress.XtraEditors.LabelControl()
        Me.txtJobCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblJobCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpSchedule = New DevExpress.XtraEditors.GroupControl()
        Me.dtpOccursAt = New DevExpress.XtraEditors.TimeEdit()
        Me.lblOccursEvery = New DevExpress.XtraEditors.LabelControl()
        Me.ddlFreqType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSummary = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRecursEvery = New DevExpress.XtraEditors.SpinEdit()
        Me.lblWeekDay = New DevExpress.XtraEditors.LabelControl()
        Me.lblOccursAt = New DevExpress.XtraEditors.LabelControl()
        Me.lblRecursEvery = New DevExpress.XtraEditors.LabelControl()
        Me.lblOccurs = New DevExpress.XtraEditors.LabelControl()
        Me.ddlWeekdayId = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtMonthDay = New DevExpress.XtraEditors.SpinEdit()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnRestart = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStopService = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkForAdhoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextRun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastSuccessfullRun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSchedule.SuspendLayout()
        CType(Me.dtpOccursAt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlFreqType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSummary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecursEvery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWeekdayId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(366, 393)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.XtraTabPage1})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkForAdhoc)
        Me.tabGeneral.Controls.Add(Me.chkIsEnabled)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.lblOrder)
        Me.tabGeneral.Controls.Add(Me.txtNextRun)
        Me.tabGeneral.Controls.Add(Me.txtLastSuccessfullRun)
        Me.tabGeneral.Controls.Add(Me.lblNextRun)
        Me.tabGeneral.Controls.Add(Me.lblLastSuccessfullRun)
        Me.tabGeneral.Controls.Add(Me.lblDescription)
        Me.tabGeneral.Controls.Add(Me.txtDescription)
        Me.tabGeneral.Controls.Add(Me.txtJobName)
        Me.tabGeneral.Controls.Add(Me.lblJobName)
        Me.tabGeneral.Controls.Add(Me.txtJobCode)
        Me.tabGeneral.Controls.Add(Me.lblJobCode)
        Me.tabGeneral.Controls.Add(Me.grpSchedule)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(360, 365)
        Me.tabGeneral.Text = "General"
        '
        'chkForAdhoc
        '
        Me.chkForAdhoc.Location = New System.Drawing.Point(225, 159)
        Me.chkForAdhoc.Name = "chkForAdhoc"
        Me.chkForAdhoc.Properties.Caption = "For Adhoc Reports"
        Me.chkForAdhoc.Size = New System.Drawing.Size(124, 19)
        Me.chkForAdhoc.TabIndex = 54
        '
        'chkIsEnabled
        '
        Me.chkIsEnabled.EditValue = True
        Me.chkIsEnabled.Location = New System.Drawing.Point(113, 159)
        Me.chkIsEnabled.Name = "chkIsEnabled"
        Me.chkIsEnabled.Properties.Caption = "Enabled"
        Me.chkIsEnabled.Size = New System.Drawing.Size(85, 19)
        Me.chkIsEnabled.TabIndex = 53
        '
        'txtSortNo
        '
        Me.txtSortNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSortNo.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(305, 7)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(44, 20)
        Me.txtSortNo.TabIndex = 51
        '
        'lblOrder
        '
        Me.lblOrder.Location = New System.Drawing.Point(267, 10)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(32, 13)
        Me.lblOrder.TabIndex = 52
        Me.lblOrder.Text = "Order:"
        '
        'txtNextRun
        '
        Me.txtNextRun.Location = New System.Drawing.Point(112, 136)
        Me.txtNextRun.Name = "txtNextRun"
        Me.txtNextRun.Properties.ReadOnly = True
        Me.txtNextRun.Size = New System.Drawing.Size(237, 20)
        Me.txtNextRun.TabIndex = 4
        '
        'txtLastSuccessfullRun
        '
        Me.txtLastSuccessfullRun.Location = New System.Drawing.Point(112, 108)
        Me.txtLastSuccessfullRun.Name = "txtLastSuccessfullRun"
        Me.txtLastSuccessfullRun.Properties.ReadOnly = True
        Me.txtLastSuccessfullRun.Size = New System.Drawing.Size(237, 20)
        Me.txtLastSuccessfullRun.TabIndex = 3
        '
        'lblNextRun
        '
        Me.lblNextRun.Location = New System.Drawing.Point(8, 139)
        Me.lblNextRun.Name = "lblNextRun"
        Me.lblNextRun.Size = New System.Drawing.Size(46, 13)
        Me.lblNextRun.TabIndex = 48
        Me.lblNextRun.Text = "Next run:"
        '
        'lblLastSuccessfullRun
        '
        Me.lblLastSuccessfullRun.Location = New System.Drawing.Point(8, 111)
        Me.lblLastSuccessfullRun.Name = "lblLastSuccessfullRun"
        Me.lblLastSuccessfullRun.Size = New System.Drawing.Size(97, 13)
        Me.lblLastSuccessfullRun.TabIndex = 47
        Me.lblLastSuccessfullRun.Text = "Last successfull run:"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(14, 61)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 13)
        Me.lblDescription.TabIndex = 46
        Me.lblDescription.Text = "Description:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(112, 59)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(237, 43)
        Me.txtDescription.TabIndex = 2
        '
        'txtJobName
        '
        Me.txtJobName.Location = New System.Drawing.Point(112, 33)
        Me.txtJobName.Name = "txtJobName"
        Me.txtJobName.Size = New System.Drawing.Size(237, 20)
        Me.txtJobName.TabIndex = 1
        '
        'lblJobName
        '
        Me.lblJobName.Location = New System.Drawing.Point(16, 36)
        Me.lblJobName.Name = "lblJobName"
        Me.lblJobName.Size = New System.Drawing.Size(51, 13)
        Me.lblJobName.TabIndex = 43
        Me.lblJobName.Text = "Job Name:"
        '
        'txtJobCode
        '
        Me.txtJobCode.Location = New System.Drawing.Point(112, 7)
        Me.txtJobCode.Name = "txtJobCode"
        Me.txtJobCode.Size = New System.Drawing.Size(138, 20)
        Me.txtJobCode.TabIndex = 0
        '
        'lblJobCode
        '
        Me.lblJobCode.Location = New System.Drawing.Point(16, 10)
        Me.lblJobCode.Name = "lblJobCode"
        Me.lblJobCode.Size = New System.Drawing.Size(49, 13)
        Me.lblJobCode.TabIndex = 41
        Me.lblJobCode.Text = "Job Code:"
        '
        'grpSchedule
        '
        Me.grpSchedule.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpSchedule.AppearanceCaption.Options.UseFont = True
        Me.grpSchedule.Controls.Add(Me.dtpOccursAt)
        Me.grpSchedule.Controls.Add(Me.lblOccursEvery)
        Me.grpSchedule.Controls.Add(Me.ddlFreqType)
        Me.grpSchedule.Controls.Add(Me.txtSummary)
        Me.grpSchedule.Controls.Add(Me.txtRecursEvery)
        Me.grpSchedule.Controls.Add(Me.lblWeekDay)
        Me.grpSchedule.Controls.Add(Me.lblOccursAt)
        Me.grpSchedule.Controls.Add(Me.lblRecursEvery)
        Me.grpSchedule.Controls.Add(Me.lblOccurs)
        Me.grpSchedule.Controls.Add(Me.ddlWeekdayId)
        Me.grpSchedule.Controls.Add(Me.txtMonthDay)
        Me.grpSchedule.Location = New System.Drawing.Point(5, 182)
        Me.grpSchedule.Name = "grpSchedule"
        Me.grpSchedule.Size = New System.Drawing.Size(350, 178)
        Me.grpSchedule.TabIndex = 5
        Me.grpSchedule.Text = "Schedule"
        '
        'dtpOccursAt
        '
        Me.dtpOccursAt.EditValue = New Date(2022, 1, 4, 0, 0, 0, 0)
        Me.dtpOccursAt.Location = New System.Drawing.Point(114, 76)
        Me.dtpOccursAt.Name = "dtpOccursAt"
        Me.dtpOccursAt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOccursAt.Properties.MaskSettings.Set("mask", "t")
        Me.dtpOccursAt.Size = New System.Drawing.Size(131, 20)
        Me.dtpOccursAt.TabIndex = 2
        '
        'lblOccursEvery
        '
        Me.lblOccursEvery.Location = New System.Drawing.Point(251, 52)
        Me.lblOccursEvery.Name = "lblOccursEvery"
        Me.lblOccursEvery.Size = New System.Drawing.Size(31, 13)
        Me.lblOccursEvery.TabIndex = 41
        Me.lblOccursEvery.Text = "day(s)"
        '
        'ddlFreqType
        '
        Me.ddlFreqType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlFreqType.Location = New System.Drawing.Point(114, 23)
        Me.ddlFreqType.Name = "ddlFreqType"
        Me.ddlFreqType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlFreqType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlFreqType.Properties.NullText = ""
        Me.ddlFreqType.Properties.ShowHeader = False
        Me.ddlFreqType.Size = New System.Drawing.Size(230, 20)
        Me.ddlFreqType.TabIndex = 0
        '
        'txtSummary
        '
        Me.txtSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSummary.Location = New System.Drawing.Point(6, 128)
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.Properties.ReadOnly = True
        Me.txtSummary.Size = New System.Drawing.Size(338, 44)
        Me.txtSummary.TabIndex = 4
        '
        'txtRecursEvery
        '
        Me.txtRecursEvery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRecursEvery.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtRecursEvery.Location = New System.Drawing.Point(114, 49)
        Me.txtRecursEvery.Name = "txtRecursEvery"
        Me.txtRecursEvery.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRecursEvery.Size = New System.Drawing.Size(131, 20)
        Me.txtRecursEvery.TabIndex = 1
        '
        'lblWeekDay
        '
        Me.lblWeekDay.Location = New System.Drawing.Point(12, 105)
        Me.lblWeekDay.Name = "lblWeekDay"
        Me.lblWeekDay.Size = New System.Drawing.Size(49, 13)
        Me.lblWeekDay.TabIndex = 38
        Me.lblWeekDay.Text = "Weekday:"
        '
        'lblOccursAt
        '
        Me.lblOccursAt.Location = New System.Drawing.Point(12, 79)
        Me.lblOccursAt.Name = "lblOccursAt"
        Me.lblOccursAt.Size = New System.Drawing.Size(50, 13)
        Me.lblOccursAt.TabIndex = 37
        Me.lblOccursAt.Text = "Occurs at:"
        '
        'lblRecursEvery
        '
        Me.lblRecursEvery.Location = New System.Drawing.Point(12, 52)
        Me.lblRecursEvery.Name = "lblRecursEvery"
        Me.lblRecursEvery.Size = New System.Drawing.Size(68, 13)
        Me.lblRecursEvery.TabIndex = 36
        Me.lblRecursEvery.Text = "Recurs every:"
        '
        'lblOccurs
        '
        Me.lblOccurs.Location = New System.Drawing.Point(12, 26)
        Me.lblOccurs.Name = "lblOccurs"
        Me.lblOccurs.Size = New System.Drawing.Size(37, 13)
        Me.lblOccurs.TabIndex = 35
        Me.lblOccurs.Text = "Occurs:"
        '
        'ddlWeekdayId
        '
        Me.ddlWeekdayId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlWeekdayId.Location = New System.Drawing.Point(114, 102)
        Me.ddlWeekdayId.Name = "ddlWeekdayId"
        Me.ddlWeekdayId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWeekdayId.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlWeekdayId.Properties.NullText = ""
        Me.ddlWeekdayId.Properties.ShowHeader = False
        Me.ddlWeekdayId.Size = New System.Drawing.Size(230, 20)
        Me.ddlWeekdayId.TabIndex = 3
        '
        'txtMonthDay
        '
        Me.txtMonthDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMonthDay.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMonthDay.Location = New System.Drawing.Point(114, 102)
        Me.txtMonthDay.Name = "txtMonthDay"
        Me.txtMonthDay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMonthDay.Size = New System.Drawing.Size(230, 20)
        Me.txtMonthDay.TabIndex = 40
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.lblStatus)
        Me.XtraTabPage1.Controls.Add(Me.btnRestart)
        Me.XtraTabPage1.Controls.Add(Me.btnStopService)
        Me.XtraTabPage1.Controls.Add(Me.btnStart)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(360, 365)
        Me.XtraTabPage1.Text = "Jobs Service"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(6, 21)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(69, 13)
        Me.lblStatus.TabIndex = 3
        Me.lblStatus.Text = "Service Status"
        '
        'btnRestart
        '
        Me.btnRestart.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRestart.ImageOptions.SvgImage = CType(resources.GetObject("btnRestart.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRestart.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRestart.Location = New System.Drawing.Point(116, 40)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(103, 30)
        Me.btnRestart.TabIndex = 2
        Me.btnRestart.Text = "Restart"
        '
        'btnStopService
        '
        Me.btnStopService.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnStopService.ImageOptions.SvgImage = CType(resources.GetObject("btnStopService.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStopService.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnStopService.Location = New System.Drawing.Point(225, 40)
        Me.btnStopService.Name = "btnStopService"
        Me.btnStopService.Size = New System.Drawing.Size(103, 30)
        Me.btnStopService.TabIndex = 1
        Me.btnStopService.Text = "Stop"
        '
        'btnStart
        '
        Me.btnStart.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnStart.ImageOptions.SvgImage = CType(resources.GetObject("btnStart.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStart.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnStart.Location = New System.Drawing.Point(6, 40)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(103, 30)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(373, 456)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'JobFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 456)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkForAdhoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextRun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastSuccessfullRun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSchedule.ResumeLayout(False)
        Me.grpSchedule.PerformLayout()
        CType(Me.dtpOccursAt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlFreqType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSummary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecursEvery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWeekdayId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents ddlFreqType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtRecursEvery As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOccurs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlWeekdayId As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblWeekDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOccursAt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRecursEvery As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpSchedule As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtSummary As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblJobCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtJobName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblJobName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJobCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNextRun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLastSuccessfullRun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNextRun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastSuccessfullRun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMonthDay As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOccursEvery As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOrder As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpOccursAt As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents chkIsEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnRestart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStopService As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents chkForAdhoc As DevExpress.XtraEditors.CheckEdit
End Class
