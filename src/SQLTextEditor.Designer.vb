<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SQLTextEditor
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
        Me.txtSQLStatement = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.txtSQLStatement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSQLStatement
        '
        Me.txtSQLStatement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSQLStatement.EditValue = ""
        Me.txtSQLStatement.Location = New System.Drawing.Point(0, 0)
        Me.txtSQLStatement.Name = "txtSQLStatement"
        Me.txtSQLStatement.Properties.AcceptsTab = True
        Me.txtSQLStatement.Properties.AdvancedModeOptions.SelectionColor = System.Drawing.Color.Yellow
        Me.txtSQLStatement.Properties.Appearance.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.txtSQLStatement.Properties.Appearance.Options.UseFont = True
        Me.txtSQLStatement.Properties.HideSelection = False
        Me.txtSQLStatement.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSQLStatement.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSQLStatement.Properties.WordWrap = False
        Me.txtSQLStatement.Size = New System.Drawing.Size(483, 374)
        Me.txtSQLStatement.TabIndex = 3
        '
        'SQLTextEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtSQLStatement)
        Me.Name = "SQLTextEditor"
        Me.Size = New System.Drawing.Size(483, 374)
        CType(Me.txtSQLStatement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSQLStatement As DevExpress.XtraEditors.MemoEdit

End Class
