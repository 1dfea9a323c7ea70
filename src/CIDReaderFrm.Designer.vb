<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CIDReaderFrm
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
        Me.CidReaderCtrl1 = New CIDReaderCtrl
        Me.SuspendLayout()
        '
        'CidReaderCtrl1
        '
        Me.CidReaderCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CidReaderCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.CidReaderCtrl1.Name = "CidReaderCtrl1"
        Me.CidReaderCtrl1.Size = New System.Drawing.Size(309, 330)
        Me.CidReaderCtrl1.TabIndex = 0
        '
        'CIDReaderFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 330)
        Me.Controls.Add(Me.CidReaderCtrl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CIDReaderFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CID Card Reader"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CidReaderCtrl1 As CIDReaderCtrl
End Class
