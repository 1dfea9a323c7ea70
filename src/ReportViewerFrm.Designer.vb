<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportViewerFrm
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
        Dim DesignerSettings1 As FastReport.Design.DesignerSettings = New FastReport.Design.DesignerSettings()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewerFrm))
        Dim DesignerRestrictions1 As FastReport.Design.DesignerRestrictions = New FastReport.Design.DesignerRestrictions()
        Dim EmailSettings1 As FastReport.Export.Email.EmailSettings = New FastReport.Export.Email.EmailSettings()
        Dim PreviewSettings1 As FastReport.PreviewSettings = New FastReport.PreviewSettings()
        Dim ReportSettings1 As FastReport.ReportSettings = New FastReport.ReportSettings()
        Me.PreviewControl1 = New FastReport.Preview.PreviewControl()
        Me.EnvironmentSettings1 = New FastReport.EnvironmentSettings()
        Me.btnLetterHeadReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSendByEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PreviewControl1
        '
        Me.PreviewControl1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PreviewControl1.Buttons = CType(((((((((FastReport.PreviewButtons.Print Or FastReport.PreviewButtons.Save) _
            Or FastReport.PreviewButtons.Find) _
            Or FastReport.PreviewButtons.Zoom) _
            Or FastReport.PreviewButtons.Outline) _
            Or FastReport.PreviewButtons.PageSetup) _
            Or FastReport.PreviewButtons.Edit) _
            Or FastReport.PreviewButtons.Watermark) _
            Or FastReport.PreviewButtons.Navigator) _
            Or FastReport.PreviewButtons.Close, FastReport.PreviewButtons)
        Me.PreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewControl1.Exports = CType(1048399, FastReport.PreviewExports)
        Me.PreviewControl1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.PreviewControl1.Name = "PreviewControl1"
        Me.PreviewControl1.PageOffset = New System.Drawing.Point(10, 10)
        Me.PreviewControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreviewControl1.Size = New System.Drawing.Size(964, 522)
        Me.PreviewControl1.TabIndex = 1
        Me.PreviewControl1.UIStyle = CType(2, FastReport.Utils.UIStyle)
        '
        'EnvironmentSettings1
        '
        DesignerSettings1.ApplicationConnection = Nothing
        DesignerSettings1.DefaultFont = New System.Drawing.Font("Arial", 10.0!)
        DesignerSettings1.Icon = CType(resources.GetObject("DesignerSettings1.Icon"), System.Drawing.Icon)
        DesignerSettings1.Restrictions = DesignerRestrictions1
        DesignerSettings1.Text = ""
        Me.EnvironmentSettings1.DesignerSettings = DesignerSettings1
        EmailSettings1.Address = ""
        EmailSettings1.Host = ""
        EmailSettings1.MessageTemplate = ""
        EmailSettings1.Name = ""
        EmailSettings1.Password = ""
        EmailSettings1.UserName = ""
        Me.EnvironmentSettings1.EmailSettings = EmailSettings1
        PreviewSettings1.Buttons = CType((((((((((((FastReport.PreviewButtons.Print Or FastReport.PreviewButtons.Open) _
            Or FastReport.PreviewButtons.Save) _
            Or FastReport.PreviewButtons.Email) _
            Or FastReport.PreviewButtons.Find) _
            Or FastReport.PreviewButtons.Zoom) _
            Or FastReport.PreviewButtons.Outline) _
            Or FastReport.PreviewButtons.PageSetup) _
            Or FastReport.PreviewButtons.Edit) _
            Or FastReport.PreviewButtons.Watermark) _
            Or FastReport.PreviewButtons.Navigator) _
            Or FastReport.PreviewButtons.Close) _
            Or FastReport.PreviewButtons.Design, FastReport.PreviewButtons)
        PreviewSettings1.Icon = CType(resources.GetObject("PreviewSettings1.Icon"), System.Drawing.Icon)
        PreviewSettings1.Text = ""
        Me.EnvironmentSettings1.PreviewSettings = PreviewSettings1
        ReportSettings1.ImageLocationRoot = Nothing
        Me.EnvironmentSettings1.ReportSettings = ReportSettings1
        Me.EnvironmentSettings1.UIStyle = CType(10, FastReport.Utils.UIStyle)
        Me.EnvironmentSettings1.UseRibbonUI = False
        '
        'btnLetterHeadReport
        '
        Me.btnLetterHeadReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLetterHeadReport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnLetterHeadReport.ImageOptions.SvgImage = CType(resources.GetObject("btnLetterHeadReport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLetterHeadReport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnLetterHeadReport.Location = New System.Drawing.Point(8, 2)
        Me.btnLetterHeadReport.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLetterHeadReport.Name = "btnLetterHeadReport"
        Me.btnLetterHeadReport.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnLetterHeadReport.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnLetterHeadReport.Size = New System.Drawing.Size(74, 21)
        Me.btnLetterHeadReport.TabIndex = 2
        Me.btnLetterHeadReport.Text = "Options"
        Me.btnLetterHeadReport.ToolTip = "Settings"
        Me.btnLetterHeadReport.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(708, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnSendByEmail
        '
        Me.btnSendByEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendByEmail.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSendByEmail.ImageOptions.SvgImage = CType(resources.GetObject("btnSendByEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSendByEmail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSendByEmail.Location = New System.Drawing.Point(82, 2)
        Me.btnSendByEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSendByEmail.Name = "btnSendByEmail"
        Me.btnSendByEmail.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnSendByEmail.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSendByEmail.Size = New System.Drawing.Size(74, 21)
        Me.btnSendByEmail.TabIndex = 4
        Me.btnSendByEmail.Text = "Send"
        Me.btnSendByEmail.ToolTip = "Settings"
        Me.btnSendByEmail.Visible = False
        '
        'StackPanel1
        '
        Me.StackPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackPanel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.StackPanel1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.StackPanel1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.StackPanel1.Appearance.Options.UseBackColor = True
        Me.StackPanel1.AutoSize = True
        Me.StackPanel1.Controls.Add(Me.btnSendByEmail)
        Me.StackPanel1.Controls.Add(Me.btnLetterHeadReport)
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(808, -1)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(156, 25)
        Me.StackPanel1.TabIndex = 5
        '
        'ReportViewerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(964, 522)
        Me.Controls.Add(Me.StackPanel1)
        Me.Controls.Add(Me.PreviewControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.IconOptions.SvgImage = CType(resources.GetObject("ReportViewerFrm.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Name = "ReportViewerFrm"
        Me.Text = "Report Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PreviewControl1 As FastReport.Preview.PreviewControl
    Friend WithEvents EnvironmentSettings1 As FastReport.EnvironmentSettings
    Friend WithEvents btnLetterHeadReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSendByEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
End Class
