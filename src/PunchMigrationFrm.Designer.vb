<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PunchMigrationFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PunchMigrationFrm))
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMigratedOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPunchCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastPunch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnMigrate = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.MiddleRight
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(5, 41)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(130, 30)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = "Refresh"
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(141, 5)
        Me.grdData.MainView = Me.GridView1
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(433, 377)
        Me.grdData.TabIndex = 1
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMigratedOn, Me.colPunchCount, Me.colLastPunch})
        Me.GridView1.GridControl = Me.grdData
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colMigratedOn
        '
        Me.colMigratedOn.Caption = "Migrated On"
        Me.colMigratedOn.FieldName = "MigratedOn"
        Me.colMigratedOn.Name = "colMigratedOn"
        Me.colMigratedOn.Visible = True
        Me.colMigratedOn.VisibleIndex = 0
        Me.colMigratedOn.Width = 138
        '
        'colPunchCount
        '
        Me.colPunchCount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPunchCount.AppearanceCell.Options.UseFont = True
        Me.colPunchCount.Caption = "Count"
        Me.colPunchCount.FieldName = "PunchCount"
        Me.colPunchCount.Name = "colPunchCount"
        Me.colPunchCount.Visible = True
        Me.colPunchCount.VisibleIndex = 1
        Me.colPunchCount.Width = 58
        '
        'colLastPunch
        '
        Me.colLastPunch.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colLastPunch.AppearanceCell.Options.UseFont = True
        Me.colLastPunch.Caption = "Last Punch"
        Me.colLastPunch.FieldName = "LastPunch"
        Me.colLastPunch.Name = "colLastPunch"
        Me.colLastPunch.Visible = True
        Me.colLastPunch.VisibleIndex = 2
        Me.colLastPunch.Width = 219
        '
        'btnMigrate
        '
        Me.btnMigrate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.MiddleRight
        Me.btnMigrate.ImageOptions.SvgImage = CType(resources.GetObject("btnMigrate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnMigrate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnMigrate.Location = New System.Drawing.Point(5, 5)
        Me.btnMigrate.Name = "btnMigrate"
        Me.btnMigrate.Size = New System.Drawing.Size(130, 30)
        Me.btnMigrate.TabIndex = 2
        Me.btnMigrate.Text = "Start Migration..."
        '
        'PunchMigrationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 387)
        Me.Controls.Add(Me.btnMigrate)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.btnRefresh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PunchMigrationFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Punch Migration"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMigratedOn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPunchCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnMigrate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colLastPunch As DevExpress.XtraGrid.Columns.GridColumn
End Class
