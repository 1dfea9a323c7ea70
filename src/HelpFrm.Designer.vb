<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HelpFrm))
        Me.StepProgressBar2 = New DevExpress.XtraEditors.StepProgressBar()
        Me.StepProgressBarItem5 = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.StepProgressBarItem6 = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.StepProgressBarItem7 = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.StepProgressBarItem8 = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.DateTimeChartRangeControlClient1 = New DevExpress.XtraEditors.DateTimeChartRangeControlClient()
        Me.NumericRangeControlClient1 = New DevExpress.XtraEditors.NumericRangeControlClient()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.trkLWD = New DevExpress.XtraEditors.TrackBarControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblLWD = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblLWDDesc = New DevExpress.XtraEditors.LabelControl()
        Me.SvgImageBox1 = New DevExpress.XtraEditors.SvgImageBox()
        Me.lblWorkingPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        CType(Me.StepProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.trkLWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkLWD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StepProgressBar2
        '
        Me.StepProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StepProgressBar2.Appearances.FirstContentBlockAppearance.Description.ForeColor = System.Drawing.Color.Gray
        Me.StepProgressBar2.Appearances.FirstContentBlockAppearance.Description.Options.UseForeColor = True
        Me.StepProgressBar2.Appearances.SecondContentBlockAppearance.Caption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StepProgressBar2.Appearances.SecondContentBlockAppearance.Caption.Options.UseFont = True
        Me.StepProgressBar2.ItemOptions.ConnectorOffset = 3
        Me.StepProgressBar2.Items.Add(Me.StepProgressBarItem5)
        Me.StepProgressBar2.Items.Add(Me.StepProgressBarItem6)
        Me.StepProgressBar2.Items.Add(Me.StepProgressBarItem7)
        Me.StepProgressBar2.Items.Add(Me.StepProgressBarItem8)
        Me.StepProgressBar2.LayoutMode = DevExpress.XtraEditors.StepProgressBarLayoutMode.List
        Me.StepProgressBar2.Location = New System.Drawing.Point(-16, 247)
        Me.StepProgressBar2.Name = "StepProgressBar2"
        Me.StepProgressBar2.SelectedItemIndex = 3
        Me.StepProgressBar2.Size = New System.Drawing.Size(569, 129)
        Me.StepProgressBar2.TabIndex = 34
        '
        'StepProgressBarItem5
        '
        Me.StepProgressBarItem5.Appearance.ActiveIndicatorColor = System.Drawing.Color.DimGray
        Me.StepProgressBarItem5.Appearance.ContentBlockAppearance.Description.ForeColor = System.Drawing.Color.Black
        Me.StepProgressBarItem5.Appearance.ContentBlockAppearance.Description.Options.UseForeColor = True
        Me.StepProgressBarItem5.ContentBlock1.ActiveStateImageOptions.SvgImage = CType(resources.GetObject("StepProgressBarItem5.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.StepProgressBarItem5.ContentBlock1.Description = "Active"
        Me.StepProgressBarItem5.ContentBlock2.Caption = "Draft"
        Me.StepProgressBarItem5.Name = "StepProgressBarItem5"
        Me.StepProgressBarItem5.State = DevExpress.XtraEditors.StepProgressBarItemState.Inactive
        '
        'StepProgressBarItem6
        '
        Me.StepProgressBarItem6.Appearance.ActiveIndicatorColor = System.Drawing.Color.Yellow
        Me.StepProgressBarItem6.ContentBlock1.ActiveStateImageOptions.SvgImage = CType(resources.GetObject("StepProgressBarItem6.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.StepProgressBarItem6.ContentBlock1.Description = "In-Active"
        Me.StepProgressBarItem6.ContentBlock2.Caption = "Discharged"
        Me.StepProgressBarItem6.Name = "StepProgressBarItem6"
        Me.StepProgressBarItem6.State = DevExpress.XtraEditors.StepProgressBarItemState.Inactive
        '
        'StepProgressBarItem7
        '
        Me.StepProgressBarItem7.Appearance.ActiveIndicatorColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StepProgressBarItem7.ContentBlock1.ActiveStateImageOptions.SvgImage = CType(resources.GetObject("StepProgressBarItem7.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.StepProgressBarItem7.ContentBlock1.Description = "Settlement under processing"
        Me.StepProgressBarItem7.ContentBlock2.Caption = "Processing"
        Me.StepProgressBarItem7.Name = "StepProgressBarItem7"
        Me.StepProgressBarItem7.State = DevExpress.XtraEditors.StepProgressBarItemState.Inactive
        '
        'StepProgressBarItem8
        '
        Me.StepProgressBarItem8.Appearance.ActiveIndicatorColor = System.Drawing.Color.Red
        Me.StepProgressBarItem8.ContentBlock1.ActiveStateImageOptions.SvgImage = CType(resources.GetObject("StepProgressBarItem8.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.StepProgressBarItem8.ContentBlock1.Description = "Discharged and Settled"
        Me.StepProgressBarItem8.ContentBlock2.Caption = "Finalized"
        Me.StepProgressBarItem8.Name = "StepProgressBarItem8"
        Me.StepProgressBarItem8.State = DevExpress.XtraEditors.StepProgressBarItemState.Inactive
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(5, 204)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(532, 37)
        Me.LabelControl1.TabIndex = 36
        Me.LabelControl1.Text = "Settlement Status"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(532, 37)
        Me.LabelControl2.TabIndex = 37
        Me.LabelControl2.Text = "Timeline  - Dates Comparison"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(462, 395)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 38
        Me.btnOK.Text = "OK"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(341, 57)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(167, 3)
        Me.LabelControl3.TabIndex = 39
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.RoyalBlue
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(83, 46)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(6, 27)
        Me.LabelControl5.TabIndex = 41
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SvgImageBox1)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.trkLWD)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(10, 55)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(526, 143)
        Me.PanelControl1.TabIndex = 44
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(379, 46)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(6, 27)
        Me.LabelControl6.TabIndex = 52
        '
        'trkLWD
        '
        Me.trkLWD.EditValue = 15
        Me.trkLWD.Location = New System.Drawing.Point(84, 48)
        Me.trkLWD.Name = "trkLWD"
        Me.trkLWD.Properties.AutoSize = False
        Me.trkLWD.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkLWD.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkLWD.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.trkLWD.Properties.Maximum = 30
        Me.trkLWD.Properties.ShowLabels = True
        Me.trkLWD.Size = New System.Drawing.Size(301, 27)
        Me.trkLWD.TabIndex = 51
        Me.trkLWD.Value = 15
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(327, 8)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(125, 13)
        Me.LabelControl13.TabIndex = 50
        Me.LabelControl13.Text = "End of Legal Notice Period"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(11, 8)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(161, 13)
        Me.LabelControl11.TabIndex = 48
        Me.LabelControl11.Text = "Date of Resignation / Termination"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(350, 109)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl10.TabIndex = 47
        Me.LabelControl10.Text = "Notice Date"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(42, 109)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl8.TabIndex = 45
        Me.LabelControl8.Text = "Discharge Date"
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.RoyalBlue
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(17, 57)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 3)
        Me.LabelControl7.TabIndex = 53
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblLWD)
        Me.PanelControl2.Controls.Add(Me.lblWorkingPeriod)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Location = New System.Drawing.Point(27, 81)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(427, 27)
        Me.PanelControl2.TabIndex = 54
        '
        'lblLWD
        '
        Me.lblLWD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblLWD.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.lblLWD.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLWD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLWD.Appearance.Options.UseBackColor = True
        Me.lblLWD.Appearance.Options.UseFont = True
        Me.lblLWD.Appearance.Options.UseForeColor = True
        Me.lblLWD.Location = New System.Drawing.Point(150, 4)
        Me.lblLWD.Name = "lblLWD"
        Me.lblLWD.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblLWD.Size = New System.Drawing.Size(114, 13)
        Me.lblLWD.TabIndex = 46
        Me.lblLWD.Text = "Last Working Date"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblLWDDesc)
        Me.PanelControl3.Location = New System.Drawing.Point(27, 22)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(427, 21)
        Me.PanelControl3.TabIndex = 55
        '
        'lblLWDDesc
        '
        Me.lblLWDDesc.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblLWDDesc.Appearance.Options.UseForeColor = True
        Me.lblLWDDesc.Location = New System.Drawing.Point(150, 3)
        Me.lblLWDDesc.Name = "lblLWDDesc"
        Me.lblLWDDesc.Size = New System.Drawing.Size(105, 13)
        Me.lblLWDDesc.TabIndex = 49
        Me.lblLWDDesc.Text = "Last Attendance Date"
        '
        'SvgImageBox1
        '
        Me.SvgImageBox1.BackColor = System.Drawing.Color.Transparent
        Me.SvgImageBox1.ItemAppearance.Normal.FillColor = System.Drawing.Color.Gray
        Me.SvgImageBox1.Location = New System.Drawing.Point(490, 35)
        Me.SvgImageBox1.Name = "SvgImageBox1"
        Me.SvgImageBox1.Size = New System.Drawing.Size(23, 48)
        Me.SvgImageBox1.SvgImage = CType(resources.GetObject("SvgImageBox1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SvgImageBox1.TabIndex = 56
        Me.SvgImageBox1.Text = "SvgImageBox1"
        '
        'lblWorkingPeriod
        '
        Me.lblWorkingPeriod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWorkingPeriod.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblWorkingPeriod.Appearance.Options.UseBackColor = True
        Me.lblWorkingPeriod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWorkingPeriod.Location = New System.Drawing.Point(58, 18)
        Me.lblWorkingPeriod.Name = "lblWorkingPeriod"
        Me.lblWorkingPeriod.Size = New System.Drawing.Size(150, 3)
        Me.lblWorkingPeriod.TabIndex = 54
        '
        'LabelControl9
        '
        Me.LabelControl9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(60, 18)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(297, 3)
        Me.LabelControl9.TabIndex = 55
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(5, 369)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(532, 23)
        Me.SeparatorControl1.TabIndex = 45
        '
        'HelpFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(542, 423)
        Me.Controls.Add(Me.SeparatorControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.StepProgressBar2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HelpFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settlement Clarification"
        Me.TopMost = True
        CType(Me.StepProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.trkLWD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkLWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StepProgressBar2 As DevExpress.XtraEditors.StepProgressBar
    Friend WithEvents StepProgressBarItem5 As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents StepProgressBarItem6 As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents StepProgressBarItem7 As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents StepProgressBarItem8 As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateTimeChartRangeControlClient1 As DevExpress.XtraEditors.DateTimeChartRangeControlClient
    Friend WithEvents NumericRangeControlClient1 As DevExpress.XtraEditors.NumericRangeControlClient
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLWDDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLWD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents trkLWD As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SvgImageBox1 As DevExpress.XtraEditors.SvgImageBox
    Friend WithEvents lblWorkingPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
End Class
