<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWdg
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
        Me.grdControl = New DevExpress.XtraGrid.GridControl()
        Me.grdvControl = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdControl
        '
        Me.grdControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControl.Location = New System.Drawing.Point(0, 0)
        Me.grdControl.MainView = Me.grdvControl
        Me.grdControl.Name = "grdControl"
        Me.grdControl.Size = New System.Drawing.Size(523, 252)
        Me.grdControl.TabIndex = 0
        Me.grdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvControl})
        '
        'grdvControl
        '
        Me.grdvControl.GridControl = Me.grdControl
        Me.grdvControl.Name = "grdvControl"
        Me.grdvControl.OptionsBehavior.Editable = False
        Me.grdvControl.OptionsView.ShowGroupPanel = False
        '
        'GridWdg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdControl)
        Me.Name = "GridWdg"
        Me.Size = New System.Drawing.Size(523, 252)
        CType(Me.grdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvControl As DevExpress.XtraGrid.Views.Grid.GridView

End Class
