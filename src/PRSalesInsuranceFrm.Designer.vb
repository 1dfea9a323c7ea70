<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRSalesInsuranceFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRSalesInsuranceFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colHasError = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grdSalesIncentives = New DevExpress.XtraGrid.GridControl()
        Me.grdvSalesIncentives = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSalesIncentiveCaption = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsAssociated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsAssociated = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colProjectName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRole = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJoiningDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEndDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colRequired = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPreviousPeriod = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRemaining = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCurrentMonthIncentive = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCurrentMonthSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSalaryDeductionPerc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCurrentMonthSalaryDeduction = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCurrentMonthDeduction = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCurrentMonthPayment = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlPDType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dtpPayrollMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.grdSalesIncentives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvSalesIncentives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsAssociated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayrollMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayrollMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colHasError
        '
        Me.colHasError.Caption = "Has Error"
        Me.colHasError.FieldName = "HasError"
        Me.colHasError.Name = "colHasError"
        Me.colHasError.Width = 76
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(1010, 572)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnExport)
        Me.tabGeneral.Controls.Add(Me.grdSalesIncentives)
        Me.tabGeneral.Controls.Add(Me.btnCalculate)
        Me.tabGeneral.Controls.Add(Me.grdData)
        Me.tabGeneral.Controls.Add(Me.dtpPayrollMonth)
        Me.tabGeneral.Controls.Add(Me.lblMonth)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(1004, 544)
        Me.tabGeneral.Text = "General"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.Location = New System.Drawing.Point(906, 12)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(93, 74)
        Me.btnExport.TabIndex = 46
        Me.btnExport.Text = "Export"
        '
        'grdSalesIncentives
        '
        Me.grdSalesIncentives.Location = New System.Drawing.Point(187, 12)
        Me.grdSalesIncentives.MainView = Me.grdvSalesIncentives
        Me.grdSalesIncentives.Name = "grdSalesIncentives"
        Me.grdSalesIncentives.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkIsAssociated})
        Me.grdSalesIncentives.Size = New System.Drawing.Size(363, 74)
        Me.grdSalesIncentives.TabIndex = 45
        Me.grdSalesIncentives.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSalesIncentives})
        '
        'grdvSalesIncentives
        '
        Me.grdvSalesIncentives.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSalesIncentiveCaption, Me.colIsAssociated})
        Me.grdvSalesIncentives.GridControl = Me.grdSalesIncentives
        Me.grdvSalesIncentives.Name = "grdvSalesIncentives"
        Me.grdvSalesIncentives.OptionsDetail.EnableMasterViewMode = False
        Me.grdvSalesIncentives.OptionsView.ShowColumnHeaders = False
        Me.grdvSalesIncentives.OptionsView.ShowGroupPanel = False
        Me.grdvSalesIncentives.OptionsView.ShowIndicator = False
        '
        'colSalesIncentiveCaption
        '
        Me.colSalesIncentiveCaption.Caption = "Sales Incentive"
        Me.colSalesIncentiveCaption.FieldName = "Note"
        Me.colSalesIncentiveCaption.Name = "colSalesIncentiveCaption"
        Me.colSalesIncentiveCaption.OptionsColumn.AllowEdit = False
        Me.colSalesIncentiveCaption.Visible = True
        Me.colSalesIncentiveCaption.VisibleIndex = 1
        '
        'colIsAssociated
        '
        Me.colIsAssociated.Caption = " "
        Me.colIsAssociated.ColumnEdit = Me.chkIsAssociated
        Me.colIsAssociated.FieldName = "IsAssociated"
        Me.colIsAssociated.MaxWidth = 25
        Me.colIsAssociated.Name = "colIsAssociated"
        Me.colIsAssociated.Visible = True
        Me.colIsAssociated.VisibleIndex = 0
        Me.colIsAssociated.Width = 25
        '
        'chkIsAssociated
        '
        Me.chkIsAssociated.AutoHeight = False
        Me.chkIsAssociated.Name = "chkIsAssociated"
        '
        'btnCalculate
        '
        Me.btnCalculate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCalculate.ImageOptions.SvgImage = CType(resources.GetObject("btnCalculate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCalculate.Location = New System.Drawing.Point(10, 33)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(171, 53)
        Me.btnCalculate.TabIndex = 44
        Me.btnCalculate.Text = "Calculate"
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(6, 92)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPDType})
        Me.grdData.Size = New System.Drawing.Size(993, 449)
        Me.grdData.TabIndex = 43
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3})
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colIdNumber, Me.colEmployeeName, Me.colJobRole, Me.colCurrentMonthIncentive, Me.colHasError, Me.colNote, Me.colProjectName, Me.colRequired, Me.colPreviousPeriod, Me.colCurrentMonthSalary, Me.colSalaryDeductionPerc, Me.colCurrentMonthSalaryDeduction, Me.colCurrentMonthDeduction, Me.colCurrentMonthPayment, Me.colRemaining, Me.colJoiningDate, Me.colEndDate})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colHasError
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvData.FormatRules.Add(GridFormatRule1)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Employee Info"
        Me.GridBand1.Columns.Add(Me.colEmployeeName)
        Me.GridBand1.Columns.Add(Me.colIdNumber)
        Me.GridBand1.Columns.Add(Me.colProjectName)
        Me.GridBand1.Columns.Add(Me.colJobRole)
        Me.GridBand1.Columns.Add(Me.colJoiningDate)
        Me.GridBand1.Columns.Add(Me.colEndDate)
        Me.GridBand1.Columns.Add(Me.colNote)
        Me.GridBand1.Columns.Add(Me.colHasError)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 498
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 106
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id #"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.Width = 55
        '
        'colProjectName
        '
        Me.colProjectName.Caption = "Project"
        Me.colProjectName.FieldName = "ProjectName"
        Me.colProjectName.Name = "colProjectName"
        Me.colProjectName.Visible = True
        Me.colProjectName.Width = 53
        '
        'colJobRole
        '
        Me.colJobRole.Caption = "Job Role"
        Me.colJobRole.FieldName = "JobRoleName"
        Me.colJobRole.Name = "colJobRole"
        Me.colJobRole.Visible = True
        Me.colJobRole.Width = 60
        '
        'colJoiningDate
        '
        Me.colJoiningDate.Caption = "Joining Date"
        Me.colJoiningDate.FieldName = "JoiningDate"
        Me.colJoiningDate.Name = "colJoiningDate"
        Me.colJoiningDate.Visible = True
        '
        'colEndDate
        '
        Me.colEndDate.Caption = "End Date"
        Me.colEndDate.FieldName = "EndDate"
        Me.colEndDate.Name = "colEndDate"
        Me.colEndDate.Visible = True
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.Width = 74
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Sales Insurance"
        Me.gridBand2.Columns.Add(Me.colRequired)
        Me.gridBand2.Columns.Add(Me.colPreviousPeriod)
        Me.gridBand2.Columns.Add(Me.colRemaining)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 235
        '
        'colRequired
        '
        Me.colRequired.Caption = "Required"
        Me.colRequired.FieldName = "Required"
        Me.colRequired.Name = "colRequired"
        Me.colRequired.Visible = True
        Me.colRequired.Width = 76
        '
        'colPreviousPeriod
        '
        Me.colPreviousPeriod.Caption = "Previous Period"
        Me.colPreviousPeriod.FieldName = "PreviousPeriod"
        Me.colPreviousPeriod.Name = "colPreviousPeriod"
        Me.colPreviousPeriod.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PreviousPeriod", "SUM={0:0.##}")})
        Me.colPreviousPeriod.Visible = True
        Me.colPreviousPeriod.Width = 87
        '
        'colRemaining
        '
        Me.colRemaining.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRemaining.AppearanceCell.Options.UseFont = True
        Me.colRemaining.Caption = "Remaining"
        Me.colRemaining.FieldName = "Remaining"
        Me.colRemaining.Name = "colRemaining"
        Me.colRemaining.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Remaining", "SUM={0:0.##}")})
        Me.colRemaining.Visible = True
        Me.colRemaining.Width = 72
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Current Month"
        Me.gridBand3.Columns.Add(Me.colCurrentMonthIncentive)
        Me.gridBand3.Columns.Add(Me.colCurrentMonthSalary)
        Me.gridBand3.Columns.Add(Me.colSalaryDeductionPerc)
        Me.gridBand3.Columns.Add(Me.colCurrentMonthSalaryDeduction)
        Me.gridBand3.Columns.Add(Me.colCurrentMonthDeduction)
        Me.gridBand3.Columns.Add(Me.colCurrentMonthPayment)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 2
        Me.gridBand3.Width = 467
        '
        'colCurrentMonthIncentive
        '
        Me.colCurrentMonthIncentive.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCurrentMonthIncentive.AppearanceCell.Options.UseFont = True
        Me.colCurrentMonthIncentive.Caption = "Incentives"
        Me.colCurrentMonthIncentive.FieldName = "CurrentMonthIncentive"
        Me.colCurrentMonthIncentive.Name = "colCurrentMonthIncentive"
        Me.colCurrentMonthIncentive.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentMonthIncentive", "SUM={0:0.##}")})
        Me.colCurrentMonthIncentive.Visible = True
        Me.colCurrentMonthIncentive.Width = 79
        '
        'colCurrentMonthSalary
        '
        Me.colCurrentMonthSalary.Caption = "Salary"
        Me.colCurrentMonthSalary.FieldName = "CurrentMonthSalary"
        Me.colCurrentMonthSalary.Name = "colCurrentMonthSalary"
        Me.colCurrentMonthSalary.Visible = True
        Me.colCurrentMonthSalary.Width = 60
        '
        'colSalaryDeductionPerc
        '
        Me.colSalaryDeductionPerc.Caption = "Max. Deduction %"
        Me.colSalaryDeductionPerc.FieldName = "SalaryDeductionPerc"
        Me.colSalaryDeductionPerc.Name = "colSalaryDeductionPerc"
        Me.colSalaryDeductionPerc.Visible = True
        Me.colSalaryDeductionPerc.Width = 99
        '
        'colCurrentMonthSalaryDeduction
        '
        Me.colCurrentMonthSalaryDeduction.Caption = "Salary Ded."
        Me.colCurrentMonthSalaryDeduction.FieldName = "CurrentMonthSalaryDeduction"
        Me.colCurrentMonthSalaryDeduction.Name = "colCurrentMonthSalaryDeduction"
        Me.colCurrentMonthSalaryDeduction.Visible = True
        '
        'colCurrentMonthDeduction
        '
        Me.colCurrentMonthDeduction.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCurrentMonthDeduction.AppearanceCell.Options.UseFont = True
        Me.colCurrentMonthDeduction.Caption = "Deduction"
        Me.colCurrentMonthDeduction.FieldName = "CurrentMonthDeduction"
        Me.colCurrentMonthDeduction.Name = "colCurrentMonthDeduction"
        Me.colCurrentMonthDeduction.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentMonthDeduction", "SUM={0:0.##}")})
        Me.colCurrentMonthDeduction.Visible = True
        Me.colCurrentMonthDeduction.Width = 72
        '
        'colCurrentMonthPayment
        '
        Me.colCurrentMonthPayment.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCurrentMonthPayment.AppearanceCell.Options.UseFont = True
        Me.colCurrentMonthPayment.Caption = "Payment"
        Me.colCurrentMonthPayment.FieldName = "CurrentMonthPayment"
        Me.colCurrentMonthPayment.Name = "colCurrentMonthPayment"
        Me.colCurrentMonthPayment.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentMonthPayment", "SUM={0:0.##}")})
        Me.colCurrentMonthPayment.Visible = True
        Me.colCurrentMonthPayment.Width = 82
        '
        'ddlPDType
        '
        Me.ddlPDType.AutoHeight = False
        Me.ddlPDType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPDType.Name = "ddlPDType"
        '
        'dtpPayrollMonth
        '
        Me.dtpPayrollMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpPayrollMonth.Location = New System.Drawing.Point(95, 10)
        Me.dtpPayrollMonth.Name = "dtpPayrollMonth"
        Me.dtpPayrollMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpPayrollMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayrollMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayrollMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpPayrollMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpPayrollMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpPayrollMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPayrollMonth.Properties.ShowToday = False
        Me.dtpPayrollMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPayrollMonth.Size = New System.Drawing.Size(86, 20)
        Me.dtpPayrollMonth.TabIndex = 38
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(10, 13)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(69, 13)
        Me.lblMonth.TabIndex = 35
        Me.lblMonth.Text = "Payroll Month:"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(556, 12)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(344, 75)
        Me.txtNote.TabIndex = 31
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = False
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = True
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(1020, 635)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = True
        '
        'PRSalesInsuranceFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 635)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "PRSalesInsuranceFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Insurance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.grdSalesIncentives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvSalesIncentives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsAssociated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayrollMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayrollMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPayrollMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents ddlPDType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnCalculate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colProjectName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRole As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colHasError As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRequired As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPreviousPeriod As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRemaining As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentMonthIncentive As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentMonthSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSalaryDeductionPerc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentMonthDeduction As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grdSalesIncentives As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSalesIncentives As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSalesIncentiveCaption As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsAssociated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIsAssociated As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCurrentMonthPayment As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentMonthSalaryDeduction As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colJoiningDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEndDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
