<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignatureCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.picSignature = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.picSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picSignature
        '
        Me.picSignature.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSignature.Location = New System.Drawing.Point(0, 0)
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.picSignature.Properties.Appearance.Options.UseForeColor = True
        Me.picSignature.Properties.NullText = "e-Signature"
        Me.picSignature.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picSignature.Size = New System.Drawing.Size(123, 81)
        Me.picSignature.TabIndex = 0
        '
        'SignatureCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picSignature)
        Me.Name = "SignatureCtrl"
        Me.Size = New System.Drawing.Size(123, 81)
        CType(Me.picSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picSignature As DevExpress.XtraEditors.PictureEdit

End Class
