<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectsPayrollFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjectsPayrollFrm))
        Me.btnGeneratePayroll = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lblProject = New DevExpress.XtraEditors.LabelControl()
        Me.ddlProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.grdPayroll = New DevExpress.XtraGrid.GridControl()
        Me.grdvPayrollReport = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndProjectJobRole = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndAttendance = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAttQuantity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAttSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalAttSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndTarget = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTarQuantity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTarSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalTarSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndAchievement = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAchQuantity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAchSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalAchSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.bndMonthlySalary = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colMonthWorkDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMonthlySalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTotalMonthlySalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colNetSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlIsPosted = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.lblProgressStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPayrollReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIsPosted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGeneratePayroll
        '
        Me.btnGeneratePayroll.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnGeneratePayroll.ImageOptions.SvgImage = CType(resources.GetObject("btnGeneratePayroll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGeneratePayroll.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnGeneratePayroll.Location = New System.Drawing.Point(421, 9)
        Me.btnGeneratePayroll.Name = "btnGeneratePayroll"
        Me.btnGeneratePayroll.Size = New System.Drawing.Size(115, 23)
        Me.btnGeneratePayroll.TabIndex = 31
        Me.btnGeneratePayroll.Text = "Generate Payroll"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(273, 14)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblMonth.TabIndex = 30
        Me.lblMonth.Text = "Month:"
        '
        'dtpWKMonth
        '
        Me.dtpWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpWKMonth.Location = New System.Drawing.Point(316, 10)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpWKMonth.Size = New System.Drawing.Size(99, 20)
        Me.dtpWKMonth.TabIndex = 29
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(8, 14)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(38, 13)
        Me.lblProject.TabIndex = 33
        Me.lblProject.Text = "Project:"
        '
        'ddlProject
        '
        Me.ddlProject.Location = New System.Drawing.Point(67, 10)
        Me.ddlProject.Name = "ddlProject"
        Me.ddlProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlProject.Properties.NullText = ""
        Me.ddlProject.Properties.ShowHeader = False
        Me.ddlProject.Size = New System.Drawing.Size(185, 20)
        Me.ddlProject.TabIndex = 32
        '
        'prg
        '
        Me.prg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prg.Location = New System.Drawing.Point(628, 13)
        Me.prg.Name = "prg"
        Me.prg.Size = New System.Drawing.Size(427, 18)
        Me.prg.TabIndex = 34
        Me.prg.Visible = False
        '
        'grdPayroll
        '
        Me.grdPayroll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPayroll.Location = New System.Drawing.Point(5, 38)
        Me.grdPayroll.MainView = Me.grdvPayrollReport
        Me.grdPayroll.Name = "grdPayroll"
        Me.grdPayroll.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2, Me.ddlIsPosted})
        Me.grdPayroll.Size = New System.Drawing.Size(1050, 374)
        Me.grdPayroll.TabIndex = 36
        Me.grdPayroll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPayrollReport})
        '
        'grdvPayrollReport
        '
        Me.grdvPayrollReport.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.grdvPayrollReport.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdvPayrollReport.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndProjectJobRole, Me.bndAttendance, Me.bndTarget, Me.bndAchievement, Me.gridBand5, Me.gridBand7, Me.bndMonthlySalary, Me.gridBand6})
        Me.grdvPayrollReport.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeName, Me.colJobRoleName, Me.colAttQuantity, Me.colAttSalary, Me.colTotalAttSalary, Me.colTarQuantity, Me.colTarSalary, Me.colTotalTarSalary, Me.colAchQuantity, Me.colAchSalary, Me.colTotalAchSalary, Me.colNetSalary, Me.colMonthlySalary, Me.colMonthWorkDays, Me.colTotalMonthlySalary})
        Me.grdvPayrollReport.GridControl = Me.grdPayroll
        Me.grdvPayrollReport.Name = "grdvPayrollReport"
        Me.grdvPayrollReport.OptionsBehavior.Editable = False
        Me.grdvPayrollReport.OptionsFind.AlwaysVisible = True
        Me.grdvPayrollReport.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvPayrollReport.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdvPayrollReport.OptionsView.ShowFooter = True
        Me.grdvPayrollReport.OptionsView.ShowGroupPanel = False
        '
        'bndProjectJobRole
        '
        Me.bndProjectJobRole.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndProjectJobRole.AppearanceHeader.Options.UseFont = True
        Me.bndProjectJobRole.Caption = "Project / Job Role"
        Me.bndProjectJobRole.Columns.Add(Me.colEmployeeName)
        Me.bndProjectJobRole.Columns.Add(Me.colJobRoleName)
        Me.bndProjectJobRole.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.bndProjectJobRole.Name = "bndProjectJobRole"
        Me.bndProjectJobRole.VisibleIndex = 0
        Me.bndProjectJobRole.Width = 183
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.OptionsColumn.AllowEdit = False
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 113
        '
        'colJobRoleName
        '
        Me.colJobRoleName.Caption = "Job Role"
        Me.colJobRoleName.FieldName = "JobRoleName"
        Me.colJobRoleName.Name = "colJobRoleName"
        Me.colJobRoleName.OptionsColumn.AllowEdit = False
        Me.colJobRoleName.Visible = True
        Me.colJobRoleName.Width = 70
        '
        'bndAttendance
        '
        Me.bndAttendance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndAttendance.AppearanceHeader.Options.UseFont = True
        Me.bndAttendance.AppearanceHeader.Options.UseTextOptions = True
        Me.bndAttendance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndAttendance.Caption = "Attendance"
        Me.bndAttendance.Columns.Add(Me.colAttQuantity)
        Me.bndAttendance.Columns.Add(Me.colAttSalary)
        Me.bndAttendance.Columns.Add(Me.colTotalAttSalary)
        Me.bndAttendance.Name = "bndAttendance"
        Me.bndAttendance.VisibleIndex = 1
        Me.bndAttendance.Width = 136
        '
        'colAttQuantity
        '
        Me.colAttQuantity.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colAttQuantity.AppearanceCell.Options.UseForeColor = True
        Me.colAttQuantity.Caption = "Count"
        Me.colAttQuantity.FieldName = "AttQuantity"
        Me.colAttQuantity.Name = "colAttQuantity"
        Me.colAttQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AttQuantity", "{0:0.###}")})
        Me.colAttQuantity.Visible = True
        Me.colAttQuantity.Width = 38
        '
        'colAttSalary
        '
        Me.colAttSalary.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colAttSalary.AppearanceCell.Options.UseForeColor = True
        Me.colAttSalary.Caption = "Salary"
        Me.colAttSalary.FieldName = "AttSalary"
        Me.colAttSalary.Name = "colAttSalary"
        Me.colAttSalary.Visible = True
        Me.colAttSalary.Width = 38
        '
        'colTotalAttSalary
        '
        Me.colTotalAttSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotalAttSalary.AppearanceCell.Options.UseFont = True
        Me.colTotalAttSalary.Caption = "Total"
        Me.colTotalAttSalary.FieldName = "TotalAttSalary"
        Me.colTotalAttSalary.Name = "colTotalAttSalary"
        Me.colTotalAttSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalAttSalary", "{0:0.###}")})
        Me.colTotalAttSalary.Visible = True
        Me.colTotalAttSalary.Width = 60
        '
        'bndTarget
        '
        Me.bndTarget.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndTarget.AppearanceHeader.Options.UseFont = True
        Me.bndTarget.AppearanceHeader.Options.UseTextOptions = True
        Me.bndTarget.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndTarget.Caption = "Target"
        Me.bndTarget.Columns.Add(Me.colTarQuantity)
        Me.bndTarget.Columns.Add(Me.colTarSalary)
        Me.bndTarget.Columns.Add(Me.colTotalTarSalary)
        Me.bndTarget.Name = "bndTarget"
        Me.bndTarget.VisibleIndex = 2
        Me.bndTarget.Width = 136
        '
        'colTarQuantity
        '
        Me.colTarQuantity.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colTarQuantity.AppearanceCell.Options.UseForeColor = True
        Me.colTarQuantity.Caption = "Count"
        Me.colTarQuantity.FieldName = "TarQuantity"
        Me.colTarQuantity.Name = "colTarQuantity"
        Me.colTarQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TarQuantity", "{0:0.###}")})
        Me.colTarQuantity.Visible = True
        Me.colTarQuantity.Width = 46
        '
        'colTarSalary
        '
        Me.colTarSalary.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colTarSalary.AppearanceCell.Options.UseForeColor = True
        Me.colTarSalary.Caption = "Salary"
        Me.colTarSalary.FieldName = "TarSalary"
        Me.colTarSalary.Name = "colTarSalary"
        Me.colTarSalary.Visible = True
        Me.colTarSalary.Width = 38
        '
        'colTotalTarSalary
        '
        Me.colTotalTarSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotalTarSalary.AppearanceCell.Options.UseFont = True
        Me.colTotalTarSalary.Caption = "Total"
        Me.colTotalTarSalary.FieldName = "TotalTarSalary"
        Me.colTotalTarSalary.Name = "colTotalTarSalary"
        Me.colTotalTarSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTarSalary", "{0:0.###}")})
        Me.colTotalTarSalary.Visible = True
        Me.colTotalTarSalary.Width = 52
        '
        'bndAchievement
        '
        Me.bndAchievement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndAchievement.AppearanceHeader.Options.UseFont = True
        Me.bndAchievement.AppearanceHeader.Options.UseTextOptions = True
        Me.bndAchievement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndAchievement.Caption = "Achievement"
        Me.bndAchievement.Columns.Add(Me.colAchQuantity)
        Me.bndAchievement.Columns.Add(Me.colAchSalary)
        Me.bndAchievement.Columns.Add(Me.colTotalAchSalary)
        Me.bndAchievement.Name = "bndAchievement"
        Me.bndAchievement.VisibleIndex = 3
        Me.bndAchievement.Width = 137
        '
        'colAchQuantity
        '
        Me.colAchQuantity.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colAchQuantity.AppearanceCell.Options.UseForeColor = True
        Me.colAchQuantity.Caption = "Count"
        Me.colAchQuantity.FieldName = "AchQuantity"
        Me.colAchQuantity.Name = "colAchQuantity"
        Me.colAchQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AchQuantity", "{0:0.###}")})
        Me.colAchQuantity.Visible = True
        Me.colAchQuantity.Width = 37
        '
        'colAchSalary
        '
        Me.colAchSalary.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colAchSalary.AppearanceCell.Options.UseForeColor = True
        Me.colAchSalary.Caption = "Salary"
        Me.colAchSalary.FieldName = "AchSalary"
        Me.colAchSalary.Name = "colAchSalary"
        Me.colAchSalary.Visible = True
        Me.colAchSalary.Width = 41
        '
        'colTotalAchSalary
        '
        Me.colTotalAchSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotalAchSalary.AppearanceCell.Options.UseFont = True
        Me.colTotalAchSalary.Caption = "Total"
        Me.colTotalAchSalary.FieldName = "TotalAchSalary"
        Me.colTotalAchSalary.Name = "colTotalAchSalary"
        Me.colTotalAchSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalAchSalary", "{0:0.###}")})
        Me.colTotalAchSalary.Visible = True
        Me.colTotalAchSalary.Width = 59
        '
        'gridBand5
        '
        Me.gridBand5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand5.AppearanceHeader.Options.UseFont = True
        Me.gridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand5.Caption = "Others"
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.Visible = False
        Me.gridBand5.VisibleIndex = -1
        Me.gridBand5.Width = 104
        '
        'gridBand7
        '
        Me.gridBand7.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand7.AppearanceHeader.Options.UseFont = True
        Me.gridBand7.Caption = "Fixed Salary"
        Me.gridBand7.Name = "gridBand7"
        Me.gridBand7.Visible = False
        Me.gridBand7.VisibleIndex = -1
        Me.gridBand7.Width = 63
        '
        'bndMonthlySalary
        '
        Me.bndMonthlySalary.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndMonthlySalary.AppearanceHeader.Options.UseFont = True
        Me.bndMonthlySalary.Caption = "Monthly Salary"
        Me.bndMonthlySalary.Columns.Add(Me.colMonthWorkDays)
        Me.bndMonthlySalary.Columns.Add(Me.colMonthlySalary)
        Me.bndMonthlySalary.Columns.Add(Me.colTotalMonthlySalary)
        Me.bndMonthlySalary.Name = "bndMonthlySalary"
        Me.bndMonthlySalary.VisibleIndex = 4
        Me.bndMonthlySalary.Width = 166
        '
        'colMonthWorkDays
        '
        Me.colMonthWorkDays.Caption = "Cal. Days"
        Me.colMonthWorkDays.FieldName = "MonthWorkDays"
        Me.colMonthWorkDays.Name = "colMonthWorkDays"
        Me.colMonthWorkDays.Visible = True
        Me.colMonthWorkDays.Width = 58
        '
        'colMonthlySalary
        '
        Me.colMonthlySalary.Caption = "Salary"
        Me.colMonthlySalary.FieldName = "MonthlySalary"
        Me.colMonthlySalary.Name = "colMonthlySalary"
        Me.colMonthlySalary.Visible = True
        Me.colMonthlySalary.Width = 52
        '
        'colTotalMonthlySalary
        '
        Me.colTotalMonthlySalary.Caption = "Total"
        Me.colTotalMonthlySalary.FieldName = "TotalMonthlySalary"
        Me.colTotalMonthlySalary.Name = "colTotalMonthlySalary"
        Me.colTotalMonthlySalary.Visible = True
        Me.colTotalMonthlySalary.Width = 56
        '
        'gridBand6
        '
        Me.gridBand6.Columns.Add(Me.colNetSalary)
        Me.gridBand6.Name = "gridBand6"
        Me.gridBand6.VisibleIndex = 5
        Me.gridBand6.Width = 63
        '
        'colNetSalary
        '
        Me.colNetSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.colNetSalary.AppearanceCell.Options.UseFont = True
        Me.colNetSalary.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colNetSalary.AppearanceHeader.Options.UseFont = True
        Me.colNetSalary.Caption = "Net Salary"
        Me.colNetSalary.FieldName = "NetSalary"
        Me.colNetSalary.Name = "colNetSalary"
        Me.colNetSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetSalary", "{0:0.##}")})
        Me.colNetSalary.Visible = True
        Me.colNetSalary.Width = 63
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        '
        'ddlIsPosted
        '
        Me.ddlIsPosted.AutoHeight = False
        Me.ddlIsPosted.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIsPosted.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0)})
        Me.ddlIsPosted.Name = "ddlIsPosted"
        '
        'lblProgressStatus
        '
        Me.lblProgressStatus.Location = New System.Drawing.Point(630, -1)
        Me.lblProgressStatus.Name = "lblProgressStatus"
        Me.lblProgressStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblProgressStatus.TabIndex = 37
        Me.lblProgressStatus.Text = "Project:"
        Me.lblProgressStatus.Visible = False
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(542, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(80, 23)
        Me.btnExport.TabIndex = 38
        Me.btnExport.Text = "Export..."
        '
        'ProjectsPayrollFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 416)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.lblProgressStatus)
        Me.Controls.Add(Me.grdPayroll)
        Me.Controls.Add(Me.prg)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.ddlProject)
        Me.Controls.Add(Me.btnGeneratePayroll)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.dtpWKMonth)
        Me.Name = "ProjectsPayrollFrm"
        Me.Text = "Projects Payroll"
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPayrollReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIsPosted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGeneratePayroll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpWKMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblProject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents grdPayroll As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPayrollReport As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents bndProjectJobRole As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRoleName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndAttendance As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAttQuantity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAttSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTotalAttSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndTarget As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colTarQuantity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTarSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTotalTarSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndAchievement As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAchQuantity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAchSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTotalAchSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndMonthlySalary As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colMonthWorkDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMonthlySalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTotalMonthlySalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colNetSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlIsPosted As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblProgressStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
End Class
