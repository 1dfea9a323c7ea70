Partial Class PolicyGeneralFrm

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' A plain layout of the controls the form's code declares: the general, leave and indemnity settings in their tabs.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl75PercPaid = New DevExpress.XtraEditors.LabelControl()
        Me.txtSickPaid100 = New DevExpress.XtraEditors.SpinEdit()
        Me.lbl100PercPaid = New DevExpress.XtraEditors.LabelControl()
        Me.lblHours = New DevExpress.XtraEditors.LabelControl()
        Me.txtShortLeaveHours = New DevExpress.XtraEditors.SpinEdit()
        Me.lblShortLeave = New DevExpress.XtraEditors.LabelControl()
        Me.grpWorkingDaysCalcMethod = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlWorkDaysCalendarCalcMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtWorkingDaysCalendarFixed = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFixedDays = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtLeaveDayDivisionBy = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpOpeningDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlImage = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ddlContractSubType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.tabLeaves = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.grdPolicyLeave = New DevExpress.XtraGrid.GridControl()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.tabIndemnity = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlADCalcMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtADFixedDays = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFixedDays3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinDaysToIncludePrevWorkingDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMinDaysToIncludePrevWorkingDays = New DevExpress.XtraEditors.LabelControl()
        Me.chkLeaveCanStartOrEndByWeekend = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProbationPeriodDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblProbationPeriodDays = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxAllowedNegativeLeaveBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colLeaveType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtNSSMinimumSalary = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNSSEmployeePerc = New DevExpress.XtraEditors.SpinEdit()
        Me.txtNSSCompanyPerc = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinBankTransfer = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMinBankTransfer = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxMonthlyDeductionPerc = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMaxMonthlyDed = New DevExpress.XtraEditors.LabelControl()
        Me.grpResignationInd = New DevExpress.XtraEditors.GroupControl()
        Me.grdResignation = New DevExpress.XtraGrid.GridControl()
        Me.grdvResignation = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFromYear2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtYear2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colToYear2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIndemnityPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtPerc = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grpFullInd = New DevExpress.XtraEditors.GroupControl()
        Me.grdIndemnity = New DevExpress.XtraGrid.GridControl()
        Me.grdvIndemnity = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFromYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtYear = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colToYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaysPerYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDays = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.lblMonths = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaximumIndemnityMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.lblIndemnityCeiling = New DevExpress.XtraEditors.LabelControl()
        Me.grpLeavePolicy = New DevExpress.XtraEditors.GroupControl()
        Me.txtAnnualLeaveDueDaysDischarge = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAnnualLeaveDueDaysDischarge = New DevExpress.XtraEditors.LabelControl()
        Me.chkAutoHoldOnDischarge = New DevExpress.XtraEditors.CheckEdit()
        Me.lblDays4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAutoHoldOnLeave = New DevExpress.XtraEditors.CheckEdit()
        Me.txtVacationForward = New DevExpress.XtraEditors.SpinEdit()
        Me.lblAnnualLeaveForward = New DevExpress.XtraEditors.LabelControl()
        Me.lblDays3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVacationBackward = New DevExpress.XtraEditors.SpinEdit()
        Me.lblAnnualLeaveBackward = New DevExpress.XtraEditors.LabelControl()
        Me.lblDays2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxAllowedVacationAccum = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMaxAccumulation = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnnualLeaveDueMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMonths2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAnnualLeavesDue = New DevExpress.XtraEditors.LabelControl()
        Me.lblDays5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnnualLeaveDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDays1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAnnualLeaves = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaternityDays = New DevExpress.XtraEditors.SpinEdit()
        Me.grpSickLeaves = New DevExpress.XtraEditors.GroupControl()
        Me.txtSickPaid0 = New DevExpress.XtraEditors.SpinEdit()
        Me.lbl0PercPaid = New DevExpress.XtraEditors.LabelControl()
        Me.txtSickPaid25 = New DevExpress.XtraEditors.SpinEdit()
        Me.lbl25PercPaid = New DevExpress.XtraEditors.LabelControl()
        Me.txtSickPaid50 = New DevExpress.XtraEditors.SpinEdit()
        Me.lbl50PercPaid = New DevExpress.XtraEditors.LabelControl()
        Me.txtSickPaid75 = New DevExpress.XtraEditors.SpinEdit()
        Me.colNeedsResume = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colResumeDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colResumeOutOfCountry = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colIncludesWeekEnd = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPayWeekEnd = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNWDWeekEnd = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colIncludesRestDay = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPayRestDay = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNWDRestDay = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colIncludesHoliday = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPayHoliday = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNWDHoliday = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtResignationNoticeMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.chkShowConflictWithColleagues = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWeekendOverridesUnpaid = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAutoHoldOnLeaveSalary = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncludeInAdvanceInPayroll = New DevExpress.XtraEditors.CheckEdit()
        Me.SvgImageBox1 = New DevExpress.XtraEditors.SvgImageBox()
        Me.chkAllowFutureLeaves = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowPastLeaves = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayASAPDays = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTerminationNoticeMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdPolicyLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResignation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvResignation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdIndemnity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvIndemnity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSickPaid100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShortLeaveHours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWorkDaysCalendarCalcMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWorkingDaysCalendarFixed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeaveDayDivisionBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOpeningDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractSubType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlADCalcMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADFixedDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinDaysToIncludePrevWorkingDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLeaveCanStartOrEndByWeekend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProbationPeriodDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxAllowedNegativeLeaveBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNSSMinimumSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNSSEmployeePerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNSSCompanyPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinBankTransfer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxMonthlyDeductionPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaximumIndemnityMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnnualLeaveDueDaysDischarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoHoldOnDischarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoHoldOnLeave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVacationForward.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVacationBackward.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxAllowedVacationAccum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnnualLeaveDueMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaternityDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSickPaid0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSickPaid25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSickPaid50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSickPaid75.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResignationNoticeMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowConflictWithColleagues.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWeekendOverridesUnpaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoHoldOnLeaveSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludeInAdvanceInPayroll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowFutureLeaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowPastLeaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayASAPDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminationNoticeMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Size = New System.Drawing.Size(1300, 697)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabLeaves, Me.tabIndemnity})
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Text = "General"
        Me.tabLeaves.Name = "tabLeaves"
        Me.tabLeaves.Text = "Leaves"
        Me.tabIndemnity.Name = "tabIndemnity"
        Me.tabIndemnity.Text = "Indemnity"
        Me.LabelControl12.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl12.Text = "Name"
        Me.txtName.Location = New System.Drawing.Point(185, 25)
        Me.txtName.Size = New System.Drawing.Size(130, 20)
        Me.LabelControl13.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl13.Text = "Opening Date"
        Me.dtpOpeningDate.Location = New System.Drawing.Point(185, 49)
        Me.dtpOpeningDate.Size = New System.Drawing.Size(130, 20)
        Me.LabelControl28.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl28.Text = "Contract Sub Type"
        Me.ddlContractSubType.Location = New System.Drawing.Point(185, 73)
        Me.ddlContractSubType.Size = New System.Drawing.Size(130, 20)
        Me.LabelControl9.Location = New System.Drawing.Point(8, 100)
        Me.LabelControl9.Text = "Image"
        Me.ddlImage.Location = New System.Drawing.Point(185, 97)
        Me.ddlImage.Size = New System.Drawing.Size(130, 20)
        Me.SvgImageBox1.Location = New System.Drawing.Point(185, 121)
        Me.SvgImageBox1.Size = New System.Drawing.Size(130, 20)
        Me.SvgImageBox1.Size = New System.Drawing.Size(32, 32)
        Me.GroupControl3.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl3.Size = New System.Drawing.Size(360, 153)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Text = "Group Control3"
        Me.GroupControl3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl12, Me.txtName, Me.LabelControl13, Me.dtpOpeningDate, Me.LabelControl28, Me.ddlContractSubType, Me.LabelControl9, Me.ddlImage, Me.SvgImageBox1})
        Me.tabGeneral.Controls.Add(Me.GroupControl3)
        Me.LabelControl1.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl1.Text = "N S S Company Perc"
        Me.txtNSSCompanyPerc.Location = New System.Drawing.Point(185, 25)
        Me.txtNSSCompanyPerc.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl2.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl2.Text = "N S S Employee Perc"
        Me.txtNSSEmployeePerc.Location = New System.Drawing.Point(185, 49)
        Me.txtNSSEmployeePerc.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl3.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl3.Text = ""
        Me.LabelControl4.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl4.Text = ""
        Me.LabelControl5.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl5.Text = "N S S Minimum Salary"
        Me.txtNSSMinimumSalary.Location = New System.Drawing.Point(185, 73)
        Me.txtNSSMinimumSalary.Size = New System.Drawing.Size(100, 20)
        Me.lblMinBankTransfer.Location = New System.Drawing.Point(8, 100)
        Me.lblMinBankTransfer.Text = "Min Bank Transfer"
        Me.txtMinBankTransfer.Location = New System.Drawing.Point(185, 97)
        Me.txtMinBankTransfer.Size = New System.Drawing.Size(100, 20)
        Me.lblMaxMonthlyDed.Location = New System.Drawing.Point(8, 124)
        Me.lblMaxMonthlyDed.Text = "Max Monthly Ded"
        Me.txtMaxMonthlyDeductionPerc.Location = New System.Drawing.Point(185, 121)
        Me.txtMaxMonthlyDeductionPerc.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl25.Location = New System.Drawing.Point(8, 148)
        Me.LabelControl25.Text = ""
        Me.chkIncludeInAdvanceInPayroll.Location = New System.Drawing.Point(8, 169)
        Me.chkIncludeInAdvanceInPayroll.Size = New System.Drawing.Size(280, 20)
        Me.chkIncludeInAdvanceInPayroll.Properties.Caption = "Include In Advance In Payroll"
        Me.chkAutoHoldOnLeaveSalary.Location = New System.Drawing.Point(8, 193)
        Me.chkAutoHoldOnLeaveSalary.Size = New System.Drawing.Size(280, 20)
        Me.chkAutoHoldOnLeaveSalary.Properties.Caption = "Auto Hold On Leave Salary"
        Me.GroupControl1.Location = New System.Drawing.Point(5, 163)
        Me.GroupControl1.Size = New System.Drawing.Size(360, 225)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Text = "Group Control1"
        Me.GroupControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl1, Me.txtNSSCompanyPerc, Me.LabelControl2, Me.txtNSSEmployeePerc, Me.LabelControl3, Me.LabelControl4, Me.LabelControl5, Me.txtNSSMinimumSalary, Me.lblMinBankTransfer, Me.txtMinBankTransfer, Me.lblMaxMonthlyDed, Me.txtMaxMonthlyDeductionPerc, Me.LabelControl25, Me.chkIncludeInAdvanceInPayroll, Me.chkAutoHoldOnLeaveSalary})
        Me.tabGeneral.Controls.Add(Me.GroupControl1)
        Me.lblProbationPeriodDays.Location = New System.Drawing.Point(8, 28)
        Me.lblProbationPeriodDays.Text = "Probation Period Days"
        Me.txtProbationPeriodDays.Location = New System.Drawing.Point(185, 25)
        Me.txtProbationPeriodDays.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl29.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl29.Text = ""
        Me.LabelControl39.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl39.Text = "Resignation Notice Months"
        Me.txtResignationNoticeMonths.Location = New System.Drawing.Point(185, 49)
        Me.txtResignationNoticeMonths.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl40.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl40.Text = ""
        Me.LabelControl43.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl43.Text = "Termination Notice Months"
        Me.txtTerminationNoticeMonths.Location = New System.Drawing.Point(185, 73)
        Me.txtTerminationNoticeMonths.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl44.Location = New System.Drawing.Point(8, 100)
        Me.LabelControl44.Text = ""
        Me.GroupControl7.Location = New System.Drawing.Point(5, 393)
        Me.GroupControl7.Size = New System.Drawing.Size(360, 129)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Text = "Group Control7"
        Me.GroupControl7.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblProbationPeriodDays, Me.txtProbationPeriodDays, Me.LabelControl29, Me.LabelControl39, Me.txtResignationNoticeMonths, Me.LabelControl40, Me.LabelControl43, Me.txtTerminationNoticeMonths, Me.LabelControl44})
        Me.tabGeneral.Controls.Add(Me.GroupControl7)
        Me.LabelControl7.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl7.Text = "Work Days Calendar Calc Method"
        Me.ddlWorkDaysCalendarCalcMethod.Location = New System.Drawing.Point(185, 25)
        Me.ddlWorkDaysCalendarCalcMethod.Size = New System.Drawing.Size(130, 20)
        Me.ddlWorkDaysCalendarCalcMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblFixedDays.Location = New System.Drawing.Point(8, 52)
        Me.lblFixedDays.Text = "Fixed Days"
        Me.txtWorkingDaysCalendarFixed.Location = New System.Drawing.Point(185, 49)
        Me.txtWorkingDaysCalendarFixed.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl20.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl20.Text = ""
        Me.LabelControl21.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl21.Text = ""
        Me.LabelControl22.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl22.Text = ""
        Me.LabelControl23.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl23.Text = ""
        Me.LabelControl24.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl24.Text = ""
        Me.LabelControl26.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl26.Text = ""
        Me.LabelControl27.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl27.Text = ""
        Me.grpWorkingDaysCalcMethod.Location = New System.Drawing.Point(370, 5)
        Me.grpWorkingDaysCalcMethod.Size = New System.Drawing.Size(360, 105)
        Me.grpWorkingDaysCalcMethod.Name = "grpWorkingDaysCalcMethod"
        Me.grpWorkingDaysCalcMethod.Text = "Working Days Calc Method"
        Me.grpWorkingDaysCalcMethod.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl7, Me.ddlWorkDaysCalendarCalcMethod, Me.lblFixedDays, Me.txtWorkingDaysCalendarFixed, Me.LabelControl20, Me.LabelControl21, Me.LabelControl22, Me.LabelControl23, Me.LabelControl24, Me.LabelControl26, Me.LabelControl27})
        Me.tabGeneral.Controls.Add(Me.grpWorkingDaysCalcMethod)
        Me.LabelControl30.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl30.Text = "A D Calc Method"
        Me.ddlADCalcMethod.Location = New System.Drawing.Point(185, 25)
        Me.ddlADCalcMethod.Size = New System.Drawing.Size(130, 20)
        Me.ddlADCalcMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name")})
        Me.lblFixedDays3.Location = New System.Drawing.Point(8, 52)
        Me.lblFixedDays3.Text = "Fixed Days3"
        Me.txtADFixedDays.Location = New System.Drawing.Point(185, 49)
        Me.txtADFixedDays.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl31.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl31.Text = ""
        Me.LabelControl32.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl32.Text = ""
        Me.LabelControl33.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl33.Text = ""
        Me.LabelControl34.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl34.Text = ""
        Me.LabelControl35.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl35.Text = ""
        Me.LabelControl37.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl37.Text = ""
        Me.GroupControl6.Location = New System.Drawing.Point(370, 115)
        Me.GroupControl6.Size = New System.Drawing.Size(360, 105)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Text = "Group Control6"
        Me.GroupControl6.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl30, Me.ddlADCalcMethod, Me.lblFixedDays3, Me.txtADFixedDays, Me.LabelControl31, Me.LabelControl32, Me.LabelControl33, Me.LabelControl34, Me.LabelControl35, Me.LabelControl37})
        Me.tabGeneral.Controls.Add(Me.GroupControl6)
        Me.LabelControl11.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl11.Text = "Leave Day Division By"
        Me.txtLeaveDayDivisionBy.Location = New System.Drawing.Point(185, 25)
        Me.txtLeaveDayDivisionBy.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl14.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl14.Text = ""
        Me.LabelControl15.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl15.Text = ""
        Me.LabelControl16.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl16.Text = ""
        Me.LabelControl17.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl17.Text = ""
        Me.LabelControl18.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl18.Text = ""
        Me.LabelControl19.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl19.Text = ""
        Me.GroupControl2.Location = New System.Drawing.Point(370, 225)
        Me.GroupControl2.Size = New System.Drawing.Size(360, 81)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Text = "Group Control2"
        Me.GroupControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl11, Me.txtLeaveDayDivisionBy, Me.LabelControl14, Me.LabelControl15, Me.LabelControl16, Me.LabelControl17, Me.LabelControl18, Me.LabelControl19})
        Me.tabGeneral.Controls.Add(Me.GroupControl2)
        Me.lblAnnualLeaves.Location = New System.Drawing.Point(8, 28)
        Me.lblAnnualLeaves.Text = "Annual Leaves"
        Me.txtAnnualLeaveDays.Location = New System.Drawing.Point(185, 25)
        Me.txtAnnualLeaveDays.Size = New System.Drawing.Size(100, 20)
        Me.lblDays1.Location = New System.Drawing.Point(290, 28)
        Me.lblDays1.Text = "Days1"
        Me.lblAnnualLeavesDue.Location = New System.Drawing.Point(8, 52)
        Me.lblAnnualLeavesDue.Text = "Annual Leaves Due"
        Me.txtAnnualLeaveDueMonths.Location = New System.Drawing.Point(185, 49)
        Me.txtAnnualLeaveDueMonths.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths2.Location = New System.Drawing.Point(290, 52)
        Me.lblMonths2.Text = "Months2"
        Me.lblMaxAccumulation.Location = New System.Drawing.Point(8, 76)
        Me.lblMaxAccumulation.Text = "Max Accumulation"
        Me.txtMaxAllowedVacationAccum.Location = New System.Drawing.Point(185, 73)
        Me.txtMaxAllowedVacationAccum.Size = New System.Drawing.Size(100, 20)
        Me.lblDays2.Location = New System.Drawing.Point(290, 76)
        Me.lblDays2.Text = "Days2"
        Me.lblAnnualLeaveBackward.Location = New System.Drawing.Point(8, 100)
        Me.lblAnnualLeaveBackward.Text = "Annual Leave Backward"
        Me.txtVacationBackward.Location = New System.Drawing.Point(185, 97)
        Me.txtVacationBackward.Size = New System.Drawing.Size(100, 20)
        Me.lblDays3.Location = New System.Drawing.Point(290, 100)
        Me.lblDays3.Text = "Days3"
        Me.lblAnnualLeaveForward.Location = New System.Drawing.Point(8, 124)
        Me.lblAnnualLeaveForward.Text = "Annual Leave Forward"
        Me.txtVacationForward.Location = New System.Drawing.Point(185, 121)
        Me.txtVacationForward.Size = New System.Drawing.Size(100, 20)
        Me.lblDays5.Location = New System.Drawing.Point(290, 124)
        Me.lblDays5.Text = "Days5"
        Me.lblAnnualLeaveDueDaysDischarge.Location = New System.Drawing.Point(8, 148)
        Me.lblAnnualLeaveDueDaysDischarge.Text = "Annual Leave Due Days Discharge"
        Me.txtAnnualLeaveDueDaysDischarge.Location = New System.Drawing.Point(185, 145)
        Me.txtAnnualLeaveDueDaysDischarge.Size = New System.Drawing.Size(100, 20)
        Me.lblDays4.Location = New System.Drawing.Point(290, 148)
        Me.lblDays4.Text = "Days4"
        Me.LabelControl8.Location = New System.Drawing.Point(8, 172)
        Me.LabelControl8.Text = "Maternity Days"
        Me.txtMaternityDays.Location = New System.Drawing.Point(185, 169)
        Me.txtMaternityDays.Size = New System.Drawing.Size(100, 20)
        Me.lblShortLeave.Location = New System.Drawing.Point(8, 196)
        Me.lblShortLeave.Text = "Short Leave"
        Me.txtShortLeaveHours.Location = New System.Drawing.Point(185, 193)
        Me.txtShortLeaveHours.Size = New System.Drawing.Size(100, 20)
        Me.lblHours.Location = New System.Drawing.Point(290, 196)
        Me.lblHours.Text = "Hours"
        Me.chkAutoHoldOnLeave.Location = New System.Drawing.Point(8, 217)
        Me.chkAutoHoldOnLeave.Size = New System.Drawing.Size(280, 20)
        Me.chkAutoHoldOnLeave.Properties.Caption = "Auto Hold On Leave"
        Me.chkAutoHoldOnDischarge.Location = New System.Drawing.Point(8, 241)
        Me.chkAutoHoldOnDischarge.Size = New System.Drawing.Size(280, 20)
        Me.chkAutoHoldOnDischarge.Properties.Caption = "Auto Hold On Discharge"
        Me.grpLeavePolicy.Location = New System.Drawing.Point(5, 5)
        Me.grpLeavePolicy.Size = New System.Drawing.Size(360, 273)
        Me.grpLeavePolicy.Name = "grpLeavePolicy"
        Me.grpLeavePolicy.Text = "Leave Policy"
        Me.grpLeavePolicy.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAnnualLeaves, Me.txtAnnualLeaveDays, Me.lblDays1, Me.lblAnnualLeavesDue, Me.txtAnnualLeaveDueMonths, Me.lblMonths2, Me.lblMaxAccumulation, Me.txtMaxAllowedVacationAccum, Me.lblDays2, Me.lblAnnualLeaveBackward, Me.txtVacationBackward, Me.lblDays3, Me.lblAnnualLeaveForward, Me.txtVacationForward, Me.lblDays5, Me.lblAnnualLeaveDueDaysDischarge, Me.txtAnnualLeaveDueDaysDischarge, Me.lblDays4, Me.LabelControl8, Me.txtMaternityDays, Me.lblShortLeave, Me.txtShortLeaveHours, Me.lblHours, Me.chkAutoHoldOnLeave, Me.chkAutoHoldOnDischarge})
        Me.tabLeaves.Controls.Add(Me.grpLeavePolicy)
        Me.lbl100PercPaid.Location = New System.Drawing.Point(8, 28)
        Me.lbl100PercPaid.Text = "100 Perc Paid"
        Me.txtSickPaid100.Location = New System.Drawing.Point(185, 25)
        Me.txtSickPaid100.Size = New System.Drawing.Size(100, 20)
        Me.lbl75PercPaid.Location = New System.Drawing.Point(8, 52)
        Me.lbl75PercPaid.Text = "75 Perc Paid"
        Me.txtSickPaid75.Location = New System.Drawing.Point(185, 49)
        Me.txtSickPaid75.Size = New System.Drawing.Size(100, 20)
        Me.lbl50PercPaid.Location = New System.Drawing.Point(8, 76)
        Me.lbl50PercPaid.Text = "50 Perc Paid"
        Me.txtSickPaid50.Location = New System.Drawing.Point(185, 73)
        Me.txtSickPaid50.Size = New System.Drawing.Size(100, 20)
        Me.lbl25PercPaid.Location = New System.Drawing.Point(8, 100)
        Me.lbl25PercPaid.Text = "25 Perc Paid"
        Me.txtSickPaid25.Location = New System.Drawing.Point(185, 97)
        Me.txtSickPaid25.Size = New System.Drawing.Size(100, 20)
        Me.lbl0PercPaid.Location = New System.Drawing.Point(8, 124)
        Me.lbl0PercPaid.Text = "0 Perc Paid"
        Me.txtSickPaid0.Location = New System.Drawing.Point(185, 121)
        Me.txtSickPaid0.Size = New System.Drawing.Size(100, 20)
        Me.grpSickLeaves.Location = New System.Drawing.Point(370, 5)
        Me.grpSickLeaves.Size = New System.Drawing.Size(360, 153)
        Me.grpSickLeaves.Name = "grpSickLeaves"
        Me.grpSickLeaves.Text = "Sick Leaves"
        Me.grpSickLeaves.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl100PercPaid, Me.txtSickPaid100, Me.lbl75PercPaid, Me.txtSickPaid75, Me.lbl50PercPaid, Me.txtSickPaid50, Me.lbl25PercPaid, Me.txtSickPaid25, Me.lbl0PercPaid, Me.txtSickPaid0})
        Me.tabLeaves.Controls.Add(Me.grpSickLeaves)
        Me.LabelControl36.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl36.Text = "Max Allowed Negative Leave Balance"
        Me.txtMaxAllowedNegativeLeaveBalance.Location = New System.Drawing.Point(185, 25)
        Me.txtMaxAllowedNegativeLeaveBalance.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl38.Location = New System.Drawing.Point(8, 52)
        Me.LabelControl38.Text = ""
        Me.lblMinDaysToIncludePrevWorkingDays.Location = New System.Drawing.Point(8, 52)
        Me.lblMinDaysToIncludePrevWorkingDays.Text = "Min Days To Include Prev Working Days"
        Me.txtMinDaysToIncludePrevWorkingDays.Location = New System.Drawing.Point(185, 49)
        Me.txtMinDaysToIncludePrevWorkingDays.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl10.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl10.Text = ""
        Me.LabelControl41.Location = New System.Drawing.Point(8, 76)
        Me.LabelControl41.Text = "Pay A S A P Days"
        Me.txtPayASAPDays.Location = New System.Drawing.Point(185, 73)
        Me.txtPayASAPDays.Size = New System.Drawing.Size(100, 20)
        Me.LabelControl42.Location = New System.Drawing.Point(8, 100)
        Me.LabelControl42.Text = ""
        Me.LabelControl6.Location = New System.Drawing.Point(8, 100)
        Me.LabelControl6.Text = ""
        Me.chkLeaveCanStartOrEndByWeekend.Location = New System.Drawing.Point(8, 121)
        Me.chkLeaveCanStartOrEndByWeekend.Size = New System.Drawing.Size(280, 20)
        Me.chkLeaveCanStartOrEndByWeekend.Properties.Caption = "Leave Can Start Or End By Weekend"
        Me.chkShowConflictWithColleagues.Location = New System.Drawing.Point(8, 145)
        Me.chkShowConflictWithColleagues.Size = New System.Drawing.Size(280, 20)
        Me.chkShowConflictWithColleagues.Properties.Caption = "Show Conflict With Colleagues"
        Me.chkWeekendOverridesUnpaid.Location = New System.Drawing.Point(8, 169)
        Me.chkWeekendOverridesUnpaid.Size = New System.Drawing.Size(280, 20)
        Me.chkWeekendOverridesUnpaid.Properties.Caption = "Weekend Overrides Unpaid"
        Me.chkAllowPastLeaves.Location = New System.Drawing.Point(8, 193)
        Me.chkAllowPastLeaves.Size = New System.Drawing.Size(280, 20)
        Me.chkAllowPastLeaves.Properties.Caption = "Allow Past Leaves"
        Me.chkAllowFutureLeaves.Location = New System.Drawing.Point(8, 217)
        Me.chkAllowFutureLeaves.Size = New System.Drawing.Size(280, 20)
        Me.chkAllowFutureLeaves.Properties.Caption = "Allow Future Leaves"
        Me.GroupControl4.Location = New System.Drawing.Point(370, 163)
        Me.GroupControl4.Size = New System.Drawing.Size(360, 249)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Text = "Group Control4"
        Me.GroupControl4.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl36, Me.txtMaxAllowedNegativeLeaveBalance, Me.LabelControl38, Me.lblMinDaysToIncludePrevWorkingDays, Me.txtMinDaysToIncludePrevWorkingDays, Me.LabelControl10, Me.LabelControl41, Me.txtPayASAPDays, Me.LabelControl42, Me.LabelControl6, Me.chkLeaveCanStartOrEndByWeekend, Me.chkShowConflictWithColleagues, Me.chkWeekendOverridesUnpaid, Me.chkAllowPastLeaves, Me.chkAllowFutureLeaves})
        Me.tabLeaves.Controls.Add(Me.GroupControl4)
        Me.grdPolicyLeave.Location = New System.Drawing.Point(5, 25)
        Me.grdPolicyLeave.Size = New System.Drawing.Size(550, 300)
        Me.GroupControl5.Location = New System.Drawing.Point(735, 5)
        Me.GroupControl5.Size = New System.Drawing.Size(560, 338)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Text = "Group Control5"
        Me.GroupControl5.Controls.AddRange(New System.Windows.Forms.Control() {Me.grdPolicyLeave})
        Me.tabLeaves.Controls.Add(Me.GroupControl5)
        Me.lblIndemnityCeiling.Location = New System.Drawing.Point(8, 28)
        Me.lblIndemnityCeiling.Text = "Indemnity Ceiling"
        Me.txtMaximumIndemnityMonths.Location = New System.Drawing.Point(185, 25)
        Me.txtMaximumIndemnityMonths.Size = New System.Drawing.Size(100, 20)
        Me.lblMonths.Location = New System.Drawing.Point(290, 28)
        Me.lblMonths.Text = "Months"
        Me.grdIndemnity.Location = New System.Drawing.Point(5, 49)
        Me.grdIndemnity.Size = New System.Drawing.Size(350, 300)
        Me.grpFullInd.Location = New System.Drawing.Point(5, 5)
        Me.grpFullInd.Size = New System.Drawing.Size(360, 362)
        Me.grpFullInd.Name = "grpFullInd"
        Me.grpFullInd.Text = "Full Ind"
        Me.grpFullInd.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblIndemnityCeiling, Me.txtMaximumIndemnityMonths, Me.lblMonths, Me.grdIndemnity})
        Me.tabIndemnity.Controls.Add(Me.grpFullInd)
        Me.grdResignation.Location = New System.Drawing.Point(5, 25)
        Me.grdResignation.Size = New System.Drawing.Size(350, 300)
        Me.grpResignationInd.Location = New System.Drawing.Point(370, 5)
        Me.grpResignationInd.Size = New System.Drawing.Size(360, 338)
        Me.grpResignationInd.Name = "grpResignationInd"
        Me.grpResignationInd.Text = "Resignation Ind"
        Me.grpResignationInd.Controls.AddRange(New System.Windows.Forms.Control() {Me.grdResignation})
        Me.tabIndemnity.Controls.Add(Me.grpResignationInd)
        Me.lbl75PercPaid.Name = "lbl75PercPaid"
        Me.txtSickPaid100.Name = "txtSickPaid100"
        Me.lbl100PercPaid.Name = "lbl100PercPaid"
        Me.lblHours.Name = "lblHours"
        Me.txtShortLeaveHours.Name = "txtShortLeaveHours"
        Me.lblShortLeave.Name = "lblShortLeave"
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl23.Name = "LabelControl23"
        Me.ddlWorkDaysCalendarCalcMethod.Name = "ddlWorkDaysCalendarCalcMethod"
        Me.txtWorkingDaysCalendarFixed.Name = "txtWorkingDaysCalendarFixed"
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl27.Name = "LabelControl27"
        Me.lblFixedDays.Name = "lblFixedDays"
        Me.LabelControl26.Name = "LabelControl26"
        Me.txtLeaveDayDivisionBy.Name = "txtLeaveDayDivisionBy"
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl9.Name = "LabelControl9"
        Me.txtName.Name = "txtName"
        Me.LabelControl12.Name = "LabelControl12"
        Me.dtpOpeningDate.Name = "dtpOpeningDate"
        Me.LabelControl13.Name = "LabelControl13"
        Me.ddlImage.Name = "ddlImage"
        Me.ddlContractSubType.Name = "ddlContractSubType"
        Me.LabelControl28.Name = "LabelControl28"
        Me.grdPolicyLeave.Name = "grdPolicyLeave"
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl33.Name = "LabelControl33"
        Me.ddlADCalcMethod.Name = "ddlADCalcMethod"
        Me.txtADFixedDays.Name = "txtADFixedDays"
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl35.Name = "LabelControl35"
        Me.lblFixedDays3.Name = "lblFixedDays3"
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl10.Name = "LabelControl10"
        Me.txtMinDaysToIncludePrevWorkingDays.Name = "txtMinDaysToIncludePrevWorkingDays"
        Me.lblMinDaysToIncludePrevWorkingDays.Name = "lblMinDaysToIncludePrevWorkingDays"
        Me.chkLeaveCanStartOrEndByWeekend.Name = "chkLeaveCanStartOrEndByWeekend"
        Me.LabelControl29.Name = "LabelControl29"
        Me.txtProbationPeriodDays.Name = "txtProbationPeriodDays"
        Me.lblProbationPeriodDays.Name = "lblProbationPeriodDays"
        Me.LabelControl36.Name = "LabelControl36"
        Me.txtMaxAllowedNegativeLeaveBalance.Name = "txtMaxAllowedNegativeLeaveBalance"
        Me.LabelControl38.Name = "LabelControl38"
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.txtNSSMinimumSalary.Name = "txtNSSMinimumSalary"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl2.Name = "LabelControl2"
        Me.txtNSSEmployeePerc.Name = "txtNSSEmployeePerc"
        Me.txtNSSCompanyPerc.Name = "txtNSSCompanyPerc"
        Me.LabelControl1.Name = "LabelControl1"
        Me.txtMinBankTransfer.Name = "txtMinBankTransfer"
        Me.lblMinBankTransfer.Name = "lblMinBankTransfer"
        Me.LabelControl25.Name = "LabelControl25"
        Me.txtMaxMonthlyDeductionPerc.Name = "txtMaxMonthlyDeductionPerc"
        Me.lblMaxMonthlyDed.Name = "lblMaxMonthlyDed"
        Me.grdResignation.Name = "grdResignation"
        Me.grdvResignation.Name = "grdvResignation"
        Me.grdIndemnity.Name = "grdIndemnity"
        Me.grdvIndemnity.Name = "grdvIndemnity"
        Me.lblMonths.Name = "lblMonths"
        Me.txtMaximumIndemnityMonths.Name = "txtMaximumIndemnityMonths"
        Me.lblIndemnityCeiling.Name = "lblIndemnityCeiling"
        Me.txtAnnualLeaveDueDaysDischarge.Name = "txtAnnualLeaveDueDaysDischarge"
        Me.LabelControl8.Name = "LabelControl8"
        Me.lblAnnualLeaveDueDaysDischarge.Name = "lblAnnualLeaveDueDaysDischarge"
        Me.chkAutoHoldOnDischarge.Name = "chkAutoHoldOnDischarge"
        Me.lblDays4.Name = "lblDays4"
        Me.chkAutoHoldOnLeave.Name = "chkAutoHoldOnLeave"
        Me.txtVacationForward.Name = "txtVacationForward"
        Me.lblAnnualLeaveForward.Name = "lblAnnualLeaveForward"
        Me.lblDays3.Name = "lblDays3"
        Me.txtVacationBackward.Name = "txtVacationBackward"
        Me.lblAnnualLeaveBackward.Name = "lblAnnualLeaveBackward"
        Me.lblDays2.Name = "lblDays2"
        Me.txtMaxAllowedVacationAccum.Name = "txtMaxAllowedVacationAccum"
        Me.lblMaxAccumulation.Name = "lblMaxAccumulation"
        Me.txtAnnualLeaveDueMonths.Name = "txtAnnualLeaveDueMonths"
        Me.lblMonths2.Name = "lblMonths2"
        Me.lblAnnualLeavesDue.Name = "lblAnnualLeavesDue"
        Me.lblDays5.Name = "lblDays5"
        Me.txtAnnualLeaveDays.Name = "txtAnnualLeaveDays"
        Me.lblDays1.Name = "lblDays1"
        Me.lblAnnualLeaves.Name = "lblAnnualLeaves"
        Me.txtMaternityDays.Name = "txtMaternityDays"
        Me.txtSickPaid0.Name = "txtSickPaid0"
        Me.lbl0PercPaid.Name = "lbl0PercPaid"
        Me.txtSickPaid25.Name = "txtSickPaid25"
        Me.lbl25PercPaid.Name = "lbl25PercPaid"
        Me.txtSickPaid50.Name = "txtSickPaid50"
        Me.lbl50PercPaid.Name = "lbl50PercPaid"
        Me.txtSickPaid75.Name = "txtSickPaid75"
        Me.txtResignationNoticeMonths.Name = "txtResignationNoticeMonths"
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl40.Name = "LabelControl40"
        Me.chkShowConflictWithColleagues.Name = "chkShowConflictWithColleagues"
        Me.chkWeekendOverridesUnpaid.Name = "chkWeekendOverridesUnpaid"
        Me.chkAutoHoldOnLeaveSalary.Name = "chkAutoHoldOnLeaveSalary"
        Me.chkIncludeInAdvanceInPayroll.Name = "chkIncludeInAdvanceInPayroll"
        Me.SvgImageBox1.Name = "SvgImageBox1"
        Me.chkAllowFutureLeaves.Name = "chkAllowFutureLeaves"
        Me.chkAllowPastLeaves.Name = "chkAllowPastLeaves"
        Me.LabelControl42.Name = "LabelControl42"
        Me.txtPayASAPDays.Name = "txtPayASAPDays"
        Me.LabelControl41.Name = "LabelControl41"
        Me.txtTerminationNoticeMonths.Name = "txtTerminationNoticeMonths"
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl43.Name = "LabelControl43"
        Me.grdIndemnity.MainView = Me.grdvIndemnity
        Me.grdIndemnity.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvIndemnity})
        Me.grdIndemnity.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtDays, Me.txtYear})
        Me.grdvIndemnity.GridControl = Me.grdIndemnity
        Me.grdvIndemnity.Name = "grdvIndemnity"
        Me.grdvIndemnity.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromYear, Me.colToYear, Me.colDaysPerYear})
        Me.grdvIndemnity.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvIndemnity.OptionsView.ShowGroupPanel = False
        Me.colFromYear.FieldName = "FromYear"
        Me.colFromYear.Caption = "FromYear"
        Me.colFromYear.ColumnEdit = Me.txtYear
        Me.colFromYear.Name = "colFromYear"
        Me.colFromYear.Visible = True
        Me.colFromYear.VisibleIndex = 0
        Me.colToYear.FieldName = "ToYear"
        Me.colToYear.Caption = "ToYear"
        Me.colToYear.ColumnEdit = Me.txtYear
        Me.colToYear.Name = "colToYear"
        Me.colToYear.Visible = True
        Me.colToYear.VisibleIndex = 1
        Me.colDaysPerYear.FieldName = "DaysPerYear"
        Me.colDaysPerYear.Caption = "DaysPerYear"
        Me.colDaysPerYear.ColumnEdit = Me.txtDays
        Me.colDaysPerYear.Name = "colDaysPerYear"
        Me.colDaysPerYear.Visible = True
        Me.colDaysPerYear.VisibleIndex = 2
        Me.grdResignation.MainView = Me.grdvResignation
        Me.grdResignation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvResignation})
        Me.grdResignation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtPerc, Me.txtYear2})
        Me.grdvResignation.GridControl = Me.grdResignation
        Me.grdvResignation.Name = "grdvResignation"
        Me.grdvResignation.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromYear2, Me.colToYear2, Me.colIndemnityPerc})
        Me.grdvResignation.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvResignation.OptionsView.ShowGroupPanel = False
        Me.colFromYear2.FieldName = "FromYear"
        Me.colFromYear2.Caption = "FromYear"
        Me.colFromYear2.ColumnEdit = Me.txtYear2
        Me.colFromYear2.Name = "colFromYear2"
        Me.colFromYear2.Visible = True
        Me.colFromYear2.VisibleIndex = 0
        Me.colToYear2.FieldName = "ToYear"
        Me.colToYear2.Caption = "ToYear"
        Me.colToYear2.ColumnEdit = Me.txtYear2
        Me.colToYear2.Name = "colToYear2"
        Me.colToYear2.Visible = True
        Me.colToYear2.VisibleIndex = 1
        Me.colIndemnityPerc.FieldName = "IndemnityPerc"
        Me.colIndemnityPerc.Caption = "IndemnityPerc"
        Me.colIndemnityPerc.ColumnEdit = Me.txtPerc
        Me.colIndemnityPerc.Name = "colIndemnityPerc"
        Me.colIndemnityPerc.Visible = True
        Me.colIndemnityPerc.VisibleIndex = 2
        Me.grdPolicyLeave.MainView = Me.BandedGridView1
        Me.grdPolicyLeave.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        Me.grdPolicyLeave.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemSpinEdit2})
        Me.BandedGridView1.GridControl = Me.grdPolicyLeave
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3, Me.gridBand4})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colLeaveType, Me.colNeedsResume, Me.colResumeDays, Me.colResumeOutOfCountry, Me.colIncludesWeekEnd, Me.colPayWeekEnd, Me.colNWDWeekEnd, Me.colIncludesRestDay, Me.colPayRestDay, Me.colNWDRestDay, Me.colIncludesHoliday, Me.colPayHoliday, Me.colNWDHoliday})
        Me.GridBand1.Caption = "Leave"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Columns.Add(Me.colLeaveType)
        Me.colLeaveType.FieldName = "LeaveTypeId"
        Me.colLeaveType.Caption = "LeaveType"
        Me.colLeaveType.Name = "colLeaveType"
        Me.colLeaveType.Visible = True
        Me.GridBand1.Columns.Add(Me.colNeedsResume)
        Me.colNeedsResume.FieldName = "NeedsResume"
        Me.colNeedsResume.Caption = "NeedsResume"
        Me.colNeedsResume.Name = "colNeedsResume"
        Me.colNeedsResume.Visible = True
        Me.GridBand1.Columns.Add(Me.colResumeDays)
        Me.colResumeDays.FieldName = "ResumeDays"
        Me.colResumeDays.Caption = "ResumeDays"
        Me.colResumeDays.Name = "colResumeDays"
        Me.colResumeDays.Visible = True
        Me.colResumeDays.ColumnEdit = Me.RepositoryItemSpinEdit1
        Me.GridBand1.Columns.Add(Me.colResumeOutOfCountry)
        Me.colResumeOutOfCountry.FieldName = "ResumeOutOfCountry"
        Me.colResumeOutOfCountry.Caption = "ResumeOutOfCountry"
        Me.colResumeOutOfCountry.Name = "colResumeOutOfCountry"
        Me.colResumeOutOfCountry.Visible = True
        Me.gridBand2.Caption = "Weekend"
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Columns.Add(Me.colIncludesWeekEnd)
        Me.colIncludesWeekEnd.FieldName = "IncludesWeekEnd"
        Me.colIncludesWeekEnd.Caption = "IncludesWeekEnd"
        Me.colIncludesWeekEnd.Name = "colIncludesWeekEnd"
        Me.colIncludesWeekEnd.Visible = True
        Me.gridBand2.Columns.Add(Me.colPayWeekEnd)
        Me.colPayWeekEnd.FieldName = "PayWeekEnd"
        Me.colPayWeekEnd.Caption = "PayWeekEnd"
        Me.colPayWeekEnd.Name = "colPayWeekEnd"
        Me.colPayWeekEnd.Visible = True
        Me.gridBand2.Columns.Add(Me.colNWDWeekEnd)
        Me.colNWDWeekEnd.FieldName = "NWDWeekEnd"
        Me.colNWDWeekEnd.Caption = "NWDWeekEnd"
        Me.colNWDWeekEnd.Name = "colNWDWeekEnd"
        Me.colNWDWeekEnd.Visible = True
        Me.gridBand3.Caption = "Rest Day"
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Columns.Add(Me.colIncludesRestDay)
        Me.colIncludesRestDay.FieldName = "IncludesRestDay"
        Me.colIncludesRestDay.Caption = "IncludesRestDay"
        Me.colIncludesRestDay.Name = "colIncludesRestDay"
        Me.colIncludesRestDay.Visible = True
        Me.gridBand3.Columns.Add(Me.colPayRestDay)
        Me.colPayRestDay.FieldName = "PayRestDay"
        Me.colPayRestDay.Caption = "PayRestDay"
        Me.colPayRestDay.Name = "colPayRestDay"
        Me.colPayRestDay.Visible = True
        Me.gridBand3.Columns.Add(Me.colNWDRestDay)
        Me.colNWDRestDay.FieldName = "NWDRestDay"
        Me.colNWDRestDay.Caption = "NWDRestDay"
        Me.colNWDRestDay.Name = "colNWDRestDay"
        Me.colNWDRestDay.Visible = True
        Me.gridBand4.Caption = "Holiday"
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.Columns.Add(Me.colIncludesHoliday)
        Me.colIncludesHoliday.FieldName = "IncludesHoliday"
        Me.colIncludesHoliday.Caption = "IncludesHoliday"
        Me.colIncludesHoliday.Name = "colIncludesHoliday"
        Me.colIncludesHoliday.Visible = True
        Me.gridBand4.Columns.Add(Me.colPayHoliday)
        Me.colPayHoliday.FieldName = "PayHoliday"
        Me.colPayHoliday.Caption = "PayHoliday"
        Me.colPayHoliday.Name = "colPayHoliday"
        Me.colPayHoliday.Visible = True
        Me.gridBand4.Columns.Add(Me.colNWDHoliday)
        Me.colNWDHoliday.FieldName = "NWDHoliday"
        Me.colNWDHoliday.Caption = "NWDHoliday"
        Me.colNWDHoliday.Name = "colNWDHoliday"
        Me.colNWDHoliday.Visible = True
        Me.colLeaveType.OptionsColumn.AllowEdit = False
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(1310, 760)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.ListName = "PolicyGeneral"
        Me.DetailsBarCtl1.DuplicateButton = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1310, 760)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "PolicyGeneralFrm"
        Me.Text = "HR Policy"
        CType(Me.txtSickPaid100.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShortLeaveHours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWorkDaysCalendarCalcMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWorkingDaysCalendarFixed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLeaveDayDivisionBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpOpeningDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractSubType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlADCalcMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADFixedDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinDaysToIncludePrevWorkingDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLeaveCanStartOrEndByWeekend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProbationPeriodDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxAllowedNegativeLeaveBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNSSMinimumSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNSSEmployeePerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNSSCompanyPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinBankTransfer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxMonthlyDeductionPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaximumIndemnityMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnnualLeaveDueDaysDischarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoHoldOnDischarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoHoldOnLeave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVacationForward.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVacationBackward.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxAllowedVacationAccum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnnualLeaveDueMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnnualLeaveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaternityDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSickPaid0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSickPaid25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSickPaid50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSickPaid75.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResignationNoticeMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowConflictWithColleagues.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWeekendOverridesUnpaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoHoldOnLeaveSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludeInAdvanceInPayroll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowFutureLeaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowPastLeaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayASAPDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTerminationNoticeMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPolicyLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResignation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvResignation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdIndemnity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvIndemnity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
