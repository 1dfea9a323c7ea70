<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupsFrm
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
        Me.grdLookupData = New DevExpress.XtraGrid.GridControl()
        Me.grdvLookupData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLookupId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLookupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImageIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlImageIndex = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdLookupTypes = New DevExpress.XtraGrid.GridControl()
        Me.grdvLookupTypes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLookupTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModuleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        CType(Me.grdLookupData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLookupData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdLookupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLookupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdLookupData
        '
        Me.grdLookupData.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdLookupData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLookupData.Location = New System.Drawing.Point(0, 0)
        Me.grdLookupData.MainView = Me.grdvLookupData
        Me.grdLookupData.Name = "grdLookupData"
        Me.grdLookupData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.ddlImageIndex})
        Me.grdLookupData.Size = New System.Drawing.Size(366, 419)
        Me.grdLookupData.TabIndex = 6
        Me.grdLookupData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLookupData})
        '
        'grdvLookupData
        '
        Me.grdvLookupData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLookupId, Me.colLookupName, Me.colImageIndex, Me.colSortNo})
        Me.grdvLookupData.GridControl = Me.grdLookupData
        Me.grdvLookupData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvLookupData.Name = "grdvLookupData"
        Me.grdvLookupData.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvLookupData.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvLookupData.OptionsBehavior.Editable = False
        Me.grdvLookupData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvLookupData.OptionsFind.AlwaysVisible = True
        Me.grdvLookupData.OptionsFind.ShowClearButton = False
        Me.grdvLookupData.OptionsFind.ShowCloseButton = False
        Me.grdvLookupData.OptionsFind.ShowFindButton = False
        Me.grdvLookupData.OptionsView.ShowGroupPanel = False
        '
        'colLookupId
        '
        Me.colLookupId.AppearanceCell.Options.UseTextOptions = True
        Me.colLookupId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLookupId.AppearanceHeader.Options.UseTextOptions = True
        Me.colLookupId.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLookupId.Caption = "Id"
        Me.colLookupId.FieldName = "LookupId"
        Me.colLookupId.Name = "colLookupId"
        Me.colLookupId.Visible = True
        Me.colLookupId.VisibleIndex = 0
        Me.colLookupId.Width = 36
        '
        'colLookupName
        '
        Me.colLookupName.Caption = "Name"
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 2
        Me.colLookupName.Width = 207
        '
        'colImageIndex
        '
        Me.colImageIndex.AppearanceCell.Options.UseTextOptions = True
        Me.colImageIndex.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colImageIndex.AppearanceHeader.Options.UseTextOptions = True
        Me.colImageIndex.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colImageIndex.Caption = " "
        Me.colImageIndex.ColumnEdit = Me.ddlImageIndex
        Me.colImageIndex.FieldName = "ImageIndex"
        Me.colImageIndex.MaxWidth = 24
        Me.colImageIndex.MinWidth = 24
        Me.colImageIndex.Name = "colImageIndex"
        Me.colImageIndex.Visible = True
        Me.colImageIndex.VisibleIndex = 1
        Me.colImageIndex.Width = 24
        '
        'ddlImageIndex
        '
        Me.ddlImageIndex.AutoHeight = False
        Me.ddlImageIndex.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlImageIndex.Name = "ddlImageIndex"
        '
        'colSortNo
        '
        Me.colSortNo.AppearanceCell.Options.UseTextOptions = True
        Me.colSortNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSortNo.AppearanceHeader.Options.UseTextOptions = True
        Me.colSortNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSortNo.Caption = "Order"
        Me.colSortNo.FieldName = "SortNo"
        Me.colSortNo.Name = "colSortNo"
        Me.colSortNo.Visible = True
        Me.colSortNo.VisibleIndex = 3
        Me.colSortNo.Width = 57
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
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
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdLookupData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(578, 419)
        Me.SplitContainerControl1.SplitterPosition = 207
        Me.SplitContainerControl1.TabIndex = 7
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
        Me.grdLookupTypes.Size = New System.Drawing.Size(207, 419)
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
        'LookupsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 419)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "LookupsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lookup"
        CType(Me.grdLookupData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLookupData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdLookupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLookupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdLookupData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLookupData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdLookupTypes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLookupTypes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colLookupTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModuleName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLookupId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLookupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImageIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlImageIndex As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSortNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
