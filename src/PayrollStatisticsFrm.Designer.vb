<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollStatisticsFrm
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
        Me.LorsazoWidget1 = New LORSAZO.LORSAZOWidget()
        Me.SuspendLayout()
        '
        'LorsazoWidget1
        '
        Me.LorsazoWidget1.DashItem = Nothing
        Me.LorsazoWidget1.Location = New System.Drawing.Point(12, 12)
        Me.LorsazoWidget1.Name = "LorsazoWidget1"
        Me.LorsazoWidget1.Size = New System.Drawing.Size(264, 191)
        Me.LorsazoWidget1.TabIndex = 0
        '
        'PayrollStatisticsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 287)
        Me.Controls.Add(Me.LorsazoWidget1)
        Me.Name = "PayrollStatisticsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Statistics"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LorsazoWidget1 As LORSAZOWidget
End Class
