<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupsManagerFrm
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
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdLookupTypes = New DevExpress.XtraGrid.GridControl()
        Me.grdvLookupTypes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLookupTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModuleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ListCtl1 = New LORSAZO.ListCtl()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdLookupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLookupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdLookupTypes)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.ListCtl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(814, 433)
        Me.SplitContainerControl1.SplitterPosition = 207
        Me.SplitContainerControl1.TabIndex = 8
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdLookupTypes
        '
        Me.grdLookupTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdLookupTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLookupTypes.Location = New System.Drawing.Point(0, 0)
        Me.grdLookupTypes.MainView = Me.grdvLookupTypes
        Me.grdLookupTypes.Name = "grdLookupTypes"
        Me.grdLookupTypes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.grdLookupTypes.Size = New System.Drawing.Size(207, 433)
        Me.grdLookupTypes.TabIndex = 7
        Me.grdLookupTypes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLookupTypes})
        '
        'grdvLookupTypes
        '
        Me.grdvLookupTypes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLookupTypeName, Me.colModuleName})
        Me.grdvLookupTypes.GridControl = Me.grdLookupTypes
        Me.grdvLookupTypes.GroupCount = 1
        Me.grdvLookupTypes.Name = "grdvLookupTypes"
        Me.grdvLookupTypes.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvLookupTypes.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvLookupTypes.OptionsBehavior.Editable = False
        Me.grdvLookupTypes.OptionsDetail.EnableMasterViewMode = False
        Me.grdvLookupTypes.OptionsFind.AlwaysVisible = True
        Me.grdvLookupTypes.OptionsFind.ShowClearButton = False
        Me.grdvLookupTypes.OptionsFind.ShowCloseButton = False
        Me.grdvLookupTypes.OptionsFind.ShowFindButton = False
        Me.grdvLookupTypes.OptionsView.ShowColumnHeaders = False
        Me.grdvLookupTypes.OptionsView.ShowGroupPanel = False
        Me.grdvLookupTypes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModuleName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colLookupTypeName
        '
        Me.colLookupTypeName.Caption = "Lookup Type"
        Me.colLookupTypeName.FieldName = "LookupTypeName"
        Me.colLookupTypeName.Name = "colLookupTypeName"
        Me.colLookupTypeName.Visible = True
        Me.colLookupTypeName.VisibleIndex = 0
        '
        'colModuleName
        '
        Me.colModuleName.Caption = "Module"
        Me.colModuleName.FieldName = "ModuleName"
        Me.colModuleName.Name = "colModuleName"
        Me.colModuleName.Visible = True
        Me.colModuleName.VisibleIndex = 1
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'ListCtl1
        '
        Me.ListCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListCtl1.Location = New System.Drawing.Point(0, 0)
        Me.ListCtl1.Name = "ListCtl1"
        Me.ListCtl1.Size = New System.Drawing.Size(602, 433)
        Me.ListCtl1.TabIndex = 0
        '
        'LookupsManagerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 433)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "LookupsManagerFrm"
        Me.Text = "Lookups Manager"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdLookupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLookupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdLookupTypes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLookupTypes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLookupTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModuleName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ListCtl1 As ListCtl
End Class
