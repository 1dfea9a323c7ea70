<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GaugeWdg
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gcGauge = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.SuspendLayout()
        '
        'gcGauge
        '
        Me.gcGauge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGauge.Location = New System.Drawing.Point(0, 0)
        Me.gcGauge.Name = "gcGauge"
        Me.gcGauge.Size = New System.Drawing.Size(264, 191)
        Me.gcGauge.TabIndex = 0
        '
        'GaugeWdg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcGauge)
        Me.Name = "GaugeWdg"
        Me.Size = New System.Drawing.Size(264, 191)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcGauge As DevExpress.XtraGauges.Win.GaugeControl

End Class
