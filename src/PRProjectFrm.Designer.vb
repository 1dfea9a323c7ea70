<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRProjectFrm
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblLCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaybackDays = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxSalaryDeductionPerc = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalesInsuranceRequired = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.grdProjectJobRole = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndJobRole = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colJobRoleName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeesCount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMonthlySalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndAttendance = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colDefaultAttendanceStatusId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlAttendanceStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAttendanceSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndTarget = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colDefaultTargetValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTargetReq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTargetSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndAchievement = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAchievementSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtHeadOfMonth = New DevExpress.XtraEditors.SpinEdit()
        Me.lblHeadOfMonth = New DevExpress.XtraEditors.LabelControl()
        Me.lblProjectName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.tabEmployees = New DevExpress.XtraTab.XtraTabPage()
        Me.PREmployeeJobRoleCtl1 = New LORSAZO.PREmployeeJobRoleCtl()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.DimensionsCtrl1 = New LORSAZO.DimensionsCtrl()
        Me.tabSecurity = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.chkMustAssignEmployeeToJobRole = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPaybackDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxSalaryDeductionPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesInsuranceRequired.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProjectJobRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeadOfMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEmployees.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        Me.tabSecurity.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMustAssignEmployeeToJobRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(739, 525)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabEmployees, Me.tabDimensions, Me.tabSecurity})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkMustAssignEmployeeToJobRole)
        Me.tabGeneral.Controls.Add(Me.GroupControl1)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.grdProjectJobRole)
        Me.tabGeneral.Controls.Add(Me.txtHeadOfMonth)
        Me.tabGeneral.Controls.Add(Me.lblHeadOfMonth)
        Me.tabGeneral.Controls.Add(Me.lblProjectName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(733, 497)
        Me.tabGeneral.Text = "General"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.lblLCurrency)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtPaybackDays)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtMaxSalaryDeductionPerc)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtSalesInsuranceRequired)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(482, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(246, 103)
        Me.GroupControl1.TabIndex = 32
        Me.GroupControl1.Text = "Sales Insurance"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(206, 57)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl5.TabIndex = 38
        Me.LabelControl5.Text = "%"
        '
        'lblLCurrency
        '
        Me.lblLCurrency.Location = New System.Drawing.Point(206, 30)
        Me.lblLCurrency.Name = "lblLCurrency"
        Me.lblLCurrency.Size = New System.Drawing.Size(16, 13)
        Me.lblLCurrency.TabIndex = 37
        Me.lblLCurrency.Text = "L.C"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(206, 80)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl4.TabIndex = 36
        Me.LabelControl4.Text = "days"
        '
        'txtPaybackDays
        '
        Me.txtPaybackDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaybackDays.Location = New System.Drawing.Point(138, 78)
        Me.txtPaybackDays.Name = "txtPaybackDays"
        Me.txtPaybackDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPaybackDays.Size = New System.Drawing.Size(62, 20)
        Me.txtPaybackDays.TabIndex = 35
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl3.TabIndex = 34
        Me.LabelControl3.Text = "Payback After:"
        '
        'txtMaxSalaryDeductionPerc
        '
        Me.txtMaxSalaryDeductionPerc.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMaxSalaryDeductionPerc.Location = New System.Drawing.Point(138, 52)
        Me.txtMaxSalaryDeductionPerc.Name = "txtMaxSalaryDeductionPerc"
        Me.txtMaxSalaryDeductionPerc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMaxSalaryDeductionPerc.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtMaxSalaryDeductionPerc.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxSalaryDeductionPerc.TabIndex = 33
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl2.TabIndex = 32
        Me.LabelControl2.Text = "Max. Salary Deduction:"
        '
        'txtSalesInsuranceRequired
        '
        Me.txtSalesInsuranceRequired.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSalesInsuranceRequired.Location = New System.Drawing.Point(138, 26)
        Me.txtSalesInsuranceRequired.Name = "txtSalesInsuranceRequired"
        Me.txtSalesInsuranceRequired.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSalesInsuranceRequired.Size = New System.Drawing.Size(62, 20)
        Me.txtSalesInsuranceRequired.TabIndex = 31
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = "Amount:"
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(167, 89)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(70, 19)
        Me.chkIsActive.TabIndex = 29
        '
        'grdProjectJobRole
        '
        Me.grdProjectJobRole.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProjectJobRole.Location = New System.Drawing.Point(5, 114)
        Me.grdProjectJobRole.MainView = Me.grdView
        Me.grdProjectJobRole.Name = "grdProjectJobRole"
        Me.grdProjectJobRole.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttendanceStatus})
        Me.grdProjectJobRole.Size = New System.Drawing.Size(723, 378)
        Me.grdProjectJobRole.TabIndex = 0
        Me.grdProjectJobRole.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndJobRole, Me.bndAttendance, Me.bndTarget, Me.bndAchievement})
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colJobRoleName, Me.colEmployeesCount, Me.colTargetReq, Me.colTargetSalary, Me.colAttendanceSalary, Me.colAchievementSalary, Me.colMonthlySalary, Me.colDefaultAttendanceStatusId, Me.colDefaultTargetValue})
        Me.grdView.GridControl = Me.grdProjectJobRole
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'bndJobRole
        '
        Me.bndJobRole.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndJobRole.AppearanceHeader.Options.UseFont = True
        Me.bndJobRole.Caption = "Job Role"
        Me.bndJobRole.Columns.Add(Me.colJobRoleName)
        Me.bndJobRole.Columns.Add(Me.colEmployeesCount)
        Me.bndJobRole.Columns.Add(Me.colMonthlySalary)
        Me.bndJobRole.Name = "bndJobRole"
        Me.bndJobRole.VisibleIndex = 0
        Me.bndJobRole.Width = 307
        '
        'colJobRoleName
        '
        Me.colJobRoleName.Caption = "Job Role"
        Me.colJobRoleName.FieldName = "JobRoleName"
        Me.colJobRoleName.Name = "colJobRoleName"
        Me.colJobRoleName.OptionsColumn.AllowEdit = False
        Me.colJobRoleName.Visible = True
        Me.colJobRoleName.Width = 160
        '
        'colEmployeesCount
        '
        Me.colEmployeesCount.Caption = "Count"
        Me.colEmployeesCount.FieldName = "EmployeesCount"
        Me.colEmployeesCount.Name = "colEmployeesCount"
        Me.colEmployeesCount.OptionsColumn.AllowEdit = False
        Me.colEmployeesCount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EmployeesCount", "{0:0.##}")})
        Me.colEmployeesCount.Visible = True
        Me.colEmployeesCount.Width = 57
        '
        'colMonthlySalary
        '
        Me.colMonthlySalary.Caption = "Monthly Salary"
        Me.colMonthlySalary.FieldName = "MonthlySalary"
        Me.colMonthlySalary.Name = "colMonthlySalary"
        Me.colMonthlySalary.Visible = True
        Me.colMonthlySalary.Width = 90
        '
        'bndAttendance
        '
        Me.bndAttendance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndAttendance.AppearanceHeader.Options.UseFont = True
        Me.bndAttendance.Caption = "Attendance"
        Me.bndAttendance.Columns.Add(Me.colDefaultAttendanceStatusId)
        Me.bndAttendance.Columns.Add(Me.colAttendanceSalary)
        Me.bndAttendance.Name = "bndAttendance"
        Me.bndAttendance.VisibleIndex = 1
        Me.bndAttendance.Width = 139
        '
        'colDefaultAttendanceStatusId
        '
        Me.colDefaultAttendanceStatusId.Caption = "Default"
        Me.colDefaultAttendanceStatusId.ColumnEdit = Me.ddlAttendanceStatus
        Me.colDefaultAttendanceStatusId.FieldName = "DefaultAttStatusId"
        Me.colDefaultAttendanceStatusId.Name = "colDefaultAttendanceStatusId"
        Me.colDefaultAttendanceStatusId.Visible = True
        Me.colDefaultAttendanceStatusId.Width = 59
        '
        'ddlAttendanceStatus
        '
        Me.ddlAttendanceStatus.AutoHeight = False
        Me.ddlAttendanceStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAttendanceStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup")})
        Me.ddlAttendanceStatus.Name = "ddlAttendanceStatus"
        Me.ddlAttendanceStatus.NullText = ""
        Me.ddlAttendanceStatus.ShowFooter = False
        Me.ddlAttendanceStatus.ShowHeader = False
        Me.ddlAttendanceStatus.ShowLines = False
        '
        'colAttendanceSalary
        '
        Me.colAttendanceSalary.Caption = "Unit Salary"
        Me.colAttendanceSalary.FieldName = "AttSalary"
        Me.colAttendanceSalary.Name = "colAttendanceSalary"
        Me.colAttendanceSalary.Visible = True
        Me.colAttendanceSalary.Width = 80
        '
        'bndTarget
        '
        Me.bndTarget.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndTarget.AppearanceHeader.Options.UseFont = True
        Me.bndTarget.Caption = "Target"
        Me.bndTarget.Columns.Add(Me.colDefaultTargetValue)
        Me.bndTarget.Columns.Add(Me.colTargetReq)
        Me.bndTarget.Columns.Add(Me.colTargetSalary)
        Me.bndTarget.Name = "bndTarget"
        Me.bndTarget.VisibleIndex = 2
        Me.bndTarget.Width = 169
        '
        'colDefaultTargetValue
        '
        Me.colDefaultTargetValue.Caption = "Default"
        Me.colDefaultTargetValue.FieldName = "DefaultTarQuantity"
        Me.colDefaultTargetValue.Name = "colDefaultTargetValue"
        Me.colDefaultTargetValue.Visible = True
        Me.colDefaultTargetValue.Width = 48
        '
        'colTargetReq
        '
        Me.colTargetReq.Caption = "Target"
        Me.colTargetReq.FieldName = "TarReq"
        Me.colTargetReq.Name = "colTargetReq"
        Me.colTargetReq.Visible = True
        Me.colTargetReq.Width = 47
        '
        'colTargetSalary
        '
        Me.colTargetSalary.Caption = "Unit Salary"
        Me.colTargetSalary.FieldName = "TarSalary"
        Me.colTargetSalary.Name = "colTargetSalary"
        Me.colTargetSalary.Visible = True
        Me.colTargetSalary.Width = 74
        '
        'bndAchievement
        '
        Me.bndAchievement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndAchievement.AppearanceHeader.Options.UseFont = True
        Me.bndAchievement.Caption = "Achievements"
        Me.bndAchievement.Columns.Add(Me.colAchievementSalary)
        Me.bndAchievement.Name = "bndAchievement"
        Me.bndAchievement.VisibleIndex = 3
        Me.bndAchievement.Width = 90
        '
        'colAchievementSalary
        '
        Me.colAchievementSalary.Caption = "Unit Salary"
        Me.colAchievementSalary.FieldName = "AchSalary"
        Me.colAchievementSalary.Name = "colAchievementSalary"
        Me.colAchievementSalary.Visible = True
        Me.colAchievementSalary.Width = 90
        '
        'txtHeadOfMonth
        '
        Me.txtHeadOfMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHeadOfMonth.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtHeadOfMonth.Location = New System.Drawing.Point(99, 61)
        Me.txtHeadOfMonth.Name = "txtHeadOfMonth"
        Me.txtHeadOfMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHeadOfMonth.Properties.MaxValue = New Decimal(New Integer() {28, 0, 0, 0})
        Me.txtHeadOfMonth.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtHeadOfMonth.Size = New System.Drawing.Size(62, 20)
        Me.txtHeadOfMonth.TabIndex = 28
        '
        'lblHeadOfMonth
        '
        Me.lblHeadOfMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeadOfMonth.Location = New System.Drawing.Point(9, 64)
        Me.lblHeadOfMonth.Name = "lblHeadOfMonth"
        Me.lblHeadOfMonth.Size = New System.Drawing.Size(75, 13)
        Me.lblHeadOfMonth.TabIndex = 12
        Me.lblHeadOfMonth.Text = "Head of Month:"
        '
        'lblProjectName
        '
        Me.lblProjectName.Location = New System.Drawing.Point(9, 34)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(68, 13)
        Me.lblProjectName.TabIndex = 12
        Me.lblProjectName.Text = "Project Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(99, 31)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(306, 20)
        Me.txtName.TabIndex = 1
        '
        'tabEmployees
        '
        Me.tabEmployees.Controls.Add(Me.PREmployeeJobRoleCtl1)
        Me.tabEmployees.Name = "tabEmployees"
        Me.tabEmployees.Size = New System.Drawing.Size(733, 497)
        Me.tabEmployees.Text = "Employees"
        '
        'PREmployeeJobRoleCtl1
        '
        Me.PREmployeeJobRoleCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PREmployeeJobRoleCtl1.Location = New System.Drawing.Point(0, 0)
        Me.PREmployeeJobRoleCtl1.Name = "PREmployeeJobRoleCtl1"
        Me.PREmployeeJobRoleCtl1.ReferId = -2
        Me.PREmployeeJobRoleCtl1.ReferType = LORSAZO.PREmployeeJobRoleCtl.RefType.Project
        Me.PREmployeeJobRoleCtl1.Size = New System.Drawing.Size(733, 497)
        Me.PREmployeeJobRoleCtl1.TabIndex = 1
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.DimensionsCtrl1)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(733, 497)
        Me.tabDimensions.Text = "Dimensions"
        '
        'DimensionsCtrl1
        '
        Me.DimensionsCtrl1.AllowAddNew = False
        Me.DimensionsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DimensionsCtrl1.IsReadOnly = False
        Me.DimensionsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCtrl1.Name = "DimensionsCtrl1"
        Me.DimensionsCtrl1.Size = New System.Drawing.Size(733, 497)
        Me.DimensionsCtrl1.TabIndex = 14
        Me.DimensionsCtrl1.WithPerc = False
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.AccessCtl1)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Size = New System.Drawing.Size(733, 497)
        Me.tabSecurity.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "hrPRProject"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(733, 497)
        Me.AccessCtl1.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(746, 588)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'chkMustAssignEmployeeToJobRole
        '
        Me.chkMustAssignEmployeeToJobRole.EditValue = True
        Me.chkMustAssignEmployeeToJobRole.Location = New System.Drawing.Point(167, 62)
        Me.chkMustAssignEmployeeToJobRole.Name = "chkMustAssignEmployeeToJobRole"
        Me.chkMustAssignEmployeeToJobRole.Properties.Caption = "Must Assign Employee To Job Role"
        Me.chkMustAssignEmployeeToJobRole.Size = New System.Drawing.Size(238, 19)
        Me.chkMustAssignEmployeeToJobRole.TabIndex = 33
        '
        'PRProjectFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 588)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PRProjectFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPaybackDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxSalaryDeductionPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesInsuranceRequired.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProjectJobRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeadOfMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEmployees.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        Me.tabSecurity.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMustAssignEmployeeToJobRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProjectName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblHeadOfMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHeadOfMonth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents tabEmployees As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PREmployeeJobRoleCtl1 As PREmployeeJobRoleCtl
    Friend WithEvents tabSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As AccessCtl
    Friend WithEvents grdProjectJobRole As DevExpress.XtraGrid.GridControl
    Friend WithEvents ddlAttendanceStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents bndJobRole As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colJobRoleName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEmployeesCount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMonthlySalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndAttendance As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colDefaultAttendanceStatusId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAttendanceSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndTarget As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colDefaultTargetValue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTargetReq As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTargetSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndAchievement As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAchievementSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DimensionsCtrl1 As DimensionsCtrl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPaybackDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaxSalaryDeductionPerc As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesInsuranceRequired As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkMustAssignEmployeeToJobRole As DevExpress.XtraEditors.CheckEdit
End Class
