<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XXXPayrollReportsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XXXPayrollReportsFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colWorkPermitSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSponsoredDischarged = New DevExpress.XtraTab.XtraTabPage()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grdBankLetter = New DevExpress.XtraGrid.GridControl()
        Me.grdvBankLetter = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRowNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.tabOutstandingBalances = New DevExpress.XtraTab.XtraTabPage()
        Me.btnExportOutstandingBalances = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dtpToWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFromWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.btnRefreshEmployeeStatementSummary = New DevExpress.XtraEditors.SimpleButton()
        Me.grdStatementSummary = New DevExpress.XtraGrid.GridControl()
        Me.grdvStatementSummary = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPositionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEarning = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeduction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabSponsoredDischarged.SuspendLayout()
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvBankLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOutstandingBalances.SuspendLayout()
        CType(Me.dtpToWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStatementSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvStatementSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colWorkPermitSalary
        '
        Me.colWorkPermitSalary.Caption = "Payment Amount"
        Me.colWorkPermitSalary.FieldName = "WorkPermitSalary"
        Me.colWorkPermitSalary.Name = "colWorkPermitSalary"
        Me.colWorkPermitSalary.Visible = True
        Me.colWorkPermitSalary.VisibleIndex = 6
        Me.colWorkPermitSalary.Width = 87
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabSponsoredDischarged
        Me.XtraTabControl1.Size = New System.Drawing.Size(769, 408)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSponsoredDischarged, Me.tabOutstandingBalances})
        '
        'tabSponsoredDischarged
        '
        Me.tabSponsoredDischarged.Controls.Add(Me.btnExport)
        Me.tabSponsoredDischarged.Controls.Add(Me.grdBankLetter)
        Me.tabSponsoredDischarged.Controls.Add(Me.btnRefresh)
        Me.tabSponsoredDischarged.Name = "tabSponsoredDischarged"
        Me.tabSponsoredDischarged.Size = New System.Drawing.Size(763, 380)
        Me.tabSponsoredDischarged.Text = "Sponsored / Discharged"
        '
        'btnExport
        '
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(91, 11)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(137, 23)
        Me.btnExport.TabIndex = 19
        Me.btnExport.Text = "Export to Excel"
        '
        'grdBankLetter
        '
        Me.grdBankLetter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdBankLetter.Location = New System.Drawing.Point(5, 40)
        Me.grdBankLetter.MainView = Me.grdvBankLetter
        Me.grdBankLetter.Name = "grdBankLetter"
        Me.grdBankLetter.Size = New System.Drawing.Size(753, 335)
        Me.grdBankLetter.TabIndex = 18
        Me.grdBankLetter.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvBankLetter})
        '
        'grdvBankLetter
        '
        Me.grdvBankLetter.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRowNum, Me.colEmployeeName, Me.colIdNumber, Me.colIBAN, Me.colBankCode, Me.colCurrencyCode, Me.colWorkPermitSalary})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colWorkPermitSalary
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[NetSalary] < [LegalNetSalar]"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvBankLetter.FormatRules.Add(GridFormatRule1)
        Me.grdvBankLetter.GridControl = Me.grdBankLetter
        Me.grdvBankLetter.Name = "grdvBankLetter"
        Me.grdvBankLetter.OptionsBehavior.Editable = False
        Me.grdvBankLetter.OptionsDetail.EnableMasterViewMode = False
        Me.grdvBankLetter.OptionsFind.AlwaysVisible = True
        Me.grdvBankLetter.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvBankLetter.OptionsView.ShowGroupPanel = False
        Me.grdvBankLetter.RowHeight = 25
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
        Me.colBankCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(6, 11)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(79, 23)
        Me.btnRefresh.TabIndex = 17
        Me.btnRefresh.Text = "Refresh"
        '
        'tabOutstandingBalances
        '
        Me.tabOutstandingBalances.Controls.Add(Me.btnExportOutstandingBalances)
        Me.tabOutstandingBalances.Controls.Add(Me.lblTo)
        Me.tabOutstandingBalances.Controls.Add(Me.dtpToWKMonth)
        Me.tabOutstandingBalances.Controls.Add(Me.lblFrom)
        Me.tabOutstandingBalances.Controls.Add(Me.dtpFromWKMonth)
        Me.tabOutstandingBalances.Controls.Add(Me.btnRefreshEmployeeStatementSummary)
        Me.tabOutstandingBalances.Controls.Add(Me.grdStatementSummary)
        Me.tabOutstandingBalances.Name = "tabOutstandingBalances"
        Me.tabOutstandingBalances.Size = New System.Drawing.Size(763, 380)
        Me.tabOutstandingBalances.Text = "Outstanding Balances"
        '
        'btnExportOutstandingBalances
        '
        Me.btnExportOutstandingBalances.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExportOutstandingBalances.Appearance.Options.UseFont = True
        Me.btnExportOutstandingBalances.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExportOutstandingBalances.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExportOutstandingBalances.ImageOptions.SvgImage = CType(resources.GetObject("btnExportOutstandingBalances.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExportOutstandingBalances.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExportOutstandingBalances.Location = New System.Drawing.Point(336, 9)
        Me.btnExportOutstandingBalances.Name = "btnExportOutstandingBalances"
        Me.btnExportOutstandingBalances.Size = New System.Drawing.Size(137, 23)
        Me.btnExportOutstandingBalances.TabIndex = 49
        Me.btnExportOutstandingBalances.Text = "Export to Excel"
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(147, 14)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 48
        Me.lblTo.Text = "To:"
        '
        'dtpToWKMonth
        '
        Me.dtpToWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpToWKMonth.Location = New System.Drawing.Point(169, 10)
        Me.dtpToWKMonth.Name = "dtpToWKMonth"
        Me.dtpToWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpToWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpToWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpToWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpToWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpToWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpToWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToWKMonth.Properties.ShowToday = False
        Me.dtpToWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpToWKMonth.Size = New System.Drawing.Size(76, 20)
        Me.dtpToWKMonth.TabIndex = 47
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(8, 14)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 46
        Me.lblFrom.Text = "From:"
        '
        'dtpFromWKMonth
        '
        Me.dtpFromWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpFromWKMonth.Location = New System.Drawing.Point(48, 10)
        Me.dtpFromWKMonth.Name = "dtpFromWKMonth"
        Me.dtpFromWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFromWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpFromWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpFromWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFromWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpFromWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpFromWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromWKMonth.Properties.ShowToday = False
        Me.dtpFromWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFromWKMonth.Size = New System.Drawing.Size(76, 20)
        Me.dtpFromWKMonth.TabIndex = 45
        '
        'btnRefreshEmployeeStatementSummary
        '
        Me.btnRefreshEmployeeStatementSummary.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefreshEmployeeStatementSummary.ImageOptions.SvgImage = CType(resources.GetObject("btnRefreshEmployeeStatementSummary.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefreshEmployeeStatementSummary.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefreshEmployeeStatementSummary.Location = New System.Drawing.Point(251, 9)
        Me.btnRefreshEmployeeStatementSummary.Name = "btnRefreshEmployeeStatementSummary"
        Me.btnRefreshEmployeeStatementSummary.Size = New System.Drawing.Size(79, 23)
        Me.btnRefreshEmployeeStatementSummary.TabIndex = 42
        Me.btnRefreshEmployeeStatementSummary.Text = "Refresh"
        '
        'grdStatementSummary
        '
        Me.grdStatementSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdStatementSummary.Location = New System.Drawing.Point(5, 39)
        Me.grdStatementSummary.MainView = Me.grdvStatementSummary
        Me.grdStatementSummary.Name = "grdStatementSummary"
        Me.grdStatementSummary.Size = New System.Drawing.Size(754, 336)
        Me.grdStatementSummary.TabIndex = 0
        Me.grdStatementSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvStatementSummary})
        '
        'grdvStatementSummary
        '
        Me.grdvStatementSummary.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmpName, Me.colOUName, Me.colPositionName, Me.colEarning, Me.colDeduction, Me.colBalance})
        Me.grdvStatementSummary.GridControl = Me.grdStatementSummary
        Me.grdvStatementSummary.Name = "grdvStatementSummary"
        Me.grdvStatementSummary.OptionsBehavior.Editable = False
        Me.grdvStatementSummary.OptionsDetail.EnableMasterViewMode = False
        Me.grdvStatementSummary.OptionsView.ShowFooter = True
        Me.grdvStatementSummary.OptionsView.ShowGroupPanel = False
        '
        'colEmpName
        '
        Me.colEmpName.Caption = "Employee"
        Me.colEmpName.FieldName = "EmployeeName"
        Me.colEmpName.Name = "colEmpName"
        Me.colEmpName.Visible = True
        Me.colEmpName.VisibleIndex = 0
        Me.colEmpName.Width = 232
        '
        'colOUName
        '
        Me.colOUName.Caption = "Org. Unit"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.Name = "colOUName"
        Me.colOUName.Visible = True
        Me.colOUName.VisibleIndex = 1
        Me.colOUName.Width = 128
        '
        'colPositionName
        '
        Me.colPositionName.Caption = "Position"
        Me.colPositionName.FieldName = "PositionName"
        Me.colPositionName.Name = "colPositionName"
        Me.colPositionName.Visible = True
        Me.colPositionName.VisibleIndex = 2
        Me.colPositionName.Width = 125
        '
        'colEarning
        '
        Me.colEarning.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEarning.AppearanceCell.Options.UseFont = True
        Me.colEarning.Caption = "Earning"
        Me.colEarning.FieldName = "Earning"
        Me.colEarning.Name = "colEarning"
        Me.colEarning.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Earning", "SUM={0:0.##}")})
        Me.colEarning.Visible = True
        Me.colEarning.VisibleIndex = 3
        Me.colEarning.Width = 78
        '
        'colDeduction
        '
        Me.colDeduction.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDeduction.AppearanceCell.Options.UseFont = True
        Me.colDeduction.Caption = "Deduction"
        Me.colDeduction.FieldName = "Deduction"
        Me.colDeduction.Name = "colDeduction"
        Me.colDeduction.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Deduction", "SUM={0:0.##}")})
        Me.colDeduction.Visible = True
        Me.colDeduction.VisibleIndex = 4
        Me.colDeduction.Width = 78
        '
        'colBalance
        '
        Me.colBalance.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colBalance.AppearanceCell.Options.UseFont = True
        Me.colBalance.Caption = "Balance"
        Me.colBalance.FieldName = "StatementBalance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "StatementBalance", "SUM={0:0.##}")})
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 5
        Me.colBalance.Width = 95
        '
        'PayrollReportsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 415)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "PayrollReportsFrm"
        Me.Text = "Payroll Reports"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabSponsoredDischarged.ResumeLayout(False)
        CType(Me.grdBankLetter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvBankLetter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOutstandingBalances.ResumeLayout(False)
        Me.tabOutstandingBalances.PerformLayout()
        CType(Me.dtpToWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStatementSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvStatementSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabSponsoredDischarged As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdBankLetter As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvBankLetter As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRowNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBankCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWorkPermitSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabOutstandingBalances As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnRefreshEmployeeStatementSummary As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdStatementSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvStatementSummary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEarning As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeduction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpToWKMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFromWKMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnExportOutstandingBalances As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colOUName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPositionName As DevExpress.XtraGrid.Columns.GridColumn
End Class
