<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BusinessPlanFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BusinessPlanFrm))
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
        Dim TreeListFormatRule1 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule2 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule3 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TreeListFormatRule11 As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colRowTypeId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCollapse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExpand = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBuild = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFromMonth = New DevExpress.XtraEditors.DateEdit()
        Me.dtpToMonth = New DevExpress.XtraEditors.DateEdit()
        Me.tabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPlan = New DevExpress.XtraTab.XtraTabPage()
        Me.trvData = New DevExpress.XtraTreeList.TreeList()
        Me.colItemName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colValueTypeName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOriginalPlanItemId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.tabActual = New DevExpress.XtraTab.XtraTabPage()
        Me.BusinessPlanActualCtrl21 = New LORSAZO.BusinessPlanActualCtrl2()
        Me.grpActual = New DevExpress.XtraEditors.GroupControl()
        Me.chkShowPL = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpActualTillMonth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.grpPlan = New DevExpress.XtraEditors.GroupControl()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tabPlan.SuspendLayout()
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabActual.SuspendLayout()
        CType(Me.grpActual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpActual.SuspendLayout()
        CType(Me.chkShowPL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActualTillMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActualTillMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPlan.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRowTypeId
        '
        Me.colRowTypeId.Caption = "RowType"
        Me.colRowTypeId.FieldName = "RowTypeId"
        Me.colRowTypeId.MinWidth = 33
        Me.colRowTypeId.Name = "colRowTypeId"
        Me.colRowTypeId.OptionsColumn.AllowSort = False
        Me.colRowTypeId.Width = 92
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(1271, 666)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.GroupControl2)
        Me.tabGeneral.Controls.Add(Me.GroupControl1)
        Me.tabGeneral.Controls.Add(Me.tabMain)
        Me.tabGeneral.Controls.Add(Me.grpActual)
        Me.tabGeneral.Controls.Add(Me.grpPlan)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(1265, 638)
        Me.tabGeneral.Text = "General"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.btnExport)
        Me.GroupControl2.Controls.Add(Me.btnCollapse)
        Me.GroupControl2.Controls.Add(Me.btnExpand)
        Me.GroupControl2.Location = New System.Drawing.Point(683, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(171, 81)
        Me.GroupControl2.TabIndex = 34
        Me.GroupControl2.Text = "Controls"
        '
        'btnExport
        '
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(5, 23)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(158, 25)
        Me.btnExport.TabIndex = 31
        Me.btnExport.Text = "Export to Excel"
        '
        'btnCollapse
        '
        Me.btnCollapse.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCollapse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCollapse.ImageOptions.SvgImage = CType(resources.GetObject("btnCollapse.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCollapse.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCollapse.Location = New System.Drawing.Point(87, 53)
        Me.btnCollapse.Name = "btnCollapse"
        Me.btnCollapse.Size = New System.Drawing.Size(76, 25)
        Me.btnCollapse.TabIndex = 33
        Me.btnCollapse.Text = "Colllapse"
        '
        'btnExpand
        '
        Me.btnExpand.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExpand.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExpand.ImageOptions.SvgImage = CType(resources.GetObject("btnExpand.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExpand.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExpand.Location = New System.Drawing.Point(5, 53)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(76, 25)
        Me.btnExpand.TabIndex = 32
        Me.btnExpand.Text = "Expand"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.txtName)
        Me.GroupControl1.Controls.Add(Me.lblName)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.btnBuild)
        Me.GroupControl1.Controls.Add(Me.dtpFromMonth)
        Me.GroupControl1.Controls.Add(Me.dtpToMonth)
        Me.GroupControl1.Location = New System.Drawing.Point(7, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(382, 81)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Plan Info"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(76, 27)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(297, 20)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(13, 30)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(54, 13)
        Me.lblName.TabIndex = 14
        Me.lblName.Text = "Plan Name:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "From:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(176, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "To:"
        '
        'btnBuild
        '
        Me.btnBuild.Location = New System.Drawing.Point(303, 54)
        Me.btnBuild.Name = "btnBuild"
        Me.btnBuild.Size = New System.Drawing.Size(70, 23)
        Me.btnBuild.TabIndex = 3
        Me.btnBuild.Text = "Build Table"
        '
        'dtpFromMonth
        '
        Me.dtpFromMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpFromMonth.Location = New System.Drawing.Point(76, 55)
        Me.dtpFromMonth.Name = "dtpFromMonth"
        Me.dtpFromMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFromMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpFromMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpFromMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpFromMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpFromMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromMonth.Properties.ShowToday = False
        Me.dtpFromMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromMonth.Size = New System.Drawing.Size(87, 20)
        Me.dtpFromMonth.TabIndex = 1
        '
        'dtpToMonth
        '
        Me.dtpToMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpToMonth.Location = New System.Drawing.Point(200, 55)
        Me.dtpToMonth.Name = "dtpToMonth"
        Me.dtpToMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpToMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpToMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpToMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpToMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpToMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToMonth.Properties.ShowToday = False
        Me.dtpToMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToMonth.Size = New System.Drawing.Size(87, 20)
        Me.dtpToMonth.TabIndex = 2
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabMain.Location = New System.Drawing.Point(3, 93)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabPage = Me.tabPlan
        Me.tabMain.Size = New System.Drawing.Size(1261, 552)
        Me.tabMain.TabIndex = 30
        Me.tabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPlan, Me.tabActual})
        '
        'tabPlan
        '
        Me.tabPlan.Controls.Add(Me.trvData)
        Me.tabPlan.Name = "tabPlan"
        Me.tabPlan.Size = New System.Drawing.Size(1255, 524)
        Me.tabPlan.Text = "Planned"
        '
        'trvData
        '
        Me.trvData.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.trvData.Appearance.FocusedRow.Options.UseBackColor = True
        Me.trvData.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colItemName, Me.colValueTypeName, Me.colOriginalPlanItemId, Me.colRowTypeId})
        Me.trvData.Dock = System.Windows.Forms.DockStyle.Fill
        TreeListFormatRule4.ApplyToRow = True
        TreeListFormatRule4.Column = Me.colRowTypeId
        TreeListFormatRule4.Name = "Format0"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = 0
        TreeListFormatRule4.Rule = FormatConditionRuleValue4
        TreeListFormatRule5.ApplyToRow = True
        TreeListFormatRule5.Column = Me.colRowTypeId
        TreeListFormatRule5.Name = "Format1"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = 1
        TreeListFormatRule5.Rule = FormatConditionRuleValue5
        TreeListFormatRule6.ApplyToRow = True
        TreeListFormatRule6.Column = Me.colRowTypeId
        TreeListFormatRule6.Name = "Format2"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = 2
        TreeListFormatRule6.Rule = FormatConditionRuleValue6
        TreeListFormatRule7.ApplyToRow = True
        TreeListFormatRule7.Column = Me.colRowTypeId
        TreeListFormatRule7.Name = "Format3"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = 3
        TreeListFormatRule7.Rule = FormatConditionRuleValue7
        TreeListFormatRule8.ApplyToRow = True
        TreeListFormatRule8.Column = Me.colRowTypeId
        TreeListFormatRule8.Name = "Format4"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Appearance.Options.UseFont = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = 4
        TreeListFormatRule8.Rule = FormatConditionRuleValue8
        TreeListFormatRule9.ApplyToRow = True
        TreeListFormatRule9.Column = Me.colRowTypeId
        TreeListFormatRule9.Name = "Format5"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Appearance.Options.UseFont = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = 5
        TreeListFormatRule9.Rule = FormatConditionRuleValue9
        TreeListFormatRule10.ApplyToRow = True
        TreeListFormatRule10.Column = Me.colRowTypeId
        TreeListFormatRule10.Name = "Format6"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.LightCyan
        FormatConditionRuleValue10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Appearance.Options.UseFont = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = 6
        TreeListFormatRule10.Rule = FormatConditionRuleValue10
        TreeListFormatRule1.ApplyToRow = True
        TreeListFormatRule1.Column = Me.colRowTypeId
        TreeListFormatRule1.Name = "Format7"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 7
        TreeListFormatRule1.Rule = FormatConditionRuleValue1
        TreeListFormatRule2.ApplyToRow = True
        TreeListFormatRule2.Column = Me.colRowTypeId
        TreeListFormatRule2.Name = "Format8"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = 8
        TreeListFormatRule2.Rule = FormatConditionRuleValue2
        TreeListFormatRule3.ApplyToRow = True
        TreeListFormatRule3.Column = Me.colRowTypeId
        TreeListFormatRule3.Name = "Format9"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 9
        TreeListFormatRule3.Rule = FormatConditionRuleValue3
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
        Me.trvData.FormatRules.Add(TreeListFormatRule4)
        Me.trvData.FormatRules.Add(TreeListFormatRule5)
        Me.trvData.FormatRules.Add(TreeListFormatRule6)
        Me.trvData.FormatRules.Add(TreeListFormatRule7)
        Me.trvData.FormatRules.Add(TreeListFormatRule8)
        Me.trvData.FormatRules.Add(TreeListFormatRule9)
        Me.trvData.FormatRules.Add(TreeListFormatRule10)
        Me.trvData.FormatRules.Add(TreeListFormatRule1)
        Me.trvData.FormatRules.Add(TreeListFormatRule2)
        Me.trvData.FormatRules.Add(TreeListFormatRule3)
        Me.trvData.FormatRules.Add(TreeListFormatRule11)
        Me.trvData.Location = New System.Drawing.Point(0, 0)
        Me.trvData.Name = "trvData"
        Me.trvData.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvData.SelectImageList = Me.ImageCollection1
        Me.trvData.Size = New System.Drawing.Size(1255, 524)
        Me.trvData.TabIndex = 20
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
        Me.colItemName.OptionsColumn.AllowSort = False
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
        Me.colValueTypeName.OptionsColumn.AllowSort = False
        Me.colValueTypeName.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[String]
        Me.colValueTypeName.Visible = True
        Me.colValueTypeName.VisibleIndex = 1
        Me.colValueTypeName.Width = 347
        '
        'colOriginalPlanItemId
        '
        Me.colOriginalPlanItemId.FieldName = "OriginalPlanItemId"
        Me.colOriginalPlanItemId.Name = "colOriginalPlanItemId"
        Me.colOriginalPlanItemId.OptionsColumn.AllowSort = False
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "open_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("horizontalgridlinesmajor_16x16.png", "images/grid/horizontalgridlinesmajor_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/grid/horizontalgridlinesmajor_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "horizontalgridlinesmajor_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("horizontalgridlinesmajor_16x16.png", "images/grid/horizontalgridlinesmajor_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/grid/horizontalgridlinesmajor_16x16.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "horizontalgridlinesmajor_16x16.png")
        '
        'tabActual
        '
        Me.tabActual.Controls.Add(Me.BusinessPlanActualCtrl21)
        Me.tabActual.Name = "tabActual"
        Me.tabActual.Size = New System.Drawing.Size(1255, 524)
        Me.tabActual.Text = "Actual"
        '
        'BusinessPlanActualCtrl21
        '
        Me.BusinessPlanActualCtrl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BusinessPlanActualCtrl21.Location = New System.Drawing.Point(0, 0)
        Me.BusinessPlanActualCtrl21.Name = "BusinessPlanActualCtrl21"
        Me.BusinessPlanActualCtrl21.Size = New System.Drawing.Size(1255, 524)
        Me.BusinessPlanActualCtrl21.TabIndex = 0
        '
        'grpActual
        '
        Me.grpActual.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpActual.AppearanceCaption.Options.UseFont = True
        Me.grpActual.Controls.Add(Me.chkShowPL)
        Me.grpActual.Controls.Add(Me.dtpActualTillMonth)
        Me.grpActual.Controls.Add(Me.LabelControl3)
        Me.grpActual.Controls.Add(Me.btnRefresh)
        Me.grpActual.Location = New System.Drawing.Point(395, 6)
        Me.grpActual.Name = "grpActual"
        Me.grpActual.Size = New System.Drawing.Size(148, 81)
        Me.grpActual.TabIndex = 2
        Me.grpActual.Text = "Actual"
        Me.grpActual.Visible = False
        '
        'chkShowPL
        '
        Me.chkShowPL.Location = New System.Drawing.Point(107, 29)
        Me.chkShowPL.Name = "chkShowPL"
        Me.chkShowPL.Properties.Caption = "PL"
        Me.chkShowPL.Size = New System.Drawing.Size(37, 19)
        Me.chkShowPL.TabIndex = 32
        '
        'dtpActualTillMonth
        '
        Me.dtpActualTillMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpActualTillMonth.Location = New System.Drawing.Point(34, 27)
        Me.dtpActualTillMonth.Name = "dtpActualTillMonth"
        Me.dtpActualTillMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpActualTillMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActualTillMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActualTillMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpActualTillMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpActualTillMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpActualTillMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpActualTillMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpActualTillMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpActualTillMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpActualTillMonth.Properties.ShowToday = False
        Me.dtpActualTillMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpActualTillMonth.Size = New System.Drawing.Size(71, 20)
        Me.dtpActualTillMonth.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl3.TabIndex = 31
        Me.LabelControl3.Text = "Till:"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(12, 53)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(121, 25)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'grpPlan
        '
        Me.grpPlan.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPlan.AppearanceCaption.Options.UseFont = True
        Me.grpPlan.Controls.Add(Me.btnAdd)
        Me.grpPlan.Controls.Add(Me.btnDelete)
        Me.grpPlan.Location = New System.Drawing.Point(395, 6)
        Me.grpPlan.Name = "grpPlan"
        Me.grpPlan.Size = New System.Drawing.Size(148, 81)
        Me.grpPlan.TabIndex = 1
        Me.grpPlan.Text = "Plan Items"
        '
        'btnAdd
        '
        Me.btnAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdd.Appearance.Options.UseFont = True
        Me.btnAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdd.ImageOptions.SvgImage = CType(resources.GetObject("btnAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAdd.Location = New System.Drawing.Point(10, 23)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(121, 25)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add Item"
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDelete.ImageOptions.SvgImage = CType(resources.GetObject("btnDelete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDelete.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDelete.Location = New System.Drawing.Point(10, 53)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(121, 25)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(1277, 730)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'BusinessPlanFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1277, 730)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "BusinessPlanFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Business Plan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tabPlan.ResumeLayout(False)
        CType(Me.trvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabActual.ResumeLayout(False)
        CType(Me.grpActual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpActual.ResumeLayout(False)
        Me.grpActual.PerformLayout()
        CType(Me.chkShowPL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualTillMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualTillMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPlan.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpToMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFromMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBuild As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPlan As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents dtpActualTillMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabActual As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpPlan As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpActual As DevExpress.XtraEditors.GroupControl
    Friend WithEvents trvData As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colItemName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colValueTypeName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colOriginalPlanItemId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colRowTypeId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BusinessPlanActualCtrl21 As BusinessPlanActualCtrl2
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExpand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkShowPL As DevExpress.XtraEditors.CheckEdit
End Class
