Partial Class MonthlyPayrollFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MonthlyPayrollFrm))
        Me.grdPayroll = New DevExpress.XtraGrid.GridControl()
        Me.grdvPayroll = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndSummary = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colWorkingDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalEarning = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalDeduction = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNetSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPaidAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRefundAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndEmployeeInformation = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colGrossBasicSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colContractTypeId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlContractType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colPolicy = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlPolicyId = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colCompanyLicenseName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlEmployeeStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colIsAbscent = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlIsAbscent = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imgIsAbscent = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colIsSponsored = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsHold = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsCash = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsSecured = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPositionName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOUName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPrimaryProject = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPrimaryJobRole = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblProgressStatus = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeneratePayroll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLock = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUnLock = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPostToHRPayments = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPostToOutstanding = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPostToGL = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStop = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUnPostAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStatistics = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.chkFreezeColumns = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowEmployeeInfo = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grdPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPolicyId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlEmployeeStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIsAbscent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgIsAbscent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFreezeColumns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowEmployeeInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPayroll
        '
        Me.grdPayroll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPayroll.Location = New System.Drawing.Point(3, 63)
        Me.grdPayroll.MainView = Me.grdvPayroll
        Me.grdPayroll.Name = "grdPayroll"
        Me.grdPayroll.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlContractType, Me.ddlIsAbscent, Me.ddlEmployeeStatus, Me.ddlPolicyId})
        Me.grdPayroll.Size = New System.Drawing.Size(1205, 430)
        Me.grdPayroll.TabIndex = 16
        Me.grdPayroll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPayroll})
        '
        'grdvPayroll
        '
        Me.grdvPayroll.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdvPayroll.Appearance.FocusedRow.Options.UseFont = True
        Me.grdvPayroll.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndSummary, Me.bndEmployeeInformation})
        Me.grdvPayroll.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeName, Me.colIsAbscent, Me.colWorkingDays, Me.colContractTypeId, Me.colPositionName, Me.colIdNumber, Me.colOUName, Me.colPrimaryProject, Me.colPrimaryJobRole, Me.colTotalEarning, Me.colTotalDeduction, Me.colNetSalary, Me.colPaidAmount, Me.colRefundAmount, Me.colBalance, Me.colIsHold, Me.colTag, Me.colEmployeeNo, Me.colStatusId, Me.colIsCash, Me.colIsSponsored, Me.colGrossBasicSalary, Me.colIsSecured, Me.colPolicy, Me.colCompanyLicenseName})
        Me.grdvPayroll.GridControl = Me.grdPayroll
        Me.grdvPayroll.Name = "grdvPayroll"
        Me.grdvPayroll.OptionsBehavior.Editable = False
        Me.grdvPayroll.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.grdvPayroll.OptionsDetail.EnableMasterViewMode = False
        Me.grdvPayroll.OptionsFind.AlwaysVisible = True
        Me.grdvPayroll.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvPayroll.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvPayroll.OptionsSelection.CheckBoxSelectorField = "IsSelected"
        Me.grdvPayroll.OptionsSelection.MultiSelect = True
        Me.grdvPayroll.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvPayroll.OptionsView.ColumnAutoWidth = False
        Me.grdvPayroll.OptionsView.ShowFooter = True
        Me.grdvPayroll.OptionsView.ShowGroupPanel = False
        '
        'bndSummary
        '
        Me.bndSummary.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndSummary.AppearanceHeader.Options.UseFont = True
        Me.bndSummary.Caption = "Payroll Summary"
        Me.bndSummary.Columns.Add(Me.colEmployeeNo)
        Me.bndSummary.Columns.Add(Me.colIdNumber)
        Me.bndSummary.Columns.Add(Me.colEmployeeName)
        Me.bndSummary.Columns.Add(Me.colWorkingDays)
        Me.bndSummary.Columns.Add(Me.colTotalEarning)
        Me.bndSummary.Columns.Add(Me.colTotalDeduction)
        Me.bndSummary.Columns.Add(Me.colNetSalary)
        Me.bndSummary.Columns.Add(Me.colPaidAmount)
        Me.bndSummary.Columns.Add(Me.colRefundAmount)
        Me.bndSummary.Columns.Add(Me.colBalance)
        Me.bndSummary.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.bndSummary.Name = "bndSummary"
        Me.bndSummary.VisibleIndex = 0
        Me.bndSummary.Width = 801
        '
        'colEmployeeNo
        '
        Me.colEmployeeNo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeNo.AppearanceCell.Options.UseFont = True
        Me.colEmployeeNo.Caption = "Emp. #"
        Me.colEmployeeNo.FieldName = "EmployeeNo"
        Me.colEmployeeNo.Name = "colEmployeeNo"
        Me.colEmployeeNo.OptionsColumn.AllowEdit = False
        Me.colEmployeeNo.Visible = True
        Me.colEmployeeNo.Width = 50
        '
        'colIdNumber
        '
        Me.colIdNumber.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colIdNumber.AppearanceCell.Options.UseFont = True
        Me.colIdNumber.Caption = "Civil Id"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.OptionsColumn.AllowEdit = False
        Me.colIdNumber.Visible = True
        Me.colIdNumber.Width = 97
        '
        'colEmployeeName
        '
        Me.colEmployeeName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeName.AppearanceCell.Options.UseFont = True
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.OptionsColumn.AllowEdit = False
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 177
        '
        'colWorkingDays
        '
        Me.colWorkingDays.AppearanceCell.Options.UseTextOptions = True
        Me.colWorkingDays.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colWorkingDays.AppearanceHeader.Options.UseTextOptions = True
        Me.colWorkingDays.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colWorkingDays.Caption = "Days"
        Me.colWorkingDays.FieldName = "WorkingDaysDisplay"
        Me.colWorkingDays.Name = "colWorkingDays"
        Me.colWorkingDays.OptionsColumn.AllowEdit = False
        Me.colWorkingDays.ToolTip = "Remaining Days of the Month"
        Me.colWorkingDays.Visible = True
        Me.colWorkingDays.Width = 40
        '
        'colTotalEarning
        '
        Me.colTotalEarning.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotalEarning.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.colTotalEarning.AppearanceCell.Options.UseFont = True
        Me.colTotalEarning.AppearanceCell.Options.UseForeColor = True
        Me.colTotalEarning.Caption = "T. Earning"
        Me.colTotalEarning.FieldName = "TotalEarning"
        Me.colTotalEarning.Name = "colTotalEarning"
        Me.colTotalEarning.OptionsColumn.AllowEdit = False
        Me.colTotalEarning.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalEarning", "SUM={0:0.##}")})
        Me.colTotalEarning.Visible = True
        Me.colTotalEarning.Width = 65
        '
        'colTotalDeduction
        '
        Me.colTotalDeduction.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotalDeduction.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.colTotalDeduction.AppearanceCell.Options.UseFont = True
        Me.colTotalDeduction.AppearanceCell.Options.UseForeColor = True
        Me.colTotalDeduction.Caption = "T. Deduction"
        Me.colTotalDeduction.FieldName = "TotalDeduction"
        Me.colTotalDeduction.Name = "colTotalDeduction"
        Me.colTotalDeduction.OptionsColumn.AllowEdit = False
        Me.colTotalDeduction.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalDeduction", "SUM={0:0.##}")})
        Me.colTotalDeduction.Visible = True
        Me.colTotalDeduction.Width = 71
        '
        'colNetSalary
        '
        Me.colNetSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colNetSalary.AppearanceCell.Options.UseFont = True
        Me.colNetSalary.Caption = "NET Salary"
        Me.colNetSalary.FieldName = "NetSalary"
        Me.colNetSalary.Name = "colNetSalary"
        Me.colNetSalary.OptionsColumn.AllowEdit = False
        Me.colNetSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetSalary", "SUM={0:0.##}")})
        Me.colNetSalary.Visible = True
        Me.colNetSalary.Width = 77
        '
        'colPaidAmount
        '
        Me.colPaidAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPaidAmount.AppearanceCell.Options.UseFont = True
        Me.colPaidAmount.Caption = "Paid"
        Me.colPaidAmount.FieldName = "PaidAmount"
        Me.colPaidAmount.Name = "colPaidAmount"
        Me.colPaidAmount.OptionsColumn.AllowEdit = False
        Me.colPaidAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PaidAmount", "SUM={0:0.##}")})
        Me.colPaidAmount.Visible = True
        Me.colPaidAmount.Width = 76
        '
        'colRefundAmount
        '
        Me.colRefundAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRefundAmount.AppearanceCell.Options.UseFont = True
        Me.colRefundAmount.Caption = "Refunded"
        Me.colRefundAmount.FieldName = "RefundedAmount"
        Me.colRefundAmount.Name = "colRefundAmount"
        Me.colRefundAmount.OptionsColumn.AllowEdit = False
        Me.colRefundAmount.Visible = True
        Me.colRefundAmount.Width = 60
        '
        'colBalance
        '
        Me.colBalance.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colBalance.AppearanceCell.Options.UseFont = True
        Me.colBalance.Caption = "Balance"
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowEdit = False
        Me.colBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Balance", "SUM={0:0.##}")})
        Me.colBalance.Visible = True
        Me.colBalance.Width = 88
        '
        'bndEmployeeInformation
        '
        Me.bndEmployeeInformation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndEmployeeInformation.AppearanceHeader.Options.UseFont = True
        Me.bndEmployeeInformation.Caption = "Employee Information"
        Me.bndEmployeeInformation.Columns.Add(Me.colGrossBasicSalary)
        Me.bndEmployeeInformation.Columns.Add(Me.colContractTypeId)
        Me.bndEmployeeInformation.Columns.Add(Me.colPolicy)
        Me.bndEmployeeInformation.Columns.Add(Me.colCompanyLicenseName)
        Me.bndEmployeeInformation.Columns.Add(Me.colTag)
        Me.bndEmployeeInformation.Columns.Add(Me.colStatusId)
        Me.bndEmployeeInformation.Columns.Add(Me.colIsAbscent)
        Me.bndEmployeeInformation.Columns.Add(Me.colIsSponsored)
        Me.bndEmployeeInformation.Columns.Add(Me.colIsHold)
        Me.bndEmployeeInformation.Columns.Add(Me.colIsCash)
        Me.bndEmployeeInformation.Columns.Add(Me.colIsSecured)
        Me.bndEmployeeInformation.Columns.Add(Me.colPositionName)
        Me.bndEmployeeInformation.Columns.Add(Me.colOUName)
        Me.bndEmployeeInformation.Columns.Add(Me.colPrimaryProject)
        Me.bndEmployeeInformation.Columns.Add(Me.colPrimaryJobRole)
        Me.bndEmployeeInformation.Name = "bndEmployeeInformation"
        Me.bndEmployeeInformation.Visible = False
        Me.bndEmployeeInformation.VisibleIndex = -1
        Me.bndEmployeeInformation.Width = 1030
        '
        'colGrossBasicSalary
        '
        Me.colGrossBasicSalary.Caption = "G.B.Salary"
        Me.colGrossBasicSalary.FieldName = "GrossBasicSalary"
        Me.colGrossBasicSalary.Name = "colGrossBasicSalary"
        Me.colGrossBasicSalary.OptionsColumn.AllowEdit = False
        Me.colGrossBasicSalary.Visible = True
        '
        'colContractTypeId
        '
        Me.colContractTypeId.Caption = "Contract Type"
        Me.colContractTypeId.ColumnEdit = Me.ddlContractType
        Me.colContractTypeId.FieldName = "ContractTypeId"
        Me.colContractTypeId.Name = "colContractTypeId"
        Me.colContractTypeId.OptionsColumn.AllowEdit = False
        Me.colContractTypeId.Visible = True
        Me.colContractTypeId.Width = 96
        '
        'ddlContractType
        '
        Me.ddlContractType.AutoHeight = False
        Me.ddlContractType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractType.Name = "ddlContractType"
        '
        'colPolicy
        '
        Me.colPolicy.Caption = "Monthly/Daily"
        Me.colPolicy.ColumnEdit = Me.ddlPolicyId
        Me.colPolicy.FieldName = "PolicyId"
        Me.colPolicy.Name = "colPolicy"
        Me.colPolicy.OptionsColumn.AllowEdit = False
        Me.colPolicy.Visible = True
        '
        'ddlPolicyId
        '
        Me.ddlPolicyId.AutoHeight = False
        Me.ddlPolicyId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPolicyId.Name = "ddlPolicyId"
        '
        'colCompanyLicenseName
        '
        Me.colCompanyLicenseName.Caption = "License"
        Me.colCompanyLicenseName.FieldName = "CompanyLicenseName"
        Me.colCompanyLicenseName.Name = "colCompanyLicenseName"
        Me.colCompanyLicenseName.Visible = True
        '
        'colTag
        '
        Me.colTag.Caption = "Tag"
        Me.colTag.FieldName = "Tag"
        Me.colTag.Name = "colTag"
        Me.colTag.OptionsColumn.AllowEdit = False
        Me.colTag.Visible = True
        Me.colTag.Width = 90
        '
        'colStatusId
        '
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.ColumnEdit = Me.ddlEmployeeStatus
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Name = "colStatusId"
        Me.colStatusId.OptionsColumn.AllowEdit = False
        Me.colStatusId.Visible = True
        '
        'ddlEmployeeStatus
        '
        Me.ddlEmployeeStatus.AutoHeight = False
        Me.ddlEmployeeStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlEmployeeStatus.Name = "ddlEmployeeStatus"
        '
        'colIsAbscent
        '
        Me.colIsAbscent.Caption = "Abs."
        Me.colIsAbscent.ColumnEdit = Me.ddlIsAbscent
        Me.colIsAbscent.FieldName = "IsAbscent"
        Me.colIsAbscent.Name = "colIsAbscent"
        Me.colIsAbscent.OptionsColumn.AllowEdit = False
        Me.colIsAbscent.Visible = True
        Me.colIsAbscent.Width = 30
        '
        'ddlIsAbscent
        '
        Me.ddlIsAbscent.AutoHeight = False
        Me.ddlIsAbscent.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIsAbscent.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, -1)})
        Me.ddlIsAbscent.Name = "ddlIsAbscent"
        Me.ddlIsAbscent.SmallImages = Me.imgIsAbscent
        '
        'imgIsAbscent
        '
        Me.imgIsAbscent.ImageStream = CType(resources.GetObject("imgIsAbscent.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgIsAbscent.InsertGalleryImage("hide_16x16.png", "images/actions/hide_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/hide_16x16.png"), 0)
        Me.imgIsAbscent.Images.SetKeyName(0, "hide_16x16.png")
        '
        'colIsSponsored
        '
        Me.colIsSponsored.Caption = "SPN"
        Me.colIsSponsored.FieldName = "IsSponsored"
        Me.colIsSponsored.Name = "colIsSponsored"
        Me.colIsSponsored.Visible = True
        Me.colIsSponsored.Width = 32
        '
        'colIsHold
        '
        Me.colIsHold.Caption = "Hold"
        Me.colIsHold.FieldName = "IsHold"
        Me.colIsHold.Name = "colIsHold"
        Me.colIsHold.OptionsColumn.AllowEdit = False
        Me.colIsHold.Visible = True
        Me.colIsHold.Width = 30
        '
        'colIsCash
        '
        Me.colIsCash.Caption = "Cash"
        Me.colIsCash.FieldName = "IsCash"
        Me.colIsCash.Name = "colIsCash"
        Me.colIsCash.OptionsColumn.AllowEdit = False
        Me.colIsCash.Visible = True
        Me.colIsCash.Width = 33
        '
        'colIsSecured
        '
        Me.colIsSecured.Caption = "Secured"
        Me.colIsSecured.FieldName = "IsSecured"
        Me.colIsSecured.Name = "colIsSecured"
        Me.colIsSecured.OptionsColumn.AllowEdit = False
        Me.colIsSecured.Visible = True
        Me.colIsSecured.Width = 48
        '
        'colPositionName
        '
        Me.colPositionName.Caption = "Position"
        Me.colPositionName.FieldName = "PositionName"
        Me.colPositionName.Name = "colPositionName"
        Me.colPositionName.OptionsColumn.AllowEdit = False
        Me.colPositionName.Visible = True
        Me.colPositionName.Width = 96
        '
        'colOUName
        '
        Me.colOUName.Caption = "Org. Unit"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.Name = "colOUName"
        Me.colOUName.OptionsColumn.AllowEdit = False
        Me.colOUName.Visible = True
        Me.colOUName.Width = 95
        '
        'colPrimaryProject
        '
        Me.colPrimaryProject.Caption = "Project"
        Me.colPrimaryProject.FieldName = "PrimaryProjectName"
        Me.colPrimaryProject.Name = "colPrimaryProject"
        Me.colPrimaryProject.OptionsColumn.AllowEdit = False
        Me.colPrimaryProject.Visible = True
        Me.colPrimaryProject.Width = 96
        '
        'colPrimaryJobRole
        '
        Me.colPrimaryJobRole.Caption = "Job Role"
        Me.colPrimaryJobRole.FieldName = "PrimaryJobRoleName"
        Me.colPrimaryJobRole.Name = "colPrimaryJobRole"
        Me.colPrimaryJobRole.OptionsColumn.AllowEdit = False
        Me.colPrimaryJobRole.Visible = True
        Me.colPrimaryJobRole.Width = 84
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(6, 40)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblMonth.TabIndex = 21
        Me.lblMonth.Text = "Month:"
        '
        'dtpWKMonth
        '
        Me.dtpWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpWKMonth.Location = New System.Drawing.Point(46, 37)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Size = New System.Drawing.Size(99, 20)
        Me.dtpWKMonth.TabIndex = 20
        '
        'prg
        '
        Me.prg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prg.Location = New System.Drawing.Point(964, 36)
        Me.prg.Name = "prg"
        Me.prg.Properties.ShowTitle = True
        Me.prg.Size = New System.Drawing.Size(244, 18)
        Me.prg.TabIndex = 32
        Me.prg.Visible = False
        '
        'lblProgressStatus
        '
        Me.lblProgressStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProgressStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProgressStatus.Appearance.Options.UseForeColor = True
        Me.lblProgressStatus.Appearance.Options.UseTextOptions = True
        Me.lblProgressStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblProgressStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProgressStatus.Location = New System.Drawing.Point(776, 37)
        Me.lblProgressStatus.Name = "lblProgressStatus"
        Me.lblProgressStatus.Size = New System.Drawing.Size(182, 16)
        Me.lblProgressStatus.TabIndex = 33
        Me.lblProgressStatus.Text = "Status"
        Me.lblProgressStatus.Visible = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.btnRefresh, Me.btnGeneratePayroll, Me.btnSave, Me.btnLock, Me.btnExport, Me.btnPostToGL, Me.btnUnLock, Me.btnPostToOutstanding, Me.btnStop, Me.btnUnPostAll, Me.btnPrintPreview, Me.btnPostToHRPayments, Me.btnStatistics})
        Me.BarManager1.MaxItemId = 20
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGeneratePayroll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnLock, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUnLock, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnExport, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPostToHRPayments), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPostToOutstanding, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPostToGL, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnStop, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUnPostAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnStatistics, "", False, True, False, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 2"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Show"
        Me.btnRefresh.Id = 7
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnGeneratePayroll
        '
        Me.btnGeneratePayroll.Caption = "Generate Payroll"
        Me.btnGeneratePayroll.Id = 8
        Me.btnGeneratePayroll.ImageOptions.SvgImage = CType(resources.GetObject("btnGeneratePayroll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGeneratePayroll.Name = "btnGeneratePayroll"
        Me.btnGeneratePayroll.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save Payroll"
        Me.btnSave.Id = 9
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.Name = "btnSave"
        '
        'btnLock
        '
        Me.btnLock.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnLock.Caption = "Lock Payroll Month"
        Me.btnLock.Id = 10
        Me.btnLock.ImageOptions.SvgImage = CType(resources.GetObject("btnLock.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLock.Name = "btnLock"
        '
        'btnUnLock
        '
        Me.btnUnLock.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnUnLock.Caption = "Un-Lock"
        Me.btnUnLock.Id = 13
        Me.btnUnLock.ImageOptions.SvgImage = CType(resources.GetObject("btnUnLock.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUnLock.Name = "btnUnLock"
        '
        'btnExport
        '
        Me.btnExport.Caption = "Export"
        Me.btnExport.Id = 11
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.Name = "btnExport"
        '
        'btnPostToHRPayments
        '
        Me.btnPostToHRPayments.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnPostToHRPayments.Caption = "Confirm Payments"
        Me.btnPostToHRPayments.Id = 18
        Me.btnPostToHRPayments.ImageOptions.SvgImage = CType(resources.GetObject("btnPostToHRPayments.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPostToHRPayments.Name = "btnPostToHRPayments"
        Me.btnPostToHRPayments.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPostToOutstanding
        '
        Me.btnPostToOutstanding.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnPostToOutstanding.Caption = "Post Outstanding Balances"
        Me.btnPostToOutstanding.Id = 14
        Me.btnPostToOutstanding.ImageOptions.SvgImage = CType(resources.GetObject("btnPostToOutstanding.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPostToOutstanding.Name = "btnPostToOutstanding"
        '
        'btnPostToGL
        '
        Me.btnPostToGL.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnPostToGL.Caption = "Post to GL"
        Me.btnPostToGL.Id = 12
        Me.btnPostToGL.ImageOptions.SvgImage = CType(resources.GetObject("btnPostToGL.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPostToGL.Name = "btnPostToGL"
        '
        'btnStop
        '
        Me.btnStop.Caption = "Stop"
        Me.btnStop.Id = 15
        Me.btnStop.ImageOptions.SvgImage = CType(resources.GetObject("btnStop.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnUnPostAll
        '
        Me.btnUnPostAll.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnUnPostAll.Caption = "Un-Post All"
        Me.btnUnPostAll.Id = 16
        Me.btnUnPostAll.ImageOptions.SvgImage = CType(resources.GetObject("btnUnPostAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUnPostAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnUnPostAll.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.btnUnPostAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUnPostAll.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnUnPostAll.Name = "btnUnPostAll"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Caption = "Print Preview"
        Me.btnPrintPreview.Id = 17
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnStatistics
        '
        Me.btnStatistics.Caption = "Statistics"
        Me.btnStatistics.Id = 19
        Me.btnStatistics.ImageOptions.SvgImage = CType(resources.GetObject("btnStatistics.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStatistics.Name = "btnStatistics"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1212, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 496)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1212, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 465)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1212, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 465)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Show"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Generate Payroll"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Save"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Lock"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Un-Lock"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Export"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Post to GL"
        Me.BarButtonItem7.Id = 6
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'chkFreezeColumns
        '
        Me.chkFreezeColumns.EditValue = True
        Me.chkFreezeColumns.Location = New System.Drawing.Point(151, 38)
        Me.chkFreezeColumns.MenuManager = Me.BarManager1
        Me.chkFreezeColumns.Name = "chkFreezeColumns"
        Me.chkFreezeColumns.Properties.Caption = "Freeze Columns"
        Me.chkFreezeColumns.Size = New System.Drawing.Size(96, 19)
        Me.chkFreezeColumns.TabIndex = 38
        '
        'chkShowEmployeeInfo
        '
        Me.chkShowEmployeeInfo.Location = New System.Drawing.Point(253, 37)
        Me.chkShowEmployeeInfo.MenuManager = Me.BarManager1
        Me.chkShowEmployeeInfo.Name = "chkShowEmployeeInfo"
        Me.chkShowEmployeeInfo.Properties.Caption = "Show Employee Info."
        Me.chkShowEmployeeInfo.Size = New System.Drawing.Size(126, 19)
        Me.chkShowEmployeeInfo.TabIndex = 43
        '
        'MonthlyPayrollFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1212, 496)
        Me.Controls.Add(Me.chkShowEmployeeInfo)
        Me.Controls.Add(Me.chkFreezeColumns)
        Me.Controls.Add(Me.lblProgressStatus)
        Me.Controls.Add(Me.prg)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.dtpWKMonth)
        Me.Controls.Add(Me.grdPayroll)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MonthlyPayrollFrm"
        Me.Text = "Monthly Payroll"
        CType(Me.grdPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPolicyId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlEmployeeStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIsAbscent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgIsAbscent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFreezeColumns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowEmployeeInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
