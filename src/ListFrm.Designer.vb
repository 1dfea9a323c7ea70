<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListFrm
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
        Me.ListCtl1 = New LORSAZO.ListCtl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'ListCtl1
        '
        Me.ListCtl1._CompanyId = -1
        Me.ListCtl1._ListRefTypeId = -1
        Me.ListCtl1._ListType = LORSAZO.Model.Common.ListType.JobOrder
        Me.ListCtl1._WithPeriodFilter = False
        Me.ListCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListCtl1.FromDate = New Date(CType(0, Long))
        Me.ListCtl1.ListRefId = -1
        Me.ListCtl1.Location = New System.Drawing.Point(0, 0)
        Me.ListCtl1.Name = "ListCtl1"
        Me.ListCtl1.Size = New System.Drawing.Size(998, 464)
        Me.ListCtl1.TabIndex = 9
        Me.ListCtl1.ToDate = New Date(CType(0, Long))
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(337, 193)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'ListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(998, 464)
        Me.Controls.Add(Me.ListCtl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "ListFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListCtl1 As ListCtl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
