<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollStatisticsAllCtrl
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
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdContractType = New LORSAZO.PayrollStatisticsCtrl()
        Me.grdSponsored = New LORSAZO.PayrollStatisticsCtrl()
        Me.grdOU = New LORSAZO.PayrollStatisticsCtrl()
        Me.grdProjects = New LORSAZO.PayrollStatisticsCtrl()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl3.Horizontal = False
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.grdOU)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.grdProjects)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(395, 486)
        Me.SplitContainerControl3.SplitterPosition = 236
        Me.SplitContainerControl3.TabIndex = 2
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.grdContractType)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.grdSponsored)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(371, 486)
        Me.SplitContainerControl2.SplitterPosition = 235
        Me.SplitContainerControl2.TabIndex = 1
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(771, 486)
        Me.SplitContainerControl1.SplitterPosition = 371
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdContractType
        '
        Me.grdContractType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdContractType.Location = New System.Drawing.Point(0, 0)
        Me.grdContractType.Name = "grdContractType"
        Me.grdContractType.Size = New System.Drawing.Size(371, 236)
        Me.grdContractType.TabIndex = 0
        Me.grdContractType.Title = "By Contract Type"
        '
        'grdSponsored
        '
        Me.grdSponsored.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSponsored.Location = New System.Drawing.Point(0, 0)
        Me.grdSponsored.Name = "grdSponsored"
        Me.grdSponsored.Size = New System.Drawing.Size(371, 245)
        Me.grdSponsored.TabIndex = 1
        Me.grdSponsored.Title = "By Sponsored"
        '
        'grdOU
        '
        Me.grdOU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOU.Location = New System.Drawing.Point(0, 0)
        Me.grdOU.Name = "grdOU"
        Me.grdOU.Size = New System.Drawing.Size(395, 237)
        Me.grdOU.TabIndex = 1
        Me.grdOU.Title = "By Org. Units"
        '
        'grdProjects
        '
        Me.grdProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProjects.Location = New System.Drawing.Point(0, 0)
        Me.grdProjects.Name = "grdProjects"
        Me.grdProjects.Size = New System.Drawing.Size(395, 244)
        Me.grdProjects.TabIndex = 1
        Me.grdProjects.Title = "By Projects"
        '
        'PayrollStatisticsAllCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "PayrollStatisticsAllCtrl"
        Me.Size = New System.Drawing.Size(771, 486)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdOU As PayrollStatisticsCtrl
    Friend WithEvents grdProjects As PayrollStatisticsCtrl
    Friend WithEvents grdContractType As PayrollStatisticsCtrl
    Friend WithEvents grdSponsored As PayrollStatisticsCtrl

End Class
