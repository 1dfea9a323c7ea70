<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRoleOUCtl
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRoleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsHeadOfOU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlOU = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlRole = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlUser = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlOU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdView
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlOU, Me.ddlRole, Me.ddlUser})
        Me.grdData.Size = New System.Drawing.Size(434, 255)
        Me.grdData.TabIndex = 5
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserName, Me.colOUName, Me.colRoleName, Me.colIsHeadOfOU})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colIsHeadOfOU
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.GridControl = Me.grdData
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        Me.grdView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colIsHeadOfOU, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colUserName
        '
        Me.colUserName.Caption = "User"
        Me.colUserName.FieldName = "UserName"
        Me.colUserName.Name = "colUserName"
        Me.colUserName.OptionsColumn.AllowEdit = False
        Me.colUserName.Visible = True
        Me.colUserName.VisibleIndex = 0
        Me.colUserName.Width = 137
        '
        'colOUName
        '
        Me.colOUName.Caption = "OU"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.Name = "colOUName"
        Me.colOUName.OptionsColumn.AllowEdit = False
        Me.colOUName.Visible = True
        Me.colOUName.VisibleIndex = 1
        Me.colOUName.Width = 106
        '
        'colRoleName
        '
        Me.colRoleName.Caption = "Role"
        Me.colRoleName.FieldName = "RoleName"
        Me.colRoleName.Name = "colRoleName"
        Me.colRoleName.OptionsColumn.AllowEdit = False
        Me.colRoleName.Visible = True
        Me.colRoleName.VisibleIndex = 2
        Me.colRoleName.Width = 95
        '
        'colIsHeadOfOU
        '
        Me.colIsHeadOfOU.Caption = "Head of OU"
        Me.colIsHeadOfOU.FieldName = "IsHeadOfOU"
        Me.colIsHeadOfOU.Name = "colIsHeadOfOU"
        Me.colIsHeadOfOU.Visible = True
        Me.colIsHeadOfOU.VisibleIndex = 3
        Me.colIsHeadOfOU.Width = 78
        '
        'ddlOU
        '
        Me.ddlOU.AutoHeight = False
        Me.ddlOU.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlOU.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name2")})
        Me.ddlOU.Name = "ddlOU"
        Me.ddlOU.NullText = ""
        Me.ddlOU.ShowFooter = False
        Me.ddlOU.ShowHeader = False
        Me.ddlOU.ShowLines = False
        '
        'ddlRole
        '
        Me.ddlRole.AutoHeight = False
        Me.ddlRole.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlRole.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name1")})
        Me.ddlRole.Name = "ddlRole"
        Me.ddlRole.NullText = ""
        Me.ddlRole.ShowFooter = False
        Me.ddlRole.ShowHeader = False
        Me.ddlRole.ShowLines = False
        '
        'ddlUser
        '
        Me.ddlUser.AutoHeight = False
        Me.ddlUser.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlUser.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name3")})
        Me.ddlUser.Name = "ddlUser"
        Me.ddlUser.NullText = ""
        Me.ddlUser.ShowFooter = False
        Me.ddlUser.ShowHeader = False
        Me.ddlUser.ShowLines = False
        '
        'UserRoleOUCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdData)
        Me.Name = "UserRoleOUCtl"
        Me.Size = New System.Drawing.Size(434, 255)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlOU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlUser As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colOUName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlOU As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colRoleName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlRole As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colIsHeadOfOU As DevExpress.XtraGrid.Columns.GridColumn

End Class
