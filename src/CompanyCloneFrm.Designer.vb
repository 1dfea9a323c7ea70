<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyCloneFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompanyCloneFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colIsAllowed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlFromCompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUpdateAdvise = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtToCompany = New DevExpress.XtraEditors.TextEdit()
        Me.grdEntity = New DevExpress.XtraGrid.GridControl()
        Me.grdvEntity = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEntityCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEntityName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModule = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ddlFromCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEntity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvEntity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colIsAllowed
        '
        Me.colIsAllowed.Caption = "Is Allowed"
        Me.colIsAllowed.FieldName = "IsAllowed"
        Me.colIsAllowed.Name = "colIsAllowed"
        '
        'ddlFromCompany
        '
        Me.ddlFromCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ddlFromCompany.Location = New System.Drawing.Point(12, 276)
        Me.ddlFromCompany.Name = "ddlFromCompany"
        Me.ddlFromCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlFromCompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlFromCompany.Properties.NullText = ""
        Me.ddlFromCompany.Properties.ShowHeader = False
        Me.ddlFromCompany.Size = New System.Drawing.Size(279, 20)
        Me.ddlFromCompany.TabIndex = 19
        '
        'lblCurrency
        '
        Me.lblCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCurrency.Location = New System.Drawing.Point(12, 257)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(85, 13)
        Me.lblCurrency.TabIndex = 20
        Me.lblCurrency.Text = "Source Company:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(218, 350)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "Cancel"
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(137, 350)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 28
        Me.btnApply.Text = "Apply"
        '
        'lblUpdateAdvise
        '
        Me.lblUpdateAdvise.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblUpdateAdvise.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblUpdateAdvise.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUpdateAdvise.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblUpdateAdvise.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUpdateAdvise.Location = New System.Drawing.Point(64, 12)
        Me.lblUpdateAdvise.Name = "lblUpdateAdvise"
        Me.lblUpdateAdvise.Size = New System.Drawing.Size(219, 40)
        Me.lblUpdateAdvise.TabIndex = 30
        Me.lblUpdateAdvise.Text = "Select the entities to be copied from another company:"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 7)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(52, 45)
        Me.PictureEdit1.TabIndex = 31
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 302)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(106, 13)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "Destination Company:"
        '
        'txtToCompany
        '
        Me.txtToCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtToCompany.Location = New System.Drawing.Point(12, 321)
        Me.txtToCompany.Name = "txtToCompany"
        Me.txtToCompany.Properties.ReadOnly = True
        Me.txtToCompany.Size = New System.Drawing.Size(279, 20)
        Me.txtToCompany.TabIndex = 34
        '
        'grdEntity
        '
        Me.grdEntity.Location = New System.Drawing.Point(12, 58)
        Me.grdEntity.MainView = Me.grdvEntity
        Me.grdEntity.Name = "grdEntity"
        Me.grdEntity.Size = New System.Drawing.Size(279, 193)
        Me.grdEntity.TabIndex = 35
        Me.grdEntity.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvEntity})
        '
        'grdvEntity
        '
        Me.grdvEntity.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEntityCode, Me.colEntityName, Me.colModule, Me.colIsAllowed})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colIsAllowed
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Gray
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvEntity.FormatRules.Add(GridFormatRule1)
        Me.grdvEntity.GridControl = Me.grdEntity
        Me.grdvEntity.GroupCount = 1
        Me.grdvEntity.Name = "grdvEntity"
        Me.grdvEntity.OptionsBehavior.Editable = False
        Me.grdvEntity.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvEntity.OptionsSelection.MultiSelect = True
        Me.grdvEntity.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvEntity.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvEntity.OptionsView.ShowColumnHeaders = False
        Me.grdvEntity.OptionsView.ShowGroupPanel = False
        Me.grdvEntity.OptionsView.ShowIndicator = False
        Me.grdvEntity.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModule, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colEntityCode
        '
        Me.colEntityCode.Caption = "Entity Code"
        Me.colEntityCode.FieldName = "EntityCode"
        Me.colEntityCode.Name = "colEntityCode"
        Me.colEntityCode.Width = 172
        '
        'colEntityName
        '
        Me.colEntityName.Caption = "Entity Name"
        Me.colEntityName.FieldName = "EntityName"
        Me.colEntityName.Name = "colEntityName"
        Me.colEntityName.Visible = True
        Me.colEntityName.VisibleIndex = 1
        Me.colEntityName.Width = 169
        '
        'colModule
        '
        Me.colModule.FieldName = "ModuleName"
        Me.colModule.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colModule.Name = "colModule"
        '
        'CompanyCloneFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 379)
        Me.Controls.Add(Me.grdEntity)
        Me.Controls.Add(Me.txtToCompany)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.lblUpdateAdvise)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.ddlFromCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CompanyCloneFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Company Setup"
        CType(Me.ddlFromCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEntity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvEntity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ddlFromCompany As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblUpdateAdvise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtToCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdEntity As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvEntity As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEntityCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEntityName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsAllowed As DevExpress.XtraGrid.Columns.GridColumn
End Class
