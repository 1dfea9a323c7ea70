<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colHasChanged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdLog = New DevExpress.XtraGrid.GridControl()
        Me.grdvLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colModifiedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModifiedAt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecordId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdLogDetails = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNewValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOldValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.grdChildrenTables = New DevExpress.XtraGrid.GridControl()
        Me.grdvChildren = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTableName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkShowChangesOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLogDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.grdChildrenTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkShowChangesOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colHasChanged
        '
        Me.colHasChanged.Caption = "Has Changed"
        Me.colHasChanged.FieldName = "HasChanged"
        Me.colHasChanged.Name = "colHasChanged"
        '
        'grdLog
        '
        Me.grdLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLog.Location = New System.Drawing.Point(3, 28)
        Me.grdLog.MainView = Me.grdvLog
        Me.grdLog.Name = "grdLog"
        Me.grdLog.Size = New System.Drawing.Size(250, 405)
        Me.grdLog.TabIndex = 0
        Me.grdLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLog})
        '
        'grdvLog
        '
        Me.grdvLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colModifiedBy, Me.colModifiedAt, Me.colRecordId})
        Me.grdvLog.GridControl = Me.grdLog
        Me.grdvLog.GroupCount = 1
        Me.grdvLog.Name = "grdvLog"
        Me.grdvLog.OptionsBehavior.Editable = False
        Me.grdvLog.OptionsView.ShowGroupPanel = False
        Me.grdvLog.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRecordId, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colModifiedBy
        '
        Me.colModifiedBy.Caption = "By"
        Me.colModifiedBy.FieldName = "ModifiedByName"
        Me.colModifiedBy.Name = "colModifiedBy"
        Me.colModifiedBy.Visible = True
        Me.colModifiedBy.VisibleIndex = 0
        Me.colModifiedBy.Width = 84
        '
        'colModifiedAt
        '
        Me.colModifiedAt.Caption = "Date/Time"
        Me.colModifiedAt.FieldName = "ModifiedAt"
        Me.colModifiedAt.Name = "colModifiedAt"
        Me.colModifiedAt.Visible = True
        Me.colModifiedAt.VisibleIndex = 1
        Me.colModifiedAt.Width = 117
        '
        'colRecordId
        '
        Me.colRecordId.Caption = "RecordId"
        Me.colRecordId.FieldName = "RecordId"
        Me.colRecordId.Name = "colRecordId"
        Me.colRecordId.Visible = True
        Me.colRecordId.VisibleIndex = 2
        '
        'grdLogDetails
        '
        Me.grdLogDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLogDetails.Location = New System.Drawing.Point(3, 28)
        Me.grdLogDetails.MainView = Me.GridView2
        Me.grdLogDetails.Name = "grdLogDetails"
        Me.grdLogDetails.Size = New System.Drawing.Size(415, 405)
        Me.grdLogDetails.TabIndex = 0
        Me.grdLogDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFieldName, Me.colNewValue, Me.colOldValue, Me.colHasChanged})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colHasChanged
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView2.FormatRules.Add(GridFormatRule1)
        Me.GridView2.GridControl = Me.grdLogDetails
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colHasChanged, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colFieldName
        '
        Me.colFieldName.Caption = "Field Name"
        Me.colFieldName.FieldName = "FieldName"
        Me.colFieldName.Name = "colFieldName"
        Me.colFieldName.Visible = True
        Me.colFieldName.VisibleIndex = 0
        Me.colFieldName.Width = 134
        '
        'colNewValue
        '
        Me.colNewValue.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colNewValue.AppearanceCell.Options.UseFont = True
        Me.colNewValue.Caption = "New Value"
        Me.colNewValue.FieldName = "NewValue"
        Me.colNewValue.Name = "colNewValue"
        Me.colNewValue.Visible = True
        Me.colNewValue.VisibleIndex = 2
        Me.colNewValue.Width = 213
        '
        'colOldValue
        '
        Me.colOldValue.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colOldValue.AppearanceCell.Options.UseForeColor = True
        Me.colOldValue.Caption = "Old Value"
        Me.colOldValue.FieldName = "OldValue"
        Me.colOldValue.Name = "colOldValue"
        Me.colOldValue.Visible = True
        Me.colOldValue.VisibleIndex = 1
        Me.colOldValue.Width = 175
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(682, 436)
        Me.SplitContainerControl1.SplitterPosition = 256
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitContainerControl2.Size = New System.Drawing.Size(256, 436)
        Me.SplitContainerControl2.SplitterPosition = 298
        Me.SplitContainerControl2.TabIndex = 1
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grdLog, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(256, 436)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelControl1.Size = New System.Drawing.Size(250, 19)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = " Record Log"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LabelControl3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.grdChildrenTables, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(0, 0)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gold
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelControl3.Size = New System.Drawing.Size(1, 19)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Sub Records"
        '
        'grdChildrenTables
        '
        Me.grdChildrenTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChildrenTables.Location = New System.Drawing.Point(3, 28)
        Me.grdChildrenTables.MainView = Me.grdvChildren
        Me.grdChildrenTables.Name = "grdChildrenTables"
        Me.grdChildrenTables.Size = New System.Drawing.Size(1, 1)
        Me.grdChildrenTables.TabIndex = 0
        Me.grdChildrenTables.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvChildren})
        '
        'grdvChildren
        '
        Me.grdvChildren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTableName})
        Me.grdvChildren.GridControl = Me.grdChildrenTables
        Me.grdvChildren.Name = "grdvChildren"
        Me.grdvChildren.OptionsBehavior.Editable = False
        Me.grdvChildren.OptionsCustomization.AllowSort = False
        Me.grdvChildren.OptionsView.ShowColumnHeaders = False
        Me.grdvChildren.OptionsView.ShowGroupPanel = False
        '
        'colTableName
        '
        Me.colTableName.Caption = "Table Name"
        Me.colTableName.FieldName = "TableName"
        Me.colTableName.Name = "colTableName"
        Me.colTableName.Visible = True
        Me.colTableName.VisibleIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.grdLogDetails, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(421, 436)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkShowChangesOnly)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(415, 19)
        Me.PanelControl1.TabIndex = 3
        '
        'chkShowChangesOnly
        '
        Me.chkShowChangesOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowChangesOnly.EditValue = True
        Me.chkShowChangesOnly.Location = New System.Drawing.Point(298, 1)
        Me.chkShowChangesOnly.Name = "chkShowChangesOnly"
        Me.chkShowChangesOnly.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkShowChangesOnly.Properties.Appearance.Options.UseBackColor = True
        Me.chkShowChangesOnly.Properties.Caption = "Show changes only"
        Me.chkShowChangesOnly.Size = New System.Drawing.Size(116, 19)
        Me.chkShowChangesOnly.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelControl2.Size = New System.Drawing.Size(415, 19)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Details"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(89, 79)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'LogFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(682, 436)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LogFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Record Log"
        CType(Me.grdLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLogDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.grdChildrenTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkShowChangesOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdLog As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLog As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colModifiedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModifiedAt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdLogDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOldValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colNewValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHasChanged As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdChildrenTables As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvChildren As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTableName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkShowChangesOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colRecordId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
