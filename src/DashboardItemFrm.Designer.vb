<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardItemFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblItemName = New DevExpress.XtraEditors.LabelControl()
        Me.txtItemName = New DevExpress.XtraEditors.TextEdit()
        Me.grpChart = New DevExpress.XtraEditors.GroupControl()
        Me.lblChartType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlChartType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPalette = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPalette = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkShowLegend = New DevExpress.XtraEditors.CheckEdit()
        Me.grpGauge = New DevExpress.XtraEditors.GroupControl()
        Me.lblMinimum = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinimum = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaximum = New DevExpress.XtraEditors.SpinEdit()
        Me.grpMenu = New DevExpress.XtraEditors.GroupControl()
        Me.lblButtonWidth = New DevExpress.XtraEditors.LabelControl()
        Me.txtButtonWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.lblButtonHeight = New DevExpress.XtraEditors.LabelControl()
        Me.txtButtonHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.lblIconSize = New DevExpress.XtraEditors.LabelControl()
        Me.txtIconSize = New DevExpress.XtraEditors.SpinEdit()
        Me.lblIconBG = New DevExpress.XtraEditors.LabelControl()
        Me.clrIconBG = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lblFormNameBG = New DevExpress.XtraEditors.LabelControl()
        Me.clrFormNameBG = New DevExpress.XtraEditors.ColorPickEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblItemName
        '
        Me.lblItemName.Location = New System.Drawing.Point(12, 15)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(90, 13)
        Me.lblItemName.TabIndex = 0
        Me.lblItemName.Text = "Name"
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(110, 12)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(200, 20)
        Me.txtItemName.TabIndex = 1
        '
        'grpChart
        '
        Me.grpChart.Location = New System.Drawing.Point(12, 44)
        Me.grpChart.Name = "grpChart"
        Me.grpChart.Size = New System.Drawing.Size(298, 110)
        Me.grpChart.TabIndex = 2
        Me.grpChart.Text = "Chart"
        '
        'lblChartType
        '
        Me.lblChartType.Location = New System.Drawing.Point(10, 32)
        Me.lblChartType.Name = "lblChartType"
        Me.lblChartType.Size = New System.Drawing.Size(85, 13)
        Me.lblChartType.TabIndex = 0
        Me.lblChartType.Text = "Chart Type"
        Me.grpChart.Controls.Add(Me.lblChartType)
        '
        'ddlChartType
        '
        Me.ddlChartType.Location = New System.Drawing.Point(98, 29)
        Me.ddlChartType.Name = "ddlChartType"
        Me.ddlChartType.Size = New System.Drawing.Size(190, 20)
        Me.ddlChartType.TabIndex = 1
        Me.grpChart.Controls.Add(Me.ddlChartType)
        '
        'lblPalette
        '
        Me.lblPalette.Location = New System.Drawing.Point(10, 58)
        Me.lblPalette.Name = "lblPalette"
        Me.lblPalette.Size = New System.Drawing.Size(85, 13)
        Me.lblPalette.TabIndex = 2
        Me.lblPalette.Text = "Palette"
        Me.grpChart.Controls.Add(Me.lblPalette)
        '
        'ddlPalette
        '
        Me.ddlPalette.Location = New System.Drawing.Point(98, 55)
        Me.ddlPalette.Name = "ddlPalette"
        Me.ddlPalette.Size = New System.Drawing.Size(190, 20)
        Me.ddlPalette.TabIndex = 3
        Me.grpChart.Controls.Add(Me.ddlPalette)
        '
        'chkShowLegend
        '
        Me.chkShowLegend.Properties.Caption = "Show Legend"
        Me.chkShowLegend.Location = New System.Drawing.Point(96, 81)
        Me.chkShowLegend.Name = "chkShowLegend"
        Me.chkShowLegend.Size = New System.Drawing.Size(190, 19)
        Me.chkShowLegend.TabIndex = 4
        Me.grpChart.Controls.Add(Me.chkShowLegend)
        '
        'grpGauge
        '
        Me.grpGauge.Location = New System.Drawing.Point(12, 44)
        Me.grpGauge.Name = "grpGauge"
        Me.grpGauge.Size = New System.Drawing.Size(298, 85)
        Me.grpGauge.TabIndex = 3
        Me.grpGauge.Text = "Gauge"
        '
        'lblMinimum
        '
        Me.lblMinimum.Location = New System.Drawing.Point(10, 32)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(85, 13)
        Me.lblMinimum.TabIndex = 0
        Me.lblMinimum.Text = "Minimum"
        Me.grpGauge.Controls.Add(Me.lblMinimum)
        '
        'txtMinimum
        '
        Me.txtMinimum.Location = New System.Drawing.Point(98, 29)
        Me.txtMinimum.Name = "txtMinimum"
        Me.txtMinimum.Size = New System.Drawing.Size(190, 20)
        Me.txtMinimum.TabIndex = 1
        Me.grpGauge.Controls.Add(Me.txtMinimum)
        '
        'lblMaximum
        '
        Me.lblMaximum.Location = New System.Drawing.Point(10, 58)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(85, 13)
        Me.lblMaximum.TabIndex = 2
        Me.lblMaximum.Text = "Maximum"
        Me.grpGauge.Controls.Add(Me.lblMaximum)
        '
        'txtMaximum
        '
        Me.txtMaximum.Location = New System.Drawing.Point(98, 55)
        Me.txtMaximum.Name = "txtMaximum"
        Me.txtMaximum.Size = New System.Drawing.Size(190, 20)
        Me.txtMaximum.TabIndex = 3
        Me.grpGauge.Controls.Add(Me.txtMaximum)
        '
        'grpMenu
        '
        Me.grpMenu.Location = New System.Drawing.Point(12, 44)
        Me.grpMenu.Name = "grpMenu"
        Me.grpMenu.Size = New System.Drawing.Size(298, 160)
        Me.grpMenu.TabIndex = 4
        Me.grpMenu.Text = "Tiles"
        '
        'lblButtonWidth
        '
        Me.lblButtonWidth.Location = New System.Drawing.Point(10, 32)
        Me.lblButtonWidth.Name = "lblButtonWidth"
        Me.lblButtonWidth.Size = New System.Drawing.Size(85, 13)
        Me.lblButtonWidth.TabIndex = 0
        Me.lblButtonWidth.Text = "Tile Width"
        Me.grpMenu.Controls.Add(Me.lblButtonWidth)
        '
        'txtButtonWidth
        '
        Me.txtButtonWidth.Location = New System.Drawing.Point(98, 29)
        Me.txtButtonWidth.Name = "txtButtonWidth"
        Me.txtButtonWidth.Size = New System.Drawing.Size(190, 20)
        Me.txtButtonWidth.TabIndex = 1
        Me.grpMenu.Controls.Add(Me.txtButtonWidth)
        '
        'lblButtonHeight
        '
        Me.lblButtonHeight.Location = New System.Drawing.Point(10, 58)
        Me.lblButtonHeight.Name = "lblButtonHeight"
        Me.lblButtonHeight.Size = New System.Drawing.Size(85, 13)
        Me.lblButtonHeight.TabIndex = 2
        Me.lblButtonHeight.Text = "Tile Height"
        Me.grpMenu.Controls.Add(Me.lblButtonHeight)
        '
        'txtButtonHeight
        '
        Me.txtButtonHeight.Location = New System.Drawing.Point(98, 55)
        Me.txtButtonHeight.Name = "txtButtonHeight"
        Me.txtButtonHeight.Size = New System.Drawing.Size(190, 20)
        Me.txtButtonHeight.TabIndex = 3
        Me.grpMenu.Controls.Add(Me.txtButtonHeight)
        '
        'lblIconSize
        '
        Me.lblIconSize.Location = New System.Drawing.Point(10, 84)
        Me.lblIconSize.Name = "lblIconSize"
        Me.lblIconSize.Size = New System.Drawing.Size(85, 13)
        Me.lblIconSize.TabIndex = 4
        Me.lblIconSize.Text = "Icon Size"
        Me.grpMenu.Controls.Add(Me.lblIconSize)
        '
        'txtIconSize
        '
        Me.txtIconSize.Location = New System.Drawing.Point(98, 81)
        Me.txtIconSize.Name = "txtIconSize"
        Me.txtIconSize.Size = New System.Drawing.Size(190, 20)
        Me.txtIconSize.TabIndex = 5
        Me.grpMenu.Controls.Add(Me.txtIconSize)
        '
        'lblIconBG
        '
        Me.lblIconBG.Location = New System.Drawing.Point(10, 110)
        Me.lblIconBG.Name = "lblIconBG"
        Me.lblIconBG.Size = New System.Drawing.Size(85, 13)
        Me.lblIconBG.TabIndex = 6
        Me.lblIconBG.Text = "Tile Colour"
        Me.grpMenu.Controls.Add(Me.lblIconBG)
        '
        'clrIconBG
        '
        Me.clrIconBG.Location = New System.Drawing.Point(98, 107)
        Me.clrIconBG.Name = "clrIconBG"
        Me.clrIconBG.Size = New System.Drawing.Size(190, 20)
        Me.clrIconBG.TabIndex = 7
        Me.grpMenu.Controls.Add(Me.clrIconBG)
        '
        'lblFormNameBG
        '
        Me.lblFormNameBG.Location = New System.Drawing.Point(10, 136)
        Me.lblFormNameBG.Name = "lblFormNameBG"
        Me.lblFormNameBG.Size = New System.Drawing.Size(85, 13)
        Me.lblFormNameBG.TabIndex = 8
        Me.lblFormNameBG.Text = "Name Colour"
        Me.grpMenu.Controls.Add(Me.lblFormNameBG)
        '
        'clrFormNameBG
        '
        Me.clrFormNameBG.Location = New System.Drawing.Point(98, 133)
        Me.clrFormNameBG.Name = "clrFormNameBG"
        Me.clrFormNameBG.Size = New System.Drawing.Size(190, 20)
        Me.clrFormNameBG.TabIndex = 9
        Me.grpMenu.Controls.Add(Me.clrFormNameBG)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(154, 214)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(235, 214)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DashboardItemFrm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(322, 249)
        Me.Controls.Add(Me.lblItemName)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.grpChart)
        Me.Controls.Add(Me.grpGauge)
        Me.Controls.Add(Me.grpMenu)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DashboardItemFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Widget Settings"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblItemName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItemName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpChart As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblChartType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlChartType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPalette As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPalette As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkShowLegend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpGauge As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblMinimum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMinimum As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaximum As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grpMenu As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblButtonWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtButtonWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblButtonHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtButtonHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblIconSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIconSize As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblIconBG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrIconBG As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblFormNameBG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrFormNameBG As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton

End Class
