Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PREmployeeJobRoleCtl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.colCCPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCCPerc = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBrowse = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colProjectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpFromDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpToDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colIsPrimary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShiftId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlShift = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.txtCCPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlShift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colCCPerc
        '
        Me.colCCPerc.Caption = "C.C (%)"
        Me.colCCPerc.ColumnEdit = Me.txtCCPerc
        Me.colCCPerc.FieldName = "CCPerc"
        Me.colCCPerc.Name = "colCCPerc"
        Me.colCCPerc.Visible = True
        Me.colCCPerc.VisibleIndex = 4
        '
        'txtCCPerc
        '
        Me.txtCCPerc.AutoHeight = False
        Me.txtCCPerc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCCPerc.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtCCPerc.Name = "txtCCPerc"
        '
        'grdData
        '
        Me.grdData.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdView
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpFromDate, Me.dtpToDate, Me.ddlShift, Me.txtBrowse, Me.txtCCPerc})
        Me.grdData.Size = New System.Drawing.Size(616, 255)
        Me.grdData.TabIndex = 5
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName, Me.colProjectName, Me.colJobRoleName, Me.colFromDate, Me.colToDate, Me.colIsPrimary, Me.colShiftId, Me.colCCPerc})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colCCPerc
        GridFormatRule1.Enabled = False
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue1.Value1 = 0
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.GridControl = Me.grdData
        Me.grdView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, Nothing, Nothing, "({0})")})
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.ColumnEdit = Me.txtBrowse
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.OptionsColumn.AllowEdit = False
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 0
        Me.colEmployeeName.Width = 162
        '
        'txtBrowse
        '
        Me.txtBrowse.AutoHeight = False
        Me.txtBrowse.Name = "txtBrowse"
        Me.txtBrowse.NullText = "Press F1 to browse..."
        '
        'colProjectName
        '
        Me.colProjectName.Caption = "Project"
        Me.colProjectName.ColumnEdit = Me.txtBrowse
        Me.colProjectName.FieldName = "ProjectName"
        Me.colProjectName.Name = "colProjectName"
        Me.colProjectName.OptionsColumn.AllowEdit = False
        Me.colProjectName.Visible = True
        Me.colProjectName.VisibleIndex = 1
        Me.colProjectName.Width = 126
        '
        'colJobRoleName
        '
        Me.colJobRoleName.Caption = "Job Role"
        Me.colJobRoleName.ColumnEdit = Me.txtBrowse
        Me.colJobRoleName.FieldName = "JobRoleName"
        Me.colJobRoleName.Name = "colJobRoleName"
        Me.colJobRoleName.OptionsColumn.AllowEdit = False
        Me.colJobRoleName.Visible = True
        Me.colJobRoleName.VisibleIndex = 2
        Me.colJobRoleName.Width = 128
        '
        'colFromDate
        '
        Me.colFromDate.Caption = "From"
        Me.colFromDate.ColumnEdit = Me.dtpFromDate
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 5
        '
        'dtpFromDate
        '
        Me.dtpFromDate.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFromDate.AutoHeight = False
        Me.dtpFromDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromDate.Name = "dtpFromDate"
        '
        'colToDate
        '
        Me.colToDate.Caption = "To"
        Me.colToDate.ColumnEdit = Me.dtpToDate
        Me.colToDate.FieldName = "ToDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.VisibleIndex = 6
        '
        'dtpToDate
        '
        Me.dtpToDate.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToDate.AutoHeight = False
        Me.dtpToDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToDate.Name = "dtpToDate"
        '
        'colIsPrimary
        '
        Me.colIsPrimary.Caption = "Primary"
        Me.colIsPrimary.FieldName = "IsPrimary"
        Me.colIsPrimary.Name = "colIsPrimary"
        '
        'colShiftId
        '
        Me.colShiftId.Caption = "Shift"
        Me.colShiftId.ColumnEdit = Me.ddlShift
        Me.colShiftId.FieldName = "ShiftId"
        Me.colShiftId.Name = "colShiftId"
        Me.colShiftId.Visible = True
        Me.colShiftId.VisibleIndex = 3
        '
        'ddlShift
        '
        Me.ddlShift.AutoHeight = False
        Me.ddlShift.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlShift.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlShift.Name = "ddlShift"
        Me.ddlShift.NullText = ""
        Me.ddlShift.ShowFooter = False
        Me.ddlShift.ShowHeader = False
        Me.ddlShift.ShowLines = False
        '
        'PREmployeeJobRoleCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdData)
        Me.Name = "PREmployeeJobRoleCtl"
        Me.Size = New System.Drawing.Size(616, 255)
        CType(Me.txtCCPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlShift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As GridControl
    Friend WithEvents grdView As Views.Grid.GridView
    Friend WithEvents colEmployeeName As Columns.GridColumn
    Friend WithEvents colProjectName As Columns.GridColumn
    Friend WithEvents colJobRoleName As Columns.GridColumn
    Friend WithEvents colFromDate As Columns.GridColumn
    Friend WithEvents colToDate As Columns.GridColumn
    Friend WithEvents dtpFromDate As Repository.RepositoryItemDateEdit
    Friend WithEvents dtpToDate As Repository.RepositoryItemDateEdit
    Friend WithEvents colIsPrimary As Columns.GridColumn
    Friend WithEvents colShiftId As Columns.GridColumn
    Friend WithEvents ddlShift As Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtBrowse As Repository.RepositoryItemTextEdit
    Friend WithEvents colCCPerc As Columns.GridColumn
    Friend WithEvents txtCCPerc As Repository.RepositoryItemSpinEdit
End Class
