<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewVersionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewVersionFrm))
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblUpdateAdvise = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNewVersionValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentVersionValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblUpdateAlert = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblNewVersion = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentVersion = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(52, 45)
        Me.PictureEdit1.TabIndex = 0
        '
        'lblUpdateAdvise
        '
        Me.lblUpdateAdvise.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblUpdateAdvise.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblUpdateAdvise.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUpdateAdvise.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblUpdateAdvise.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUpdateAdvise.Location = New System.Drawing.Point(47, 9)
        Me.lblUpdateAdvise.Name = "lblUpdateAdvise"
        Me.lblUpdateAdvise.Size = New System.Drawing.Size(324, 40)
        Me.lblUpdateAdvise.TabIndex = 1
        Me.lblUpdateAdvise.Text = "A new version of LORSAZO is available. Update now to get the latest features and im" &
    "provements."
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(284, 162)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 28)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Decide later"
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnUpdate.Appearance.Options.UseFont = True
        Me.btnUpdate.Location = New System.Drawing.Point(191, 162)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(87, 28)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update now"
        '
        'lblNewVersionValue
        '
        Me.lblNewVersionValue.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNewVersionValue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNewVersionValue.Location = New System.Drawing.Point(191, 123)
        Me.lblNewVersionValue.Name = "lblNewVersionValue"
        Me.lblNewVersionValue.Size = New System.Drawing.Size(44, 16)
        Me.lblNewVersionValue.TabIndex = 1
        Me.lblNewVersionValue.Text = "1.0.0.1"
        '
        'lblCurrentVersionValue
        '
        Me.lblCurrentVersionValue.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblCurrentVersionValue.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentVersionValue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblCurrentVersionValue.Location = New System.Drawing.Point(191, 94)
        Me.lblCurrentVersionValue.Name = "lblCurrentVersionValue"
        Me.lblCurrentVersionValue.Size = New System.Drawing.Size(40, 16)
        Me.lblCurrentVersionValue.TabIndex = 1
        Me.lblCurrentVersionValue.Text = "1.0.0.0"
        '
        'lblUpdateAlert
        '
        Me.lblUpdateAlert.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblUpdateAlert.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblUpdateAlert.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUpdateAlert.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblUpdateAlert.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUpdateAlert.Location = New System.Drawing.Point(47, 50)
        Me.lblUpdateAlert.Name = "lblUpdateAlert"
        Me.lblUpdateAlert.Size = New System.Drawing.Size(326, 43)
        Me.lblUpdateAlert.TabIndex = 1
        Me.lblUpdateAlert.Text = "This will logout LORSAZO, please save your data before update."
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(-1, 154)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(379, 2)
        Me.PanelControl1.TabIndex = 3
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNewVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNewVersion.Location = New System.Drawing.Point(47, 123)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(89, 16)
        Me.lblNewVersion.TabIndex = 1
        Me.lblNewVersion.Text = "New Version: "
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblCurrentVersion.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblCurrentVersion.Location = New System.Drawing.Point(47, 94)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(107, 16)
        Me.lblCurrentVersion.TabIndex = 1
        Me.lblCurrentVersion.Text = "Current Version:   "
        '
        'NewVersionFrm
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 195)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblCurrentVersion)
        Me.Controls.Add(Me.lblNewVersion)
        Me.Controls.Add(Me.lblCurrentVersionValue)
        Me.Controls.Add(Me.lblNewVersionValue)
        Me.Controls.Add(Me.lblUpdateAlert)
        Me.Controls.Add(Me.lblUpdateAdvise)
        Me.Controls.Add(Me.PictureEdit1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewVersionFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Version Available"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblUpdateAdvise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNewVersionValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentVersionValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUpdateAlert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNewVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentVersion As DevExpress.XtraEditors.LabelControl
End Class
