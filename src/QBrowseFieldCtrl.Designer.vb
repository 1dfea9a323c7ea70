<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QBrowseFieldCtrl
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
        Me.txtQBField = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.txtQBField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtQBField
        '
        Me.txtQBField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQBField.Location = New System.Drawing.Point(0, 0)
        Me.txtQBField.Name = "txtQBField"
        Me.txtQBField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtQBField.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtQBField.Size = New System.Drawing.Size(200, 20)
        Me.txtQBField.TabIndex = 0
        '
        'QBrowseFieldCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtQBField)
        Me.Name = "QBrowseFieldCtrl"
        Me.Size = New System.Drawing.Size(200, 20)
        CType(Me.txtQBField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtQBField As DevExpress.XtraEditors.ButtonEdit
End Class
