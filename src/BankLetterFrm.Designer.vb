<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankLetterFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankLetterFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colMaxMonthlyDeductionApplied = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsDischarged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDischarged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDischarged2 = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.colLegalNetSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCostCenterName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransferCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastWorkingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPureBasicSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPureWorkPermitSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPureDeductions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdvABK = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.colJobRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkExcludeLessThanMin = New DevExpress.XtraEditors.CheckEdit()
        Me.grpFilterBy = New DevExpress.XtraEditors.GroupControl()
        Me.chkFilterBySponsored = New DevExpress.XtraEditors.CheckEdit()
        Me.lstContractType = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.lblSponsored = New DevExpress.XtraEditors.LabelControl()
        Me.ddlSponsored = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblContractType = New DevExpress.XtraEditors.LabelControl()
        Me.tab = New DevExpress.XtraTab.XtraTabControl()
        Me.tabBankLetter = New DevExpress.XtraTab.XtraTabPage()
        Me.lnkTotal = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.chkAlert2 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAlert2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAlert1 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlert1 = New DevExpress.XtraEditors.LabelControl()
        Me.tabNoIBAN = New DevExpress.XtraTab.XtraTabPage()
        Me.grdWithoutIBAN = New DevExpress.XtraGrid.GridControl()
        Me.grdvWithoutIBAN = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCostCenter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabDischarged = New DevExpress.XtraTab.XtraTabPage()
        Me.grdDischarged = New DevExpress.XtraGrid.GridControl()
        Me.grdvDischarged = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentAmount2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCostCenter2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabStatistics = New DevExpress.XtraTab.XtraTabPage()
        Me.PayrollStatisticsAllCtrl1 = New LORSAZO.PayrollStatisticsAllCtrl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ddlBankLetterViewCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvNBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvABK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcludeLessThanMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilterBy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilterBy.SuspendLayout()
        CType(Me.chkFilterBySponsored.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstContractType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSponsored.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.tabBankLetter.SuspendLayout()
        CType(Me.chkAlert2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlert1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNoIBAN.SuspendLayout()
        CType(Me.grdWithoutIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvWithoutIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDischarged.SuspendLayout()
        CType(Me.grdDischarged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvDischarged, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStatistics.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.ddlBankLetterViewCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colMaxMonthlyDeductionApplied
        '
        Me.colMaxMonthlyDeductionApplied.Caption = "MaxMonthlyDeductionApplied"
        Me.colMaxMonthlyDeductionApplied.FieldName = "MaxMonthlyDeductionApplied"
        Me.colMaxMonthlyDeductionApplied.Name = "colMaxMonthlyDeductionApplied"
        '
        'colIsDischarged
        '
        Me.colIsDischarged.Caption = "Discharged"
        Me.colIsDischarged.FieldName = "IsDischarged"
        Me.colIsDischarged.Name = "colIsDischarged"
        Me.colIsDischarged.Visible = True
        Me.colIsDischarged.VisibleIndex = 7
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
        'GridColumn10
        '
        Me.GridColumn10.Caption = "MaxMonthlyDeductionApplied"
        Me.GridColumn10.FieldName = "MaxMonthlyDeductionApplied"
        Me.GridColumn10.Name = "GridColumn10"
        '
        'colDischarged
        '
        Me.colDischarged.Caption = "Discharged"
        Me.colDischarged.FieldName = "IsDischarged"
        Me.colDischarged.Name = "colDischarged"
        Me.colDischarged.Visible = True
        Me.colDischarged.VisibleIndex = 7
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "MaxMonthlyDeductionApplied"
        Me.GridColumn21.FieldName = "MaxMonthlyDeductionApplied"
        Me.GridColumn21.Name = "GridColumn21"
        '
        'colDischarged2
        '
        Me.colDischarged2.Caption = "Discharged"
        Me.colDischarged2.FieldName = "IsDischarged"
        Me.colDischarged2.Name = "colDischarged2"
        Me.colDischarged2.Visible = True
        Me.colDischarged2.VisibleIndex = 5
        Me.colDischarged2.Width = 74
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(6, 508)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(199, 33)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(5, 12)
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
        Me.dtpWKMonth.Location = New System.Drawing.Point(5, 31)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.MaskSettings.Set("mask", "MMM,yyyy")
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Size = New System.Drawing.Size(198, 20)
        Me.dtpWKMonth.TabIndex = 12
        '
        'grdBankLetter
        '
        Me.grdBankLetter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdBankLetter.Location = New System.Drawing.Point(2, 49)
        Me.grdBankLetter.MainView = Me.grdvNBK
        Me.grdBankLetter.Name = "grdBankLetter"
        Me.grdBankLetter.Size = New System.Drawing.Size(888, 502)
        Me.grdBankLetter.TabIndex = 15
        Me.grdBankLetter.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvNBK, Me.grdvABK})
        '
        'grdvNBK
        '
        Me.grdvNBK.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRowNum, Me.colEmployeeName, Me.colIdNumber, Me.colIBAN, Me.colBankCode, Me.colCurrencyCode, Me.colLegalNetSalary, Me.colCostCenterName, Me.colTransferCharges, Me.colMaxMonthlyDeductionApplied, Me.colIsDischarged, Me.colLastWorkingDate, Me.colPureBasicSalary, Me.colPureWorkPermitSalary, Me.colPureDeductions})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colMaxMonthlyDeductionApplied
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colIsDischarged
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdvNBK.FormatRules.Add(GridFormatRule1)
        Me.grdvNBK.FormatRules.Add(GridFormatRule2)
        Me.grdvNBK.GridControl = Me.grdBankLetter
        Me.grdvNBK.Name = "grdvNBK"
        Me.grdvNBK.OptionsBehavior.Editable = False
        Me.grdvNBK.OptionsDetail.EnableMasterViewMode = False
        Me.grdvNBK.OptionsFind.AlwaysVisible = True
        Me.grdvNBK.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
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
        'colLegalNetSalary
        '
        Me.colLegalNetSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colLegalNetSalary.AppearanceCell.Options.UseFont = True
        Me.colLegalNetSalary.Caption = "Payment Amount"
        Me.colLegalNetSalary.FieldName = "LegalNetSalary"
        Me.colLegalNetSalary.Name = "colLegalNetSalary"
        Me.colLegalNetSalary.Visible = True
        Me.colLegalNetSalary.VisibleIndex = 6
        '
        'colCostCenterName
        '
        Me.colCostCenterName.Caption = "Cost Center"
        Me.colCostCenterName.FieldName = "CostCenterName"
        Me.colCostCenterName.Name = "colCostCenterName"
        Me.colCostCenterName.Visible = True
        Me.colCostCenterName.VisibleIndex = 9
        '
        'colTransferCharges
        '
        Me.colTransferCharges.Caption = "Charges"
        Me.colTransferCharges.FieldName = "TransferCharges"
        Me.colTransferCharges.Name = "colTransferCharges"
        '
        'colLastWorkingDate
        '
        Me.colLastWorkingDate.Caption = "Last W.Date"
        Me.colLastWorkingDate.FieldName = "LastWorkingDate"
        Me.colLastWorkingDate.Name = "colLastWorkingDate"
        Me.colLastWorkingDate.Visible = True
        Me.colLastWorkingDate.VisibleIndex = 8
        '
        'colPureBasicSalary
        '
        Me.colPureBasicSalary.Caption = "Basic Salary"
        Me.colPureBasicSalary.FieldName = "PureBasicSalary"
        Me.colPureBasicSalary.Name = "colPureBasicSalary"
        Me.colPureBasicSalary.Visible = True
        Me.colPureBasicSalary.VisibleIndex = 10
        '
        'colPureWorkPermitSalary
        '
        Me.colPureWorkPermitSalary.Caption = "W.P. Salary"
        Me.colPureWorkPermitSalary.FieldName = "PureWorkPermitSalary"
        Me.colPureWorkPermitSalary.Name = "colPureWorkPermitSalary"
        Me.colPureWorkPermitSalary.Visible = True
        Me.colPureWorkPermitSalary.VisibleIndex = 11
        '
        'colPureDeductions
        '
        Me.colPureDeductions.Caption = "Deductions"
        Me.colPureDeductions.FieldName = "PureDeductions"
        Me.colPureDeductions.Name = "colPureDeductions"
        Me.colPureDeductions.Visible = True
        Me.colPureDeductions.VisibleIndex = 12
        '
        'grdvABK
        '
        Me.grdvABK.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn13, Me.GridColumn15, Me.GridColumn2, Me.GridColumn25, Me.GridColumn23, Me.GridColumn28, Me.GridColumn29})
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.GridColumn28
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = True
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.GridColumn29
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.grdvABK.FormatRules.Add(GridFormatRule3)
        Me.grdvABK.FormatRules.Add(GridFormatRule4)
        Me.grdvABK.GridControl = Me.grdBankLetter
        Me.grdvABK.Name = "grdvABK"
        Me.grdvABK.OptionsBehavior.Editable = False
        Me.grdvABK.OptionsDetail.EnableMasterViewMode = False
        Me.grdvABK.OptionsFind.AlwaysVisible = True
        Me.grdvABK.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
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
        'GridColumn25
        '
        Me.GridColumn25.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn25.AppearanceCell.Options.UseFont = True
        Me.GridColumn25.Caption = "Amount"
        Me.GridColumn25.FieldName = "LegalNetSalary"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 4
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
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(6, 544)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(199, 33)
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
        'chkExcludeLessThanMin
        '
        Me.chkExcludeLessThanMin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkExcludeLessThanMin.EditValue = True
        Me.chkExcludeLessThanMin.Location = New System.Drawing.Point(6, 483)
        Me.chkExcludeLessThanMin.Name = "chkExcludeLessThanMin"
        Me.chkExcludeLessThanMin.Properties.Caption = "Exclude Salaries less than ({0} K.D)"
        Me.chkExcludeLessThanMin.Size = New System.Drawing.Size(201, 19)
        Me.chkExcludeLessThanMin.TabIndex = 38
        '
        'grpFilterBy
        '
        Me.grpFilterBy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFilterBy.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpFilterBy.AppearanceCaption.Options.UseFont = True
        Me.grpFilterBy.Controls.Add(Me.chkFilterBySponsored)
        Me.grpFilterBy.Controls.Add(Me.lstContractType)
        Me.grpFilterBy.Controls.Add(Me.lblSponsored)
        Me.grpFilterBy.Controls.Add(Me.ddlSponsored)
        Me.grpFilterBy.Controls.Add(Me.lblContractType)
        Me.grpFilterBy.Location = New System.Drawing.Point(5, 103)
        Me.grpFilterBy.Name = "grpFilterBy"
        Me.grpFilterBy.Size = New System.Drawing.Size(202, 374)
        Me.grpFilterBy.TabIndex = 36
        Me.grpFilterBy.Text = "Filter by"
        '
        'chkFilterBySponsored
        '
        Me.chkFilterBySponsored.EditValue = True
        Me.chkFilterBySponsored.Location = New System.Drawing.Point(4, 42)
        Me.chkFilterBySponsored.Name = "chkFilterBySponsored"
        Me.chkFilterBySponsored.Properties.Caption = ""
        Me.chkFilterBySponsored.Size = New System.Drawing.Size(18, 19)
        Me.chkFilterBySponsored.TabIndex = 37
        '
        'lstContractType
        '
        Me.lstContractType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstContractType.CheckOnClick = True
        Me.lstContractType.Location = New System.Drawing.Point(4, 86)
        Me.lstContractType.Name = "lstContractType"
        Me.lstContractType.Size = New System.Drawing.Size(193, 283)
        Me.lstContractType.TabIndex = 36
        '
        'lblSponsored
        '
        Me.lblSponsored.Location = New System.Drawing.Point(5, 23)
        Me.lblSponsored.Name = "lblSponsored"
        Me.lblSponsored.Size = New System.Drawing.Size(55, 13)
        Me.lblSponsored.TabIndex = 31
        Me.lblSponsored.Text = "Sponsored:"
        '
        'ddlSponsored
        '
        Me.ddlSponsored.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlSponsored.Location = New System.Drawing.Point(24, 41)
        Me.ddlSponsored.Name = "ddlSponsored"
        Me.ddlSponsored.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSponsored.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSponsored.Properties.NullText = ""
        Me.ddlSponsored.Properties.ShowHeader = False
        Me.ddlSponsored.Size = New System.Drawing.Size(173, 20)
        Me.ddlSponsored.TabIndex = 30
        '
        'lblContractType
        '
        Me.lblContractType.Location = New System.Drawing.Point(5, 67)
        Me.lblContractType.Name = "lblContractType"
        Me.lblContractType.Size = New System.Drawing.Size(73, 13)
        Me.lblContractType.TabIndex = 33
        Me.lblContractType.Text = "Contract Type:"
        '
        'tab
        '
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Name = "tab"
        Me.tab.SelectedTabPage = Me.tabBankLetter
        Me.tab.Size = New System.Drawing.Size(899, 582)
        Me.tab.TabIndex = 37
        Me.tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBankLetter, Me.tabNoIBAN, Me.tabDischarged, Me.tabStatistics})
        '
        'tabBankLetter
        '
        Me.tabBankLetter.Controls.Add(Me.lnkTotal)
        Me.tabBankLetter.Controls.Add(Me.chkAlert2)
        Me.tabBankLetter.Controls.Add(Me.lblAlert2)
        Me.tabBankLetter.Controls.Add(Me.chkAlert1)
        Me.tabBankLetter.Controls.Add(Me.grdBankLetter)
        Me.tabBankLetter.Controls.Add(Me.lblTotal)
        Me.tabBankLetter.Controls.Add(Me.lblAlert1)
        Me.tabBankLetter.Name = "tabBankLetter"
        Me.tabBankLetter.Size = New System.Drawing.Size(893, 554)
        Me.tabBankLetter.Text = "Bank Letter"
        '
        'lnkTotal
        '
        Me.lnkTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lnkTotal.Appearance.Options.UseFont = True
        Me.lnkTotal.Appearance.Options.UseTextOptions = True
        Me.lnkTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lnkTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lnkTotal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkTotal.Location = New System.Drawing.Point(655, 7)
        Me.lnkTotal.Name = "lnkTotal"
        Me.lnkTotal.Size = New System.Drawing.Size(231, 16)
        Me.lnkTotal.TabIndex = 40
        Me.lnkTotal.Text = "There should be 0 Employees"
        '
        'chkAlert2
        '
        Me.chkAlert2.Location = New System.Drawing.Point(22, 24)
        Me.chkAlert2.Name = "chkAlert2"
        Me.chkAlert2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAlert2.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkAlert2.Properties.Appearance.Options.UseFont = True
        Me.chkAlert2.Properties.Appearance.Options.UseForeColor = True
        Me.chkAlert2.Properties.Caption = "There are {0} discharged employees"
        Me.chkAlert2.Size = New System.Drawing.Size(469, 19)
        Me.chkAlert2.TabIndex = 38
        Me.chkAlert2.Visible = False
        '
        'lblAlert2
        '
        Me.lblAlert2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlert2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAlert2.Appearance.Image = CType(resources.GetObject("lblAlert2.Appearance.Image"), System.Drawing.Image)
        Me.lblAlert2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlert2.Appearance.Options.UseFont = True
        Me.lblAlert2.Appearance.Options.UseForeColor = True
        Me.lblAlert2.Appearance.Options.UseImage = True
        Me.lblAlert2.Appearance.Options.UseImageAlign = True
        Me.lblAlert2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblAlert2.Location = New System.Drawing.Point(0, 23)
        Me.lblAlert2.Name = "lblAlert2"
        Me.lblAlert2.Size = New System.Drawing.Size(21, 20)
        Me.lblAlert2.TabIndex = 37
        Me.lblAlert2.Visible = False
        '
        'chkAlert1
        '
        Me.chkAlert1.Location = New System.Drawing.Point(22, 4)
        Me.chkAlert1.Name = "chkAlert1"
        Me.chkAlert1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAlert1.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkAlert1.Properties.Appearance.Options.UseFont = True
        Me.chkAlert1.Properties.Appearance.Options.UseForeColor = True
        Me.chkAlert1.Properties.Caption = "There are {0} employees exceeded the deductions percentage policy"
        Me.chkAlert1.Size = New System.Drawing.Size(469, 19)
        Me.chkAlert1.TabIndex = 34
        Me.chkAlert1.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotal.Location = New System.Drawing.Point(452, 25)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(438, 17)
        Me.lblTotal.TabIndex = 36
        Me.lblTotal.Text = "0 Employees / 0 K.D"
        '
        'lblAlert1
        '
        Me.lblAlert1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlert1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAlert1.Appearance.Image = CType(resources.GetObject("lblAlert1.Appearance.Image"), System.Drawing.Image)
        Me.lblAlert1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlert1.Appearance.Options.UseFont = True
        Me.lblAlert1.Appearance.Options.UseForeColor = True
        Me.lblAlert1.Appearance.Options.UseImage = True
        Me.lblAlert1.Appearance.Options.UseImageAlign = True
        Me.lblAlert1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblAlert1.Location = New System.Drawing.Point(0, 3)
        Me.lblAlert1.Name = "lblAlert1"
        Me.lblAlert1.Size = New System.Drawing.Size(21, 20)
        Me.lblAlert1.TabIndex = 32
        Me.lblAlert1.Visible = False
        '
        'tabNoIBAN
        '
        Me.tabNoIBAN.Controls.Add(Me.grdWithoutIBAN)
        Me.tabNoIBAN.Name = "tabNoIBAN"
        Me.tabNoIBAN.Size = New System.Drawing.Size(893, 554)
        Me.tabNoIBAN.Text = "Employees Without IBAN"
        '
        'grdWithoutIBAN
        '
        Me.grdWithoutIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithoutIBAN.Location = New System.Drawing.Point(0, 0)
        Me.grdWithoutIBAN.MainView = Me.grdvWithoutIBAN
        Me.grdWithoutIBAN.Name = "grdWithoutIBAN"
        Me.grdWithoutIBAN.Size = New System.Drawing.Size(893, 554)
        Me.grdWithoutIBAN.TabIndex = 16
        Me.grdWithoutIBAN.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvWithoutIBAN})
        '
        'grdvWithoutIBAN
        '
        Me.grdvWithoutIBAN.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colEmployeeName2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.colPaymentAmount, Me.colCostCenter, Me.GridColumn9, Me.GridColumn10, Me.colDischarged})
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.GridColumn10
        GridFormatRule5.Name = "Format0"
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = True
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.ApplyToRow = True
        GridFormatRule6.Column = Me.colDischarged
        GridFormatRule6.Name = "Format1"
        FormatConditionRuleValue6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue6.Appearance.Options.UseFont = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = True
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.grdvWithoutIBAN.FormatRules.Add(GridFormatRule5)
        Me.grdvWithoutIBAN.FormatRules.Add(GridFormatRule6)
        Me.grdvWithoutIBAN.GridControl = Me.grdWithoutIBAN
        Me.grdvWithoutIBAN.Name = "grdvWithoutIBAN"
        Me.grdvWithoutIBAN.OptionsBehavior.Editable = False
        Me.grdvWithoutIBAN.OptionsDetail.EnableMasterViewMode = False
        Me.grdvWithoutIBAN.OptionsFind.AlwaysVisible = True
        Me.grdvWithoutIBAN.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvWithoutIBAN.OptionsView.ShowFooter = True
        Me.grdvWithoutIBAN.OptionsView.ShowGroupPanel = False
        Me.grdvWithoutIBAN.RowHeight = 25
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Payment Serial Number"
        Me.GridColumn1.FieldName = "RowNum"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 84
        '
        'colEmployeeName2
        '
        Me.colEmployeeName2.Caption = "Beneficiary Name"
        Me.colEmployeeName2.FieldName = "EmployeeName"
        Me.colEmployeeName2.Name = "colEmployeeName2"
        Me.colEmployeeName2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName2.Visible = True
        Me.colEmployeeName2.VisibleIndex = 1
        Me.colEmployeeName2.Width = 146
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Beneficiary Civil Id"
        Me.GridColumn3.FieldName = "IdNumber"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 105
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Account # for NBK A/C & IBAN for other Bank"
        Me.GridColumn4.FieldName = "BankIBAN"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 126
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn5.Caption = "Beneficiary Bank (Refer next sheet 'Bank Codes' for list of Banks)"
        Me.GridColumn5.FieldName = "BankCode"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 189
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Payment Currency (only KWD)"
        Me.GridColumn6.FieldName = "CurrencyCode"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 103
        '
        'colPaymentAmount
        '
        Me.colPaymentAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPaymentAmount.AppearanceCell.Options.UseFont = True
        Me.colPaymentAmount.Caption = "Payment Amount"
        Me.colPaymentAmount.FieldName = "LegalNetSalary"
        Me.colPaymentAmount.Name = "colPaymentAmount"
        Me.colPaymentAmount.Visible = True
        Me.colPaymentAmount.VisibleIndex = 6
        '
        'colCostCenter
        '
        Me.colCostCenter.Caption = "Cost Center"
        Me.colCostCenter.FieldName = "CostCenterName"
        Me.colCostCenter.Name = "colCostCenter"
        Me.colCostCenter.Visible = True
        Me.colCostCenter.VisibleIndex = 8
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Charges"
        Me.GridColumn9.FieldName = "TransferCharges"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'tabDischarged
        '
        Me.tabDischarged.Controls.Add(Me.grdDischarged)
        Me.tabDischarged.Name = "tabDischarged"
        Me.tabDischarged.Size = New System.Drawing.Size(893, 554)
        Me.tabDischarged.Text = "Discharged Employees"
        '
        'grdDischarged
        '
        Me.grdDischarged.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDischarged.Location = New System.Drawing.Point(0, 0)
        Me.grdDischarged.MainView = Me.grdvDischarged
        Me.grdDischarged.Name = "grdDischarged"
        Me.grdDischarged.Size = New System.Drawing.Size(893, 554)
        Me.grdDischarged.TabIndex = 16
        Me.grdDischarged.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvDischarged})
        '
        'grdvDischarged
        '
        Me.grdvDischarged.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.colEmployeeName3, Me.GridColumn14, Me.GridColumn17, Me.colPaymentAmount2, Me.colCostCenter2, Me.GridColumn20, Me.GridColumn21, Me.colDischarged2})
        GridFormatRule7.ApplyToRow = True
        GridFormatRule7.Column = Me.GridColumn21
        GridFormatRule7.Name = "Format0"
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = True
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.ApplyToRow = True
        GridFormatRule8.Column = Me.colDischarged2
        GridFormatRule8.Name = "Format1"
        FormatConditionRuleValue8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue8.Appearance.Options.UseFont = True
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = True
        GridFormatRule8.Rule = FormatConditionRuleValue8
        Me.grdvDischarged.FormatRules.Add(GridFormatRule7)
        Me.grdvDischarged.FormatRules.Add(GridFormatRule8)
        Me.grdvDischarged.GridControl = Me.grdDischarged
        Me.grdvDischarged.Name = "grdvDischarged"
        Me.grdvDischarged.OptionsBehavior.Editable = False
        Me.grdvDischarged.OptionsDetail.EnableMasterViewMode = False
        Me.grdvDischarged.OptionsFind.AlwaysVisible = True
        Me.grdvDischarged.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvDischarged.OptionsView.ShowFooter = True
        Me.grdvDischarged.OptionsView.ShowGroupPanel = False
        Me.grdvDischarged.RowHeight = 25
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Serial #"
        Me.GridColumn12.FieldName = "RowNum"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        Me.GridColumn12.Width = 47
        '
        'colEmployeeName3
        '
        Me.colEmployeeName3.Caption = "Employee Name"
        Me.colEmployeeName3.FieldName = "EmployeeName"
        Me.colEmployeeName3.Name = "colEmployeeName3"
        Me.colEmployeeName3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName3.Visible = True
        Me.colEmployeeName3.VisibleIndex = 1
        Me.colEmployeeName3.Width = 206
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Id Number"
        Me.GridColumn14.FieldName = "IdNumber"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        Me.GridColumn14.Width = 148
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Currency"
        Me.GridColumn17.FieldName = "CurrencyCode"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GridColumn17.Width = 56
        '
        'colPaymentAmount2
        '
        Me.colPaymentAmount2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPaymentAmount2.AppearanceCell.Options.UseFont = True
        Me.colPaymentAmount2.Caption = "Payment Amount"
        Me.colPaymentAmount2.FieldName = "LegalNetSalary"
        Me.colPaymentAmount2.Name = "colPaymentAmount2"
        Me.colPaymentAmount2.Visible = True
        Me.colPaymentAmount2.VisibleIndex = 4
        Me.colPaymentAmount2.Width = 107
        '
        'colCostCenter2
        '
        Me.colCostCenter2.Caption = "Cost Center"
        Me.colCostCenter2.FieldName = "CostCenterName"
        Me.colCostCenter2.Name = "colCostCenter2"
        Me.colCostCenter2.Visible = True
        Me.colCostCenter2.VisibleIndex = 6
        Me.colCostCenter2.Width = 232
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Charges"
        Me.GridColumn20.FieldName = "TransferCharges"
        Me.GridColumn20.Name = "GridColumn20"
        '
        'tabStatistics
        '
        Me.tabStatistics.Controls.Add(Me.PayrollStatisticsAllCtrl1)
        Me.tabStatistics.Name = "tabStatistics"
        Me.tabStatistics.Size = New System.Drawing.Size(893, 554)
        Me.tabStatistics.Text = "Statistics"
        '
        'PayrollStatisticsAllCtrl1
        '
        Me.PayrollStatisticsAllCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PayrollStatisticsAllCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.PayrollStatisticsAllCtrl1.Name = "PayrollStatisticsAllCtrl1"
        Me.PayrollStatisticsAllCtrl1.Size = New System.Drawing.Size(893, 554)
        Me.PayrollStatisticsAllCtrl1.TabIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlBankLetterViewCode)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkExcludeLessThanMin)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpFilterBy)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpWKMonth)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.tab)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1113, 582)
        Me.SplitContainerControl1.SplitterPosition = 209
        Me.SplitContainerControl1.TabIndex = 31
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'ddlBankLetterViewCode
        '
        Me.ddlBankLetterViewCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlBankLetterViewCode.Location = New System.Drawing.Point(6, 77)
        Me.ddlBankLetterViewCode.Name = "ddlBankLetterViewCode"
        Me.ddlBankLetterViewCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBankLetterViewCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBankLetterViewCode.Properties.NullText = ""
        Me.ddlBankLetterViewCode.Properties.ShowHeader = False
        Me.ddlBankLetterViewCode.Size = New System.Drawing.Size(198, 20)
        Me.ddlBankLetterViewCode.TabIndex = 42
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 58)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 41
        Me.LabelControl1.Text = "Letter Format:"
        '
        'BankLetterFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1113, 582)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "BankLetterFrm"
        Me.Text = "Bank Letter"
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvNBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvABK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcludeLessThanMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilterBy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilterBy.ResumeLayout(False)
        Me.grpFilterBy.PerformLayout()
        CType(Me.chkFilterBySponsored.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstContractType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSponsored.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.tabBankLetter.ResumeLayout(False)
        Me.tabBankLetter.PerformLayout()
        CType(Me.chkAlert2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlert1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNoIBAN.ResumeLayout(False)
        CType(Me.grdWithoutIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvWithoutIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDischarged.ResumeLayout(False)
        CType(Me.grdDischarged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvDischarged, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStatistics.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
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
    Friend WithEvents ddlSponsored As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents grpFilterBy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblContractType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstContractType As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents colLegalNetSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblAlert1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkFilterBySponsored As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colCostCenterName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransferCharges As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAlert1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colMaxMonthlyDeductionApplied As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSponsored As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabBankLetter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabStatistics As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PayrollStatisticsAllCtrl1 As PayrollStatisticsAllCtrl
    Friend WithEvents chkExcludeLessThanMin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAlert2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblAlert2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colIsDischarged As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lnkTotal As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents tabNoIBAN As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdWithoutIBAN As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvWithoutIBAN As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCostCenter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDischarged As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabDischarged As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdDischarged As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvDischarged As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCostCenter2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDischarged2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdvABK As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlBankLetterViewCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colLastWorkingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPureBasicSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPureWorkPermitSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPureDeductions As DevExpress.XtraGrid.Columns.GridColumn

End Class
