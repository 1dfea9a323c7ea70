<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificationCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NotificationCtrl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotificationCtrl))
        Me.chkNotify = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlNotfPlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.chkNotify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlNotfPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkNotify
        '
        Me.chkNotify.Location = New System.Drawing.Point(26, 4)
        Me.chkNotify.Name = "chkNotify"
        Me.chkNotify.Properties.Caption = "Set Notification"
        Me.chkNotify.Size = New System.Drawing.Size(102, 19)
        Me.chkNotify.TabIndex = 0
        '
        'ddlNotfPlan
        '
        Me.ddlNotfPlan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlNotfPlan.Location = New System.Drawing.Point(127, 3)
        Me.ddlNotfPlan.Name = "ddlNotfPlan"
        Me.ddlNotfPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlNotfPlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlNotfPlan.Properties.NullText = ""
        Me.ddlNotfPlan.Properties.ShowHeader = False
        Me.ddlNotfPlan.Size = New System.Drawing.Size(130, 20)
        Me.ddlNotfPlan.TabIndex = 1
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(1, 2)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(19, 22)
        Me.PictureEdit1.TabIndex = 5
        '
        'NotificationCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.ddlNotfPlan)
        Me.Controls.Add(Me.chkNotify)
        Me.Name = "NotificationCtrl"
        Me.Size = New System.Drawing.Size(260, 26)
        CType(Me.chkNotify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlNotfPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkNotify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddlNotfPlan As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit

End Class
