<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RichEditCtrl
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
        Me.txtHTML = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.txtHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHTML
        '
        Me.txtHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML.Name = "txtHTML"
        Me.txtHTML.Size = New System.Drawing.Size(400, 300)
        Me.txtHTML.TabIndex = 0
        '
        'RichEditCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtHTML)
        Me.Name = "RichEditCtrl"
        Me.Size = New System.Drawing.Size(400, 300)
        CType(Me.txtHTML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtHTML As DevExpress.XtraEditors.MemoEdit

End Class
