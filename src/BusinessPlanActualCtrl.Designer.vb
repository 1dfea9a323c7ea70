<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BusinessPlanActualCtrl2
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
        Dim TreeListFormatRule1 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule2 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule3 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule4 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule5 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule6 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule7 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule8 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule9 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule10 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule11 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.trvData = New DevExpress.XtraTreeList.TreeList()
        Me.colItemName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colValueTypeName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOriginalPlanItemId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colRowTypeId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trvData
        '
        Me.trvData.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.trvData.Appearance.FocusedRow.Options.UseBackColor = True
        Me.trvData.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colItemName, Me.colValueTypeName, Me.colOriginalPlanItemId, Me.colRowTypeId})
        Me.trvData.Dock = System.Windows.Forms.DockStyle.Fill
        TreeListFormatRule1.ApplyToRow = True
        TreeListFormatRule1.Column = Me.colRowTypeId
        TreeListFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 0
        TreeListFormatRule1.Rule = FormatConditionRuleValue1
        TreeListFormatRule2.ApplyToRow = True
        TreeListFormatRule2.Column = Me.colRowTypeId
        TreeListFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = 1
        TreeListFormatRule2.Rule = FormatConditionRuleValue2
        TreeListFormatRule3.ApplyToRow = True
        TreeListFormatRule3.Column = Me.colRowTypeId
        TreeListFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 2
        TreeListFormatRule3.Rule = FormatConditionRuleValue3
        TreeListFormatRule4.ApplyToRow = True
        TreeListFormatRule4.Column = Me.colRowTypeId
        TreeListFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = 3
        TreeListFormatRule4.Rule = FormatConditionRuleValue4
        TreeListFormatRule5.ApplyToRow = True
        TreeListFormatRule5.Column = Me.colRowTypeId
        TreeListFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = 4
        TreeListFormatRule5.Rule = FormatConditionRuleValue5
        TreeListFormatRule6.ApplyToRow = True
        TreeListFormatRule6.Column = Me.colRowTypeId
        TreeListFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Appearance.Options.UseFont = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = 5
        TreeListFormatRule6.Rule = FormatConditionRuleValue6
        TreeListFormatRule7.ApplyToRow = True
        TreeListFormatRule7.Column = Me.colRowTypeId
        TreeListFormatRule7.Name = "Format6"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = 6
        TreeListFormatRule7.Rule = FormatConditionRuleValue7
        TreeListFormatRule8.ApplyToRow = True
        TreeListFormatRule8.Column = Me.colRowTypeId
        TreeListFormatRule8.Name = "Format7"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Appearance.Options.UseFont = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = 7
        TreeListFormatRule8.Rule = FormatConditionRuleValue8
        TreeListFormatRule9.ApplyToRow = True
        TreeListFormatRule9.Column = Me.colRowTypeId
        TreeListFormatRule9.Name = "Format8"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Appearance.Options.UseFont = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = 8
        TreeListFormatRule9.Rule = FormatConditionRuleValue9
        TreeListFormatRule10.ApplyToRow = True
        TreeListFormatRule10.Column = Me.colRowTypeId
        TreeListFormatRule10.Name = "Format9"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Appearance.Options.UseFont = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = 9
        TreeListFormatRule10.Rule = FormatConditionRuleValue10
        TreeListFormatRule11.ApplyToRow = True
        TreeListFormatRule11.Column = Me.colRowTypeId
        TreeListFormatRule11.Name = "Format10"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Appearance.Options.UseFont = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = 10
        TreeListFormatRule11.Rule = FormatConditionRuleValue11
        Me.trvData.FormatRules.Add(TreeListFormatRule1)
        Me.trvData.FormatRules.Add(TreeListFormatRule2)
        Me.trvData.FormatRules.Add(TreeListFormatRule3)
        Me.trvData.FormatRules.Add(TreeListFormatRule4)
        Me.trvData.FormatRules.Add(TreeListFormatRule5)
        Me.trvData.FormatRules.Add(TreeListFormatRule6)
        Me.trvData.FormatRules.Add(TreeListFormatRule7)
        Me.trvData.FormatRules.Add(TreeListFormatRule8)
        Me.trvData.FormatRules.Add(TreeListFormatRule9)
        Me.trvData.FormatRules.Add(TreeListFormatRule10)
        Me.trvData.FormatRules.Add(TreeListFormatRule11)
        Me.trvData.Location = New System.Drawing.Point(0, 0)
        Me.trvData.Name = "trvData"
        Me.trvData.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.Size = New System.Drawing.Size(811, 433)
        Me.trvData.TabIndex = 21
        '
        'colItemName
        '
        Me.colItemName.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colItemName.AppearanceCell.Options.UseBackColor = True
        Me.colItemName.Caption = "Description"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.MinWidth = 33
        Me.colItemName.Name = "colItemName"
        Me.colItemName.OptionsColumn.AllowEdit = False
        Me.colItemName.Visible = True
        Me.colItemName.VisibleIndex = 0
        Me.colItemName.Width = 259
        '
        'colValueTypeName
        '
        Me.colValueTypeName.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colValueTypeName.AppearanceCell.Options.UseBackColor = True
        Me.colValueTypeName.Caption = " "
        Me.colValueTypeName.FieldName = "ValueTypeName"
        Me.colValueTypeName.Name = "colValueTypeName"
        Me.colValueTypeName.OptionsColumn.AllowEdit = False
        Me.colValueTypeName.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[String]
        Me.colValueTypeName.Visible = True
        Me.colValueTypeName.VisibleIndex = 1
        Me.colValueTypeName.Width = 347
        '
        'colOriginalPlanItemId
        '
        Me.colOriginalPlanItemId.FieldName = "OriginalPlanItemId"
        Me.colOriginalPlanItemId.Name = "colOriginalPlanItemId"
        '
        'colRowTypeId
        '
        Me.colRowTypeId.Caption = "RowType"
        Me.colRowTypeId.FieldName = "RowTypeId"
        Me.colRowTypeId.MinWidth = 33
        Me.colRowTypeId.Name = "colRowTypeId"
        Me.colRowTypeId.Width = 92
        '
        'ActualCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.trvData)
        Me.Name = "ActualCtrl"
        Me.Size = New System.Drawing.Size(811, 433)
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trvData As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colItemName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colValueTypeName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colOriginalPlanItemId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colRowTypeId As DevExpress.XtraTreeList.Columns.TreeListColumn
End Class
