<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotWdg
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
        Me.myPivot = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colRowArea = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colColumnArea = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colDataArea = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.myPivot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'myPivot
        '
        Me.myPivot.Appearance.GrandTotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.myPivot.Appearance.GrandTotalCell.Options.UseFont = True
        Me.myPivot.Appearance.TotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.myPivot.Appearance.TotalCell.Options.UseFont = True
        Me.myPivot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myPivot.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colRowArea, Me.colColumnArea, Me.colDataArea})
        Me.myPivot.Location = New System.Drawing.Point(0, 0)
        Me.myPivot.Name = "myPivot"
        Me.myPivot.OptionsBehavior.BestFitMode = DevExpress.XtraPivotGrid.PivotGridBestFitMode.FieldHeader
        Me.myPivot.OptionsFilterPopup.AllowContextMenu = False
        Me.myPivot.OptionsPrint.PrintHorzLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.myPivot.OptionsPrint.PrintVertLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.myPivot.OptionsPrint.UsePrintAppearance = True
        Me.myPivot.OptionsView.ShowColumnHeaders = False
        Me.myPivot.OptionsView.ShowDataHeaders = False
        Me.myPivot.OptionsView.ShowFilterHeaders = False
        Me.myPivot.OptionsView.ShowRowHeaders = False
        Me.myPivot.Size = New System.Drawing.Size(475, 273)
        Me.myPivot.TabIndex = 2
        '
        'colRowArea
        '
        Me.colRowArea.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colRowArea.AreaIndex = 0
        Me.colRowArea.Name = "colRowArea"
        Me.colRowArea.Width = 191
        '
        'colColumnArea
        '
        Me.colColumnArea.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.colColumnArea.AreaIndex = 0
        Me.colColumnArea.Name = "colColumnArea"
        Me.colColumnArea.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.Custom
        Me.colColumnArea.Width = 71
        '
        'colDataArea
        '
        Me.colDataArea.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colDataArea.AreaIndex = 0
        Me.colDataArea.Name = "colDataArea"
        Me.colDataArea.Width = 60
        '
        'PivotWdg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.myPivot)
        Me.Name = "PivotWdg"
        Me.Size = New System.Drawing.Size(475, 273)
        CType(Me.myPivot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents myPivot As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents colRowArea As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colColumnArea As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colDataArea As DevExpress.XtraPivotGrid.PivotGridField
End Class
