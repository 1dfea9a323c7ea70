<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BankLetterFromPayrollFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankLetterFromPayrollFrm))
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.grdBankLetter = New DevExpress.XtraGrid.GridControl()
        Me.grdvNBK = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRowNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdvABK = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetSalary2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.colJobRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tab = New DevExpress.XtraTab.XtraTabControl()
        Me.tabBankLetter = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.chkOnLeave = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNotOnLeave = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNotHold = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDischarged = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNotDischarged = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNotSponsored = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSponsored = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHold = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWithoutIBAN = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWithIBAN = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRoundDecimals = New DevExpress.XtraEditors.SpinEdit()
        Me.chkRound = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlBankLetterViewCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvNBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvABK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.tabBankLetter.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.chkOnLeave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotOnLeave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotHold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDischarged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotDischarged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotSponsored.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSponsored.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithoutIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoundDecimals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBankLetterViewCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "MaxMonthlyDeductionApplied"
        Me.GridColumn28.FieldName = "MaxMonthlyDeductionApplied"
        Me.GridColumn28.Name = "GridColumn28"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Discharged"
        Me.GridColumn29.FieldName = "IsDischarged"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(6, 508)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(228, 33)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(6, 12)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblMonth.TabIndex = 13
        Me.lblMonth.Text = "Month:"
        '
        'dtpWKMonth
        '
        Me.dtpWKMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpWKMonth.Location = New System.Drawing.Point(6, 31)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.MaskSettings.Set("mask", "MMM,yyyy")
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.True
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.True
        Me.dtpWKMonth.Size = New System.Drawing.Size(227, 20)
        Me.dtpWKMonth.TabIndex = 12
        '
        'grdBankLetter
        '
        Me.grdBankLetter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdBankLetter.Location = New System.Drawing.Point(2, 5)
        Me.grdBankLetter.MainView = Me.grdvNBK
        Me.grdBankLetter.Name = "grdBankLetter"
        Me.grdBankLetter.Size = New System.Drawing.Size(718, 546)
        Me.grdBankLetter.TabIndex = 15
        Me.grdBankLetter.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvNBK, Me.grdvABK})
        '
        'grdvNBK
        '
        Me.grdvNBK.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRowNum, Me.colEmployeeName, Me.colIdNumber, Me.colIBAN, Me.colBankCode, Me.colCurrencyCode, Me.colNetSalary})
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = True
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.grdvNBK.FormatRules.Add(GridFormatRule3)
        Me.grdvNBK.FormatRules.Add(GridFormatRule4)
        Me.grdvNBK.GridControl = Me.grdBankLetter
        Me.grdvNBK.Name = "grdvNBK"
        Me.grdvNBK.OptionsBehavior.Editable = False
        Me.grdvNBK.OptionsDetail.EnableMasterViewMode = False
        Me.grdvNBK.OptionsFind.AlwaysVisible = True
        Me.grdvNBK.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        Me.grdvNBK.OptionsView.ShowFooter = True
        Me.grdvNBK.OptionsView.ShowGroupPanel = False
        Me.grdvNBK.RowHeight = 25
        '
        'colRowNum
        '
        Me.colRowNum.Caption = "Payment Serial Number"
        Me.colRowNum.FieldName = "RowNum"
        Me.colRowNum.Name = "colRowNum"
        Me.colRowNum.Visible = True
        Me.colRowNum.VisibleIndex = 0
        Me.colRowNum.Width = 84
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Beneficiary Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 1
        Me.colEmployeeName.Width = 146
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Beneficiary Civil Id"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.VisibleIndex = 2
        Me.colIdNumber.Width = 105
        '
        'colIBAN
        '
        Me.colIBAN.Caption = "Account # for NBK A/C & IBAN for other Bank"
        Me.colIBAN.FieldName = "BankIBAN"
        Me.colIBAN.Name = "colIBAN"
        Me.colIBAN.Visible = True
        Me.colIBAN.VisibleIndex = 3
        Me.colIBAN.Width = 126
        '
        'colBankCode
        '
        Me.colBankCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colBankCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colBankCode.Caption = "Beneficiary Bank (Refer next sheet 'Bank Codes' for list of Banks)"
        Me.colBankCode.FieldName = "BankCode"
        Me.colBankCode.Name = "colBankCode"
        Me.colBankCode.Visible = True
        Me.colBankCode.VisibleIndex = 4
        Me.colBankCode.Width = 189
        '
        'colCurrencyCode
        '
        Me.colCurrencyCode.Caption = "Payment Currency (only KWD)"
        Me.colCurrencyCode.FieldName = "CurrencyCode"
        Me.colCurrencyCode.Name = "colCurrencyCode"
        Me.colCurrencyCode.Visible = True
        Me.colCurrencyCode.VisibleIndex = 5
        Me.colCurrencyCode.Width = 103
        '
        'colNetSalary
        '
        Me.colNetSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colNetSalary.AppearanceCell.Options.UseFont = True
        Me.colNetSalary.Caption = "Payment Amount"
        Me.colNetSalary.FieldName = "NetSalary"
        Me.colNetSalary.Name = "colNetSalary"
        Me.colNetSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetSalary", "SUM={0:0.##}")})
        Me.colNetSalary.Visible = True
        Me.colNetSalary.VisibleIndex = 6
        '
        'grdvABK
        '
        Me.grdvABK.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn13, Me.GridColumn15, Me.GridColumn2, Me.colNetSalary2, Me.GridColumn23, Me.GridColumn28, Me.GridColumn29})
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.GridColumn28
        GridFormatRule5.Name = "Format0"
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = True
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.ApplyToRow = True
        GridFormatRule6.Column = Me.GridColumn29
        GridFormatRule6.Name = "Format1"
        FormatConditionRuleValue6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue6.Appearance.Options.UseFont = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = True
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.grdvABK.FormatRules.Add(GridFormatRule5)
        Me.grdvABK.FormatRules.Add(GridFormatRule6)
        Me.grdvABK.GridControl = Me.grdBankLetter
        Me.grdvABK.Name = "grdvABK"
        Me.grdvABK.OptionsBehavior.Editable = False
        Me.grdvABK.OptionsDetail.EnableMasterViewMode = False
        Me.grdvABK.OptionsFind.AlwaysVisible = True
        Me.grdvABK.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        Me.grdvABK.OptionsView.ShowFooter = True
        Me.grdvABK.OptionsView.ShowGroupPanel = False
        Me.grdvABK.RowHeight = 25
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "A/C Number"
        Me.GridColumn16.FieldName = "BankIBAN"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 126
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Name"
        Me.GridColumn13.FieldName = "EmployeeName"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        Me.GridColumn13.Width = 146
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Civil ID"
        Me.GridColumn15.FieldName = "IdNumber"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 105
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Type"
        Me.GridColumn2.FieldName = "PaymentType"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        '
        'colNetSalary2
        '
        Me.colNetSalary2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colNetSalary2.AppearanceCell.Options.UseFont = True
        Me.colNetSalary2.Caption = "Amount"
        Me.colNetSalary2.FieldName = "NetSalary"
        Me.colNetSalary2.Name = "colNetSalary2"
        Me.colNetSalary2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetSalary", "SUM={0:0.##}")})
        Me.colNetSalary2.Visible = True
        Me.colNetSalary2.VisibleIndex = 4
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn23.Caption = "Bank Code"
        Me.GridColumn23.FieldName = "BankCode"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 5
        Me.GridColumn23.Width = 189
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(6, 544)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(228, 33)
        Me.btnExport.TabIndex = 14
        Me.btnExport.Text = "Export to Excel"
        '
        'colJobRole
        '
        Me.colJobRole.Caption = "Job Role"
        Me.colJobRole.FieldName = "JobRoleGroupName"
        Me.colJobRole.Name = "colJobRole"
        '
        'colJobRoleName
        '
        Me.colJobRoleName.Caption = "Job Role"
        Me.colJobRoleName.FieldName = "JobRoleName"
        Me.colJobRoleName.Name = "colJobRoleName"
        '
        'tab
        '
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Name = "tab"
        Me.tab.SelectedTabPage = Me.tabBankLetter
        Me.tab.Size = New System.Drawing.Size(729, 582)
        Me.tab.TabIndex = 37
        Me.tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBankLetter})
        '
        'tabBankLetter
        '
        Me.tabBankLetter.Controls.Add(Me.grdBankLetter)
        Me.tabBankLetter.Name = "tabBankLetter"
        Me.tabBankLetter.Size = New System.Drawing.Size(723, 554)
        Me.tabBankLetter.Text = "Bank Letter"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkOnLeave)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkNotOnLeave)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkNotHold)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkDischarged)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkNotDischarged)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkNotSponsored)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkSponsored)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkHold)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkWithoutIBAN)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkWithIBAN)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtRoundDecimals)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkRound)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlBankLetterViewCode)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpWKMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.tab)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(972, 582)
        Me.SplitContainerControl1.SplitterPosition = 238
        Me.SplitContainerControl1.TabIndex = 31
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'chkOnLeave
        '
        Me.chkOnLeave.Location = New System.Drawing.Point(136, 257)
        Me.chkOnLeave.Name = "chkOnLeave"
        Me.chkOnLeave.Properties.Caption = "On Leave"
        Me.chkOnLeave.Size = New System.Drawing.Size(69, 19)
        Me.chkOnLeave.TabIndex = 55
        Me.chkOnLeave.Visible = False
        '
        'chkNotOnLeave
        '
        Me.chkNotOnLeave.EditValue = True
        Me.chkNotOnLeave.Location = New System.Drawing.Point(7, 257)
        Me.chkNotOnLeave.Name = "chkNotOnLeave"
        Me.chkNotOnLeave.Properties.Caption = "Available"
        Me.chkNotOnLeave.Size = New System.Drawing.Size(69, 19)
        Me.chkNotOnLeave.TabIndex = 54
        Me.chkNotOnLeave.Visible = False
        '
        'chkNotHold
        '
        Me.chkNotHold.EditValue = True
        Me.chkNotHold.Location = New System.Drawing.Point(7, 232)
        Me.chkNotHold.Name = "chkNotHold"
        Me.chkNotHold.Properties.Caption = "Active"
        Me.chkNotHold.Size = New System.Drawing.Size(69, 19)
        Me.chkNotHold.TabIndex = 53
        Me.chkNotHold.Visible = False
        '
        'chkDischarged
        '
        Me.chkDischarged.EditValue = True
        Me.chkDischarged.Location = New System.Drawing.Point(136, 207)
        Me.chkDischarged.Name = "chkDischarged"
        Me.chkDischarged.Properties.Caption = "Discharged"
        Me.chkDischarged.Size = New System.Drawing.Size(82, 19)
        Me.chkDischarged.TabIndex = 45
        Me.chkDischarged.Visible = False
        '
        'chkNotDischarged
        '
        Me.chkNotDischarged.EditValue = True
        Me.chkNotDischarged.Location = New System.Drawing.Point(7, 207)
        Me.chkNotDischarged.Name = "chkNotDischarged"
        Me.chkNotDischarged.Properties.Caption = "Not discharged"
        Me.chkNotDischarged.Size = New System.Drawing.Size(99, 19)
        Me.chkNotDischarged.TabIndex = 52
        Me.chkNotDischarged.Visible = False
        '
        'chkNotSponsored
        '
        Me.chkNotSponsored.EditValue = True
        Me.chkNotSponsored.Location = New System.Drawing.Point(136, 182)
        Me.chkNotSponsored.Name = "chkNotSponsored"
        Me.chkNotSponsored.Properties.Caption = "Not Sponsored"
        Me.chkNotSponsored.Size = New System.Drawing.Size(98, 19)
        Me.chkNotSponsored.TabIndex = 50
        Me.chkNotSponsored.Visible = False
        '
        'chkSponsored
        '
        Me.chkSponsored.EditValue = True
        Me.chkSponsored.Location = New System.Drawing.Point(7, 182)
        Me.chkSponsored.Name = "chkSponsored"
        Me.chkSponsored.Properties.Caption = "Sponsored"
        Me.chkSponsored.Size = New System.Drawing.Size(75, 19)
        Me.chkSponsored.TabIndex = 49
        Me.chkSponsored.Visible = False
        '
        'chkHold
        '
        Me.chkHold.Location = New System.Drawing.Point(136, 232)
        Me.chkHold.Name = "chkHold"
        Me.chkHold.Properties.Caption = "Hold"
        Me.chkHold.Size = New System.Drawing.Size(48, 19)
        Me.chkHold.TabIndex = 48
        Me.chkHold.Visible = False
        '
        'chkWithoutIBAN
        '
        Me.chkWithoutIBAN.Location = New System.Drawing.Point(136, 157)
        Me.chkWithoutIBAN.Name = "chkWithoutIBAN"
        Me.chkWithoutIBAN.Properties.Caption = "Without IBAN"
        Me.chkWithoutIBAN.Size = New System.Drawing.Size(98, 19)
        Me.chkWithoutIBAN.TabIndex = 47
        Me.chkWithoutIBAN.Visible = False
        '
        'chkWithIBAN
        '
        Me.chkWithIBAN.EditValue = True
        Me.chkWithIBAN.Location = New System.Drawing.Point(7, 157)
        Me.chkWithIBAN.Name = "chkWithIBAN"
        Me.chkWithIBAN.Properties.Caption = "With IBAN"
        Me.chkWithIBAN.Size = New System.Drawing.Size(75, 19)
        Me.chkWithIBAN.TabIndex = 46
        Me.chkWithIBAN.Visible = False
        '
        'txtRoundDecimals
        '
        Me.txtRoundDecimals.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRoundDecimals.Location = New System.Drawing.Point(88, 104)
        Me.txtRoundDecimals.Name = "txtRoundDecimals"
        Me.txtRoundDecimals.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRoundDecimals.Properties.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txtRoundDecimals.Size = New System.Drawing.Size(42, 20)
        Me.txtRoundDecimals.TabIndex = 44
        Me.txtRoundDecimals.Visible = False
        '
        'chkRound
        '
        Me.chkRound.Location = New System.Drawing.Point(7, 104)
        Me.chkRound.Name = "chkRound"
        Me.chkRound.Properties.Caption = "Round up"
        Me.chkRound.Size = New System.Drawing.Size(75, 19)
        Me.chkRound.TabIndex = 43
        '
        'ddlBankLetterViewCode
        '
        Me.ddlBankLetterViewCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlBankLetterViewCode.Location = New System.Drawing.Point(7, 77)
        Me.ddlBankLetterViewCode.Name = "ddlBankLetterViewCode"
        Me.ddlBankLetterViewCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBankLetterViewCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBankLetterViewCode.Properties.NullText = ""
        Me.ddlBankLetterViewCode.Properties.ShowHeader = False
        Me.ddlBankLetterViewCode.Size = New System.Drawing.Size(227, 20)
        Me.ddlBankLetterViewCode.TabIndex = 42
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 58)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 41
        Me.LabelControl1.Text = "Letter Format:"
        '
        'BankLetterFromPayrollFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 582)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "BankLetterFromPayrollFrm"
        Me.Text = "Bank Letter"
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvNBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvABK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.tabBankLetter.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.chkOnLeave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotOnLeave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotHold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDischarged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotDischarged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotSponsored.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSponsored.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithoutIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoundDecimals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBankLetterViewCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpWKMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdBankLetter As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvNBK As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRowNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBankCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colJobRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobRoleName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNetSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabBankLetter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdvABK As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNetSalary2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlBankLetterViewCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkRound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRoundDecimals As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkDischarged As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWithoutIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWithIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHold As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotSponsored As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSponsored As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotDischarged As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotHold As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOnLeave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNotOnLeave As DevExpress.XtraEditors.CheckEdit
End Class
