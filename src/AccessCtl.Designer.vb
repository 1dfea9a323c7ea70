<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccessCtl
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdoAccess = New DevExpress.XtraEditors.RadioGroup()
        Me.chkRoles = New DevExpress.XtraEditors.CheckedListBoxControl()
        CType(Me.chkRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rdoAccess
        '
        Me.rdoAccess.Dock = System.Windows.Forms.DockStyle.Top
        Me.rdoAccess.Location = New System.Drawing.Point(0, 0)
        Me.rdoAccess.Name = "rdoAccess"
        Me.rdoAccess.Size = New System.Drawing.Size(300, 30)
        Me.rdoAccess.TabIndex = 0
        '
        'chkRoles
        '
        Me.chkRoles.CheckOnClick = True
        Me.chkRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRoles.Location = New System.Drawing.Point(0, 30)
        Me.chkRoles.Name = "chkRoles"
        Me.chkRoles.Size = New System.Drawing.Size(300, 170)
        Me.chkRoles.TabIndex = 1
        '
        'AccessCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkRoles)
        Me.Controls.Add(Me.rdoAccess)
        Me.Name = "AccessCtl"
        Me.Size = New System.Drawing.Size(300, 200)
        CType(Me.chkRoles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rdoAccess As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkRoles As DevExpress.XtraEditors.CheckedListBoxControl

End Class
