<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DimensionsCtrl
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
        Me.grdDimensions = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDimensionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValueText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPercValue = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdDimensions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDimensions
        '
        Me.grdDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDimensions.Location = New System.Drawing.Point(0, 0)
        Me.grdDimensions.MainView = Me.grdView
        Me.grdDimensions.Name = "grdDimensions"
        Me.grdDimensions.Size = New System.Drawing.Size(234, 124)
        Me.grdDimensions.TabIndex = 0
        Me.grdDimensions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDimensionName, Me.colValueText, Me.colPercValue})
        Me.grdView.GridControl = Me.grdDimensions
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colDimensionName
        '
        Me.colDimensionName.Caption = "Dimension"
        Me.colDimensionName.FieldName = "DimensionName"
        Me.colDimensionName.Name = "colDimensionName"
        Me.colDimensionName.OptionsColumn.AllowEdit = False
        Me.colDimensionName.Visible = True
        Me.colDimensionName.VisibleIndex = 0
        Me.colDimensionName.Width = 76
        '
        'colValueText
        '
        Me.colValueText.Caption = "Value"
        Me.colValueText.FieldName = "ValueText"
        Me.colValueText.Name = "colValueText"
        Me.colValueText.OptionsColumn.AllowEdit = False
        Me.colValueText.Visible = True
        Me.colValueText.VisibleIndex = 1
        Me.colValueText.Width = 140
        '
        'colPercValue
        '
        Me.colPercValue.Caption = "(%)"
        Me.colPercValue.FieldName = "PercValue"
        Me.colPercValue.Name = "colPercValue"
        '
        'DimensionsCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdDimensions)
        Me.Name = "DimensionsCtrl"
        Me.Size = New System.Drawing.Size(234, 124)
        CType(Me.grdDimensions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdDimensions As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDimensionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPercValue As DevExpress.XtraGrid.Columns.GridColumn

End Class
