<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransFrm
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
        Me.lblRefName = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefName = New DevExpress.XtraEditors.TextEdit()
        Me.grdLines = New DevExpress.XtraGrid.GridControl()
        Me.grdvLines = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRefName
        '
        Me.lblRefName.Location = New System.Drawing.Point(10, 15)
        Me.lblRefName.Name = "lblRefName"
        Me.lblRefName.Text = "Ref. Name:"
        '
        'txtRefName
        '
        Me.txtRefName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefName.Location = New System.Drawing.Point(100, 12)
        Me.txtRefName.Name = "txtRefName"
        Me.txtRefName.Properties.ReadOnly = True
        Me.txtRefName.Size = New System.Drawing.Size(488, 20)
        Me.txtRefName.TabIndex = 0
        '
        'grdLines
        '
        Me.grdLines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLines.Location = New System.Drawing.Point(10, 40)
        Me.grdLines.MainView = Me.grdvLines
        Me.grdLines.Name = "grdLines"
        Me.grdLines.Size = New System.Drawing.Size(578, 310)
        Me.grdLines.TabIndex = 1
        Me.grdLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLines})
        '
        'grdvLines
        '
        Me.grdvLines.GridControl = Me.grdLines
        Me.grdvLines.Name = "grdvLines"
        Me.grdvLines.OptionsBehavior.Editable = False
        Me.grdvLines.OptionsView.ShowGroupPanel = False
        '
        'TransFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 362)
        Me.Controls.Add(Me.grdLines)
        Me.Controls.Add(Me.txtRefName)
        Me.Controls.Add(Me.lblRefName)
        Me.Name = "TransFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transaction"
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblRefName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLines As DevExpress.XtraGrid.Views.Grid.GridView
End Class
