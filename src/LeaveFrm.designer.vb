Partial Class LeaveFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabs = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.AttensionCtrl1 = New LORSAZO.AttensionCtrl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpLeaveInfo = New DevExpress.XtraEditors.GroupControl()
        Me.grpLeaveSummary = New DevExpress.XtraEditors.GroupControl()
        Me.grpLeaveAmount = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabList = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCalendar = New DevExpress.XtraTab.XtraTabPage()
        Me.grdLeaveDays = New DevExpress.XtraGrid.GridControl()
        Me.grdvLeaveDays = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWKDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAttendanceStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colRBLeaveType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsNonWorkingDay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLeaveSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPayrollMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPayrollSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalendarControl1 = New DevExpress.XtraEditors.Controls.CalendarControl()
        Me.tabExpenses = New DevExpress.XtraTab.XtraTabPage()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.grdSummary = New DevExpress.XtraGrid.GridControl()
        Me.grdvSummary = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWKMonthS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAttendanceStatusIdS = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLeaveSalaryS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSickLeaveDayNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSickLeaveDeduction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabNote = New DevExpress.XtraTab.XtraTabPage()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.txtResumeNote = New DevExpress.XtraEditors.MemoEdit()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.tabWorkflow = New DevExpress.XtraTab.XtraTabPage()
        Me.WfRequestInfo1 = New LORSAZO.WFRequestInfo()
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.ddlLeaveType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtBTLeaveDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblEntryVISA = New DevExpress.XtraEditors.LabelControl()
        Me.txtBTTicket = New DevExpress.XtraEditors.SpinEdit()
        Me.lblAirlineTicket = New DevExpress.XtraEditors.LabelControl()
        Me.txtBTHotel = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBTDue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblHotel = New DevExpress.XtraEditors.LabelControl()
        Me.lblDue = New DevExpress.XtraEditors.LabelControl()
        Me.txtBTPerDiem = New DevExpress.XtraEditors.SpinEdit()
        Me.txtTotalExpenses = New DevExpress.XtraEditors.SpinEdit()
        Me.lblPerdiemPerDay = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.txtBTAdvancedPayment = New DevExpress.XtraEditors.SpinEdit()
        Me.lblTotalPerdiem = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdvancedPayment = New DevExpress.XtraEditors.LabelControl()
        Me.txtBTVISA = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBTTotalPerDiem = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblToCity = New DevExpress.XtraEditors.LabelControl()
        Me.txtToCity = New DevExpress.XtraEditors.TextEdit()
        Me.lblLeaveType = New DevExpress.XtraEditors.LabelControl()
        Me.txtLostBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.lblLostBalance = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.lblNetBalance = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsPaid = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLeaveDays = New DevExpress.XtraEditors.SpinEdit()
        Me.chkIsResumed = New DevExpress.XtraEditors.CheckEdit()
        Me.rdoOutOfCountry = New DevExpress.XtraEditors.RadioGroup()
        Me.chkIsExtension = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncludePrevWorkingDays = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPay = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotalAmount = New DevExpress.XtraEditors.SpinEdit()
        Me.btnMedicalReport = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.qbRelief = New LORSAZO.QBrowseFieldCtrl()
        Me.lblReplacement = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.lblContactInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.lblBalance = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalendarDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblCalendarDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewBalance = New DevExpress.XtraEditors.SpinEdit()
        Me.lblHolidays = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnPaid = New DevExpress.XtraEditors.SpinEdit()
        Me.txtWeekends = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPaid = New DevExpress.XtraEditors.SpinEdit()
        Me.lblWeekends = New DevExpress.XtraEditors.LabelControl()
        Me.txtHolidays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblRestDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtRestDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblPaid = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewBalance = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnPaid = New DevExpress.XtraEditors.LabelControl()
        Me.rdoADMethod = New DevExpress.XtraEditors.RadioGroup()
        Me.chkIsUnPaidLeave = New DevExpress.XtraEditors.CheckEdit()
        Me.btnProvisionAdjustmentOnly = New DevExpress.XtraEditors.SimpleButton()
        Me.chkPayASAP = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLeaveInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLeaveSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLeaveAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLeaveDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttendanceStatusIdS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResumeNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLeaveType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTLeaveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTTicket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTHotel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTPerDiem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTAdvancedPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTVISA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBTTotalPerDiem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLostBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeaveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsResumed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoOutOfCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludePrevWorkingDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalendarDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeekends.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHolidays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRestDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoADMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsUnPaidLeave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPayASAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeneral.SuspendLayout()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.grpLeaveInfo.SuspendLayout()
        Me.grpLeaveSummary.SuspendLayout()
        Me.grpLeaveAmount.SuspendLayout()
        Me.tabExpenses.SuspendLayout()
        Me.tabNote.SuspendLayout()
        Me.tabList.SuspendLayout()
        Me.tabCalendar.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.tabDocuments.SuspendLayout()
        Me.tabWorkflow.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabs
        '
        Me.tabs.Name = "tabs"
        Me.tabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabs.Location = New System.Drawing.Point(5, 35)
        Me.tabs.SelectedTabPage = Me.tabGeneral
        Me.tabs.Size = New System.Drawing.Size(990, 700)
        Me.tabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabExpenses, Me.tabSummary, Me.tabNote, Me.tabDocuments, Me.tabWorkflow})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.AttensionCtrl1)
        Me.tabGeneral.Controls.Add(Me.SplitContainerControl1)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Text = "General"
        '
        'AttensionCtrl1
        '
        Me.AttensionCtrl1.Name = "AttensionCtrl1"
        Me.AttensionCtrl1.Location = New System.Drawing.Point(3, 3)
        Me.AttensionCtrl1.Size = New System.Drawing.Size(978, 30)
        Me.AttensionCtrl1.Visible = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpLeaveInfo)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpLeaveSummary)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpLeaveAmount)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl2)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl1.Location = New System.Drawing.Point(3, 36)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(978, 630)
        Me.SplitContainerControl1.SplitterPosition = 500
        '
        'grpLeaveInfo
        '
        Me.grpLeaveInfo.Controls.Add(Me.lblEmployee)
        Me.grpLeaveInfo.Controls.Add(Me.qbEmployee)
        Me.grpLeaveInfo.Controls.Add(Me.lblLeaveType)
        Me.grpLeaveInfo.Controls.Add(Me.ddlLeaveType)
        Me.grpLeaveInfo.Controls.Add(Me.lblFrom)
        Me.grpLeaveInfo.Controls.Add(Me.dtpFrom)
        Me.grpLeaveInfo.Controls.Add(Me.lblTo)
        Me.grpLeaveInfo.Controls.Add(Me.dtpTo)
        Me.grpLeaveInfo.Controls.Add(Me.lblIssueDate)
        Me.grpLeaveInfo.Controls.Add(Me.dtpIssueDate)
        Me.grpLeaveInfo.Controls.Add(Me.lblStatus)
        Me.grpLeaveInfo.Controls.Add(Me.ddlStatus)
        Me.grpLeaveInfo.Controls.Add(Me.LabelControl2)
        Me.grpLeaveInfo.Controls.Add(Me.txtLeaveDays)
        Me.grpLeaveInfo.Controls.Add(Me.lblReplacement)
        Me.grpLeaveInfo.Controls.Add(Me.qbRelief)
        Me.grpLeaveInfo.Controls.Add(Me.lblContactInfo)
        Me.grpLeaveInfo.Controls.Add(Me.txtContactInfo)
        Me.grpLeaveInfo.Controls.Add(Me.rdoOutOfCountry)
        Me.grpLeaveInfo.Controls.Add(Me.chkIsPaid)
        Me.grpLeaveInfo.Controls.Add(Me.chkIsExtension)
        Me.grpLeaveInfo.Controls.Add(Me.chkIncludePrevWorkingDays)
        Me.grpLeaveInfo.Controls.Add(Me.chkIsResumed)
        Me.grpLeaveInfo.Controls.Add(Me.chkPayASAP)
        Me.grpLeaveInfo.Controls.Add(Me.btnMedicalReport)
        Me.grpLeaveInfo.Name = "grpLeaveInfo"
        Me.grpLeaveInfo.Location = New System.Drawing.Point(3, 3)
        Me.grpLeaveInfo.Size = New System.Drawing.Size(470, 315)
        Me.grpLeaveInfo.Text = "Leave"
        '
        'grpLeaveSummary
        '
        Me.grpLeaveSummary.Controls.Add(Me.lblBalance)
        Me.grpLeaveSummary.Controls.Add(Me.txtBalance)
        Me.grpLeaveSummary.Controls.Add(Me.lblCalendarDays)
        Me.grpLeaveSummary.Controls.Add(Me.txtCalendarDays)
        Me.grpLeaveSummary.Controls.Add(Me.lblWeekends)
        Me.grpLeaveSummary.Controls.Add(Me.txtWeekends)
        Me.grpLeaveSummary.Controls.Add(Me.lblHolidays)
        Me.grpLeaveSummary.Controls.Add(Me.txtHolidays)
        Me.grpLeaveSummary.Controls.Add(Me.lblRestDays)
        Me.grpLeaveSummary.Controls.Add(Me.txtRestDays)
        Me.grpLeaveSummary.Controls.Add(Me.lblPaid)
        Me.grpLeaveSummary.Controls.Add(Me.txtPaid)
        Me.grpLeaveSummary.Controls.Add(Me.lblUnPaid)
        Me.grpLeaveSummary.Controls.Add(Me.txtUnPaid)
        Me.grpLeaveSummary.Controls.Add(Me.lblNewBalance)
        Me.grpLeaveSummary.Controls.Add(Me.txtNewBalance)
        Me.grpLeaveSummary.Controls.Add(Me.lblLostBalance)
        Me.grpLeaveSummary.Controls.Add(Me.txtLostBalance)
        Me.grpLeaveSummary.Controls.Add(Me.lblNetBalance)
        Me.grpLeaveSummary.Controls.Add(Me.txtNetBalance)
        Me.grpLeaveSummary.Name = "grpLeaveSummary"
        Me.grpLeaveSummary.Location = New System.Drawing.Point(3, 322)
        Me.grpLeaveSummary.Size = New System.Drawing.Size(470, 164)
        Me.grpLeaveSummary.Text = "Summary"
        '
        'grpLeaveAmount
        '
        Me.grpLeaveAmount.Controls.Add(Me.rdoADMethod)
        Me.grpLeaveAmount.Controls.Add(Me.chkIsUnPaidLeave)
        Me.grpLeaveAmount.Controls.Add(Me.txtTotalAmount)
        Me.grpLeaveAmount.Controls.Add(Me.btnCalculate)
        Me.grpLeaveAmount.Controls.Add(Me.btnPay)
        Me.grpLeaveAmount.Controls.Add(Me.btnProvisionAdjustmentOnly)
        Me.grpLeaveAmount.Name = "grpLeaveAmount"
        Me.grpLeaveAmount.Location = New System.Drawing.Point(3, 490)
        Me.grpLeaveAmount.Size = New System.Drawing.Size(470, 120)
        Me.grpLeaveAmount.Text = "Amount"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.SelectedTabPage = Me.tabList
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabList, Me.tabCalendar})
        '
        'tabList
        '
        Me.tabList.Controls.Add(Me.grdLeaveDays)
        Me.tabList.Name = "tabList"
        Me.tabList.Text = "List"
        '
        'tabCalendar
        '
        Me.tabCalendar.Controls.Add(Me.CalendarControl1)
        Me.tabCalendar.Name = "tabCalendar"
        Me.tabCalendar.Text = "Calendar"
        '
        'grdLeaveDays
        '
        Me.grdLeaveDays.Name = "grdLeaveDays"
        Me.grdLeaveDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLeaveDays.MainView = Me.grdvLeaveDays
        Me.grdLeaveDays.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttendanceStatus})
        Me.grdLeaveDays.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLeaveDays})
        '
        'grdvLeaveDays
        '
        Me.grdvLeaveDays.Name = "grdvLeaveDays"
        Me.grdvLeaveDays.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWKDate, Me.colStatusId, Me.colRBLeaveType, Me.colIsNonWorkingDay, Me.colLeaveSalary, Me.colPayrollMonth, Me.colPayrollSalary})
        Me.grdvLeaveDays.GridControl = Me.grdLeaveDays
        Me.grdvLeaveDays.OptionsView.ShowGroupPanel = False
        '
        'colWKDate
        '
        Me.colWKDate.Caption = "Date"
        Me.colWKDate.FieldName = "WKDate"
        Me.colWKDate.Visible = True
        Me.colWKDate.VisibleIndex = 0
        '
        'colStatusId
        '
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Visible = True
        Me.colStatusId.VisibleIndex = 1
        Me.colStatusId.ColumnEdit = Me.ddlAttendanceStatus
        '
        'ddlAttendanceStatus
        '
        Me.ddlAttendanceStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlAttendanceStatus.NullText = ""
        Me.ddlAttendanceStatus.ShowHeader = False
        '
        'colRBLeaveType
        '
        Me.colRBLeaveType.Caption = "Leave Type"
        Me.colRBLeaveType.FieldName = "RBLeaveType"
        Me.colRBLeaveType.Visible = True
        Me.colRBLeaveType.VisibleIndex = 2
        '
        'colIsNonWorkingDay
        '
        Me.colIsNonWorkingDay.Caption = "Non Working Day"
        Me.colIsNonWorkingDay.FieldName = "IsNonWorkingDay"
        Me.colIsNonWorkingDay.Visible = True
        Me.colIsNonWorkingDay.VisibleIndex = 3
        '
        'colLeaveSalary
        '
        Me.colLeaveSalary.Caption = "Leave Salary"
        Me.colLeaveSalary.FieldName = "LeaveSalary"
        Me.colLeaveSalary.Visible = True
        Me.colLeaveSalary.VisibleIndex = 4
        '
        'colPayrollMonth
        '
        Me.colPayrollMonth.Caption = "Payroll Month"
        Me.colPayrollMonth.FieldName = "PayrollMonth"
        Me.colPayrollMonth.Visible = True
        Me.colPayrollMonth.VisibleIndex = 5
        '
        'colPayrollSalary
        '
        Me.colPayrollSalary.Caption = "Payroll Salary"
        Me.colPayrollSalary.FieldName = "PayrollSalary"
        Me.colPayrollSalary.Visible = True
        Me.colPayrollSalary.VisibleIndex = 6
        '
        'CalendarControl1
        '
        Me.CalendarControl1.Name = "CalendarControl1"
        Me.CalendarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'tabExpenses
        '
        Me.tabExpenses.Controls.Add(Me.lblToCity)
        Me.tabExpenses.Controls.Add(Me.txtToCity)
        Me.tabExpenses.Controls.Add(Me.LabelControl1)
        Me.tabExpenses.Controls.Add(Me.txtBTLeaveDays)
        Me.tabExpenses.Controls.Add(Me.lblPerdiemPerDay)
        Me.tabExpenses.Controls.Add(Me.txtBTPerDiem)
        Me.tabExpenses.Controls.Add(Me.lblTotalPerdiem)
        Me.tabExpenses.Controls.Add(Me.txtBTTotalPerDiem)
        Me.tabExpenses.Controls.Add(Me.lblAirlineTicket)
        Me.tabExpenses.Controls.Add(Me.txtBTTicket)
        Me.tabExpenses.Controls.Add(Me.lblHotel)
        Me.tabExpenses.Controls.Add(Me.txtBTHotel)
        Me.tabExpenses.Controls.Add(Me.lblEntryVISA)
        Me.tabExpenses.Controls.Add(Me.txtBTVISA)
        Me.tabExpenses.Controls.Add(Me.lblAdvancedPayment)
        Me.tabExpenses.Controls.Add(Me.txtBTAdvancedPayment)
        Me.tabExpenses.Controls.Add(Me.lblTotalExpenses)
        Me.tabExpenses.Controls.Add(Me.txtTotalExpenses)
        Me.tabExpenses.Controls.Add(Me.lblDue)
        Me.tabExpenses.Controls.Add(Me.txtBTDue)
        Me.tabExpenses.Name = "tabExpenses"
        Me.tabExpenses.Text = "Expenses"
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.grdSummary)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Text = "Summary"
        '
        'grdSummary
        '
        Me.grdSummary.Name = "grdSummary"
        Me.grdSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSummary.MainView = Me.grdvSummary
        Me.grdSummary.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttendanceStatusIdS})
        Me.grdSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSummary})
        '
        'grdvSummary
        '
        Me.grdvSummary.Name = "grdvSummary"
        Me.grdvSummary.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWKMonthS, Me.colStatusS, Me.colLeaveSalaryS, Me.colSickLeaveDayNum, Me.colSickLeaveDeduction})
        Me.grdvSummary.GridControl = Me.grdSummary
        Me.grdvSummary.OptionsView.ShowGroupPanel = False
        '
        'colWKMonthS
        '
        Me.colWKMonthS.Caption = "Month"
        Me.colWKMonthS.FieldName = "WKMonth"
        Me.colWKMonthS.Visible = True
        Me.colWKMonthS.VisibleIndex = 0
        '
        'colStatusS
        '
        Me.colStatusS.Caption = "Status"
        Me.colStatusS.FieldName = "StatusId"
        Me.colStatusS.Visible = True
        Me.colStatusS.VisibleIndex = 1
        Me.colStatusS.ColumnEdit = Me.ddlAttendanceStatusIdS
        '
        'ddlAttendanceStatusIdS
        '
        Me.ddlAttendanceStatusIdS.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlAttendanceStatusIdS.NullText = ""
        Me.ddlAttendanceStatusIdS.ShowHeader = False
        '
        'colLeaveSalaryS
        '
        Me.colLeaveSalaryS.Caption = "Leave Salary"
        Me.colLeaveSalaryS.FieldName = "LeaveSalary"
        Me.colLeaveSalaryS.Visible = True
        Me.colLeaveSalaryS.VisibleIndex = 2
        '
        'colSickLeaveDayNum
        '
        Me.colSickLeaveDayNum.Caption = "Sick Leave Day"
        Me.colSickLeaveDayNum.FieldName = "SickLeaveDayNum"
        Me.colSickLeaveDayNum.Visible = True
        Me.colSickLeaveDayNum.VisibleIndex = 3
        '
        'colSickLeaveDeduction
        '
        Me.colSickLeaveDeduction.Caption = "Sick Leave Deduction"
        Me.colSickLeaveDeduction.FieldName = "SickLeaveDeduction"
        Me.colSickLeaveDeduction.Visible = True
        Me.colSickLeaveDeduction.VisibleIndex = 4
        '
        'tabNote
        '
        Me.tabNote.Controls.Add(Me.txtNote)
        Me.tabNote.Controls.Add(Me.txtResumeNote)
        Me.tabNote.Name = "tabNote"
        Me.tabNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(3, 3)
        Me.txtNote.Size = New System.Drawing.Size(978, 300)
        '
        'txtResumeNote
        '
        Me.txtResumeNote.Name = "txtResumeNote"
        Me.txtResumeNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResumeNote.Location = New System.Drawing.Point(3, 310)
        Me.txtResumeNote.Size = New System.Drawing.Size(978, 360)
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'tabWorkflow
        '
        Me.tabWorkflow.Controls.Add(Me.WfRequestInfo1)
        Me.tabWorkflow.Name = "tabWorkflow"
        Me.tabWorkflow.Text = "Workflow"
        '
        'WfRequestInfo1
        '
        Me.WfRequestInfo1.Name = "WfRequestInfo1"
        Me.WfRequestInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(1000, 740)
        '
        'ddlLeaveType
        '
        Me.ddlLeaveType.Name = "ddlLeaveType"
        Me.ddlLeaveType.Location = New System.Drawing.Point(100, 54)
        Me.ddlLeaveType.Size = New System.Drawing.Size(360, 20)
        Me.ddlLeaveType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLeaveType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlLeaveType.Properties.NullText = ""
        Me.ddlLeaveType.Properties.ShowHeader = False
        '
        'txtBTLeaveDays
        '
        Me.txtBTLeaveDays.Name = "txtBTLeaveDays"
        Me.txtBTLeaveDays.Location = New System.Drawing.Point(150, 38)
        Me.txtBTLeaveDays.Size = New System.Drawing.Size(200, 20)
        Me.txtBTLeaveDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblEntryVISA
        '
        Me.lblEntryVISA.Name = "lblEntryVISA"
        Me.lblEntryVISA.Location = New System.Drawing.Point(10, 171)
        Me.lblEntryVISA.Text = "Entry VISA:"
        '
        'txtBTTicket
        '
        Me.txtBTTicket.Name = "txtBTTicket"
        Me.txtBTTicket.Location = New System.Drawing.Point(150, 116)
        Me.txtBTTicket.Size = New System.Drawing.Size(200, 20)
        Me.txtBTTicket.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblAirlineTicket
        '
        Me.lblAirlineTicket.Name = "lblAirlineTicket"
        Me.lblAirlineTicket.Location = New System.Drawing.Point(10, 119)
        Me.lblAirlineTicket.Text = "Airline Ticket:"
        '
        'txtBTHotel
        '
        Me.txtBTHotel.Name = "txtBTHotel"
        Me.txtBTHotel.Location = New System.Drawing.Point(150, 142)
        Me.txtBTHotel.Size = New System.Drawing.Size(200, 20)
        Me.txtBTHotel.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtBTDue
        '
        Me.txtBTDue.Name = "txtBTDue"
        Me.txtBTDue.Location = New System.Drawing.Point(150, 246)
        Me.txtBTDue.Size = New System.Drawing.Size(200, 20)
        Me.txtBTDue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBTDue.Properties.ReadOnly = True
        '
        'lblHotel
        '
        Me.lblHotel.Name = "lblHotel"
        Me.lblHotel.Location = New System.Drawing.Point(10, 145)
        Me.lblHotel.Text = "Hotel:"
        '
        'lblDue
        '
        Me.lblDue.Name = "lblDue"
        Me.lblDue.Location = New System.Drawing.Point(10, 249)
        Me.lblDue.Text = "Due:"
        '
        'txtBTPerDiem
        '
        Me.txtBTPerDiem.Name = "txtBTPerDiem"
        Me.txtBTPerDiem.Location = New System.Drawing.Point(150, 64)
        Me.txtBTPerDiem.Size = New System.Drawing.Size(200, 20)
        Me.txtBTPerDiem.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtTotalExpenses
        '
        Me.txtTotalExpenses.Name = "txtTotalExpenses"
        Me.txtTotalExpenses.Location = New System.Drawing.Point(150, 220)
        Me.txtTotalExpenses.Size = New System.Drawing.Size(200, 20)
        Me.txtTotalExpenses.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalExpenses.Properties.ReadOnly = True
        '
        'lblPerdiemPerDay
        '
        Me.lblPerdiemPerDay.Name = "lblPerdiemPerDay"
        Me.lblPerdiemPerDay.Location = New System.Drawing.Point(10, 67)
        Me.lblPerdiemPerDay.Text = "Per Diem per Day:"
        '
        'lblTotalExpenses
        '
        Me.lblTotalExpenses.Name = "lblTotalExpenses"
        Me.lblTotalExpenses.Location = New System.Drawing.Point(10, 223)
        Me.lblTotalExpenses.Text = "Total Expenses:"
        '
        'txtBTAdvancedPayment
        '
        Me.txtBTAdvancedPayment.Name = "txtBTAdvancedPayment"
        Me.txtBTAdvancedPayment.Location = New System.Drawing.Point(150, 194)
        Me.txtBTAdvancedPayment.Size = New System.Drawing.Size(200, 20)
        Me.txtBTAdvancedPayment.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTotalPerdiem
        '
        Me.lblTotalPerdiem.Name = "lblTotalPerdiem"
        Me.lblTotalPerdiem.Location = New System.Drawing.Point(10, 93)
        Me.lblTotalPerdiem.Text = "Total Per Diem:"
        '
        'lblAdvancedPayment
        '
        Me.lblAdvancedPayment.Name = "lblAdvancedPayment"
        Me.lblAdvancedPayment.Location = New System.Drawing.Point(10, 197)
        Me.lblAdvancedPayment.Text = "Advanced Payment:"
        '
        'txtBTVISA
        '
        Me.txtBTVISA.Name = "txtBTVISA"
        Me.txtBTVISA.Location = New System.Drawing.Point(150, 168)
        Me.txtBTVISA.Size = New System.Drawing.Size(200, 20)
        Me.txtBTVISA.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtBTTotalPerDiem
        '
        Me.txtBTTotalPerDiem.Name = "txtBTTotalPerDiem"
        Me.txtBTTotalPerDiem.Location = New System.Drawing.Point(150, 90)
        Me.txtBTTotalPerDiem.Size = New System.Drawing.Size(200, 20)
        Me.txtBTTotalPerDiem.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBTTotalPerDiem.Properties.ReadOnly = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Location = New System.Drawing.Point(10, 41)
        Me.LabelControl1.Text = "Leave Days:"
        '
        'lblToCity
        '
        Me.lblToCity.Name = "lblToCity"
        Me.lblToCity.Location = New System.Drawing.Point(10, 15)
        Me.lblToCity.Text = "To City:"
        '
        'txtToCity
        '
        Me.txtToCity.Name = "txtToCity"
        Me.txtToCity.Location = New System.Drawing.Point(150, 12)
        Me.txtToCity.Size = New System.Drawing.Size(200, 20)
        '
        'lblLeaveType
        '
        Me.lblLeaveType.Name = "lblLeaveType"
        Me.lblLeaveType.Location = New System.Drawing.Point(8, 57)
        Me.lblLeaveType.Text = "Leave Type:"
        '
        'txtLostBalance
        '
        Me.txtLostBalance.Name = "txtLostBalance"
        Me.txtLostBalance.Location = New System.Drawing.Point(100, 132)
        Me.txtLostBalance.Size = New System.Drawing.Size(130, 20)
        Me.txtLostBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLostBalance.Properties.ReadOnly = True
        '
        'lblLostBalance
        '
        Me.lblLostBalance.Name = "lblLostBalance"
        Me.lblLostBalance.Location = New System.Drawing.Point(8, 135)
        Me.lblLostBalance.Text = "Lost Balance:"
        '
        'txtNetBalance
        '
        Me.txtNetBalance.Name = "txtNetBalance"
        Me.txtNetBalance.Location = New System.Drawing.Point(330, 132)
        Me.txtNetBalance.Size = New System.Drawing.Size(130, 20)
        Me.txtNetBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetBalance.Properties.ReadOnly = True
        '
        'lblNetBalance
        '
        Me.lblNetBalance.Name = "lblNetBalance"
        Me.lblNetBalance.Location = New System.Drawing.Point(240, 135)
        Me.lblNetBalance.Text = "Net Balance:"
        '
        'chkIsPaid
        '
        Me.chkIsPaid.Name = "chkIsPaid"
        Me.chkIsPaid.Location = New System.Drawing.Point(240, 204)
        Me.chkIsPaid.Size = New System.Drawing.Size(225, 20)
        Me.chkIsPaid.Properties.Caption = "Paid"
        '
        'LabelControl2
        '
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Location = New System.Drawing.Point(8, 135)
        Me.LabelControl2.Text = "Leave Days:"
        '
        'txtLeaveDays
        '
        Me.txtLeaveDays.Name = "txtLeaveDays"
        Me.txtLeaveDays.Location = New System.Drawing.Point(100, 132)
        Me.txtLeaveDays.Size = New System.Drawing.Size(130, 20)
        Me.txtLeaveDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chkIsResumed
        '
        Me.chkIsResumed.Name = "chkIsResumed"
        Me.chkIsResumed.Location = New System.Drawing.Point(8, 258)
        Me.chkIsResumed.Size = New System.Drawing.Size(225, 20)
        Me.chkIsResumed.Properties.Caption = "Resumed"
        '
        'rdoOutOfCountry
        '
        Me.rdoOutOfCountry.Name = "rdoOutOfCountry"
        Me.rdoOutOfCountry.Location = New System.Drawing.Point(8, 204)
        Me.rdoOutOfCountry.Size = New System.Drawing.Size(225, 24)
        Me.rdoOutOfCountry.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "In Country"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Out of Country")})
        '
        'chkIsExtension
        '
        Me.chkIsExtension.Name = "chkIsExtension"
        Me.chkIsExtension.Location = New System.Drawing.Point(8, 232)
        Me.chkIsExtension.Size = New System.Drawing.Size(225, 20)
        Me.chkIsExtension.Properties.Caption = "Extension"
        '
        'chkIncludePrevWorkingDays
        '
        Me.chkIncludePrevWorkingDays.Name = "chkIncludePrevWorkingDays"
        Me.chkIncludePrevWorkingDays.Location = New System.Drawing.Point(240, 232)
        Me.chkIncludePrevWorkingDays.Size = New System.Drawing.Size(225, 20)
        Me.chkIncludePrevWorkingDays.Properties.Caption = "Include previous working days"
        '
        'btnPay
        '
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Location = New System.Drawing.Point(124, 86)
        Me.btnPay.Size = New System.Drawing.Size(110, 24)
        Me.btnPay.Text = "Pay"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Location = New System.Drawing.Point(100, 58)
        Me.txtTotalAmount.Size = New System.Drawing.Size(130, 20)
        Me.txtTotalAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnMedicalReport
        '
        Me.btnMedicalReport.Name = "btnMedicalReport"
        Me.btnMedicalReport.Location = New System.Drawing.Point(8, 284)
        Me.btnMedicalReport.Size = New System.Drawing.Size(150, 24)
        Me.btnMedicalReport.Text = "Medical Report"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'dtpTo
        '
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Location = New System.Drawing.Point(330, 80)
        Me.dtpTo.Size = New System.Drawing.Size(130, 20)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'dtpFrom
        '
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Location = New System.Drawing.Point(100, 80)
        Me.dtpFrom.Size = New System.Drawing.Size(130, 20)
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblTo
        '
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Location = New System.Drawing.Point(240, 83)
        Me.lblTo.Text = "To:"
        '
        'lblFrom
        '
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Location = New System.Drawing.Point(8, 83)
        Me.lblFrom.Text = "From:"
        '
        'dtpIssueDate
        '
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.dtpIssueDate.Location = New System.Drawing.Point(100, 106)
        Me.dtpIssueDate.Size = New System.Drawing.Size(130, 20)
        Me.dtpIssueDate.EditValue = Nothing
        Me.dtpIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Location = New System.Drawing.Point(8, 109)
        Me.lblIssueDate.Text = "Issue Date:"
        '
        'qbRelief
        '
        Me.qbRelief.Name = "qbRelief"
        Me.qbRelief.Location = New System.Drawing.Point(330, 132)
        Me.qbRelief.Size = New System.Drawing.Size(130, 20)
        Me.qbRelief.QBType = LORSAZO.Model.Common.ListType.Employee
        '
        'lblReplacement
        '
        Me.lblReplacement.Name = "lblReplacement"
        Me.lblReplacement.Location = New System.Drawing.Point(240, 135)
        Me.lblReplacement.Text = "Replacement:"
        '
        'txtContactInfo
        '
        Me.txtContactInfo.Name = "txtContactInfo"
        Me.txtContactInfo.Location = New System.Drawing.Point(100, 158)
        Me.txtContactInfo.Size = New System.Drawing.Size(360, 40)
        '
        'qbEmployee
        '
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.Location = New System.Drawing.Point(100, 28)
        Me.qbEmployee.Size = New System.Drawing.Size(360, 20)
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        '
        'lblContactInfo
        '
        Me.lblContactInfo.Name = "lblContactInfo"
        Me.lblContactInfo.Location = New System.Drawing.Point(8, 161)
        Me.lblContactInfo.Text = "Contact Info:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Location = New System.Drawing.Point(240, 109)
        Me.lblStatus.Text = "Status:"
        '
        'lblEmployee
        '
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Location = New System.Drawing.Point(8, 31)
        Me.lblEmployee.Text = "Employee:"
        '
        'ddlStatus
        '
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Location = New System.Drawing.Point(330, 106)
        Me.ddlStatus.Size = New System.Drawing.Size(130, 20)
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'btnCalculate
        '
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Location = New System.Drawing.Point(8, 86)
        Me.btnCalculate.Size = New System.Drawing.Size(110, 24)
        Me.btnCalculate.Text = "Calculate"
        '
        'txtBalance
        '
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Location = New System.Drawing.Point(100, 28)
        Me.txtBalance.Size = New System.Drawing.Size(130, 20)
        Me.txtBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalance.Properties.ReadOnly = True
        '
        'lblBalance
        '
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Location = New System.Drawing.Point(8, 31)
        Me.lblBalance.Text = "Balance:"
        '
        'txtCalendarDays
        '
        Me.txtCalendarDays.Name = "txtCalendarDays"
        Me.txtCalendarDays.Location = New System.Drawing.Point(330, 28)
        Me.txtCalendarDays.Size = New System.Drawing.Size(130, 20)
        Me.txtCalendarDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCalendarDays.Properties.ReadOnly = True
        '
        'lblCalendarDays
        '
        Me.lblCalendarDays.Name = "lblCalendarDays"
        Me.lblCalendarDays.Location = New System.Drawing.Point(240, 31)
        Me.lblCalendarDays.Text = "Calendar Days:"
        '
        'txtNewBalance
        '
        Me.txtNewBalance.Name = "txtNewBalance"
        Me.txtNewBalance.Location = New System.Drawing.Point(330, 106)
        Me.txtNewBalance.Size = New System.Drawing.Size(130, 20)
        Me.txtNewBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNewBalance.Properties.ReadOnly = True
        '
        'lblHolidays
        '
        Me.lblHolidays.Name = "lblHolidays"
        Me.lblHolidays.Location = New System.Drawing.Point(240, 57)
        Me.lblHolidays.Text = "Holidays:"
        '
        'txtUnPaid
        '
        Me.txtUnPaid.Name = "txtUnPaid"
        Me.txtUnPaid.Location = New System.Drawing.Point(100, 106)
        Me.txtUnPaid.Size = New System.Drawing.Size(130, 20)
        Me.txtUnPaid.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtUnPaid.Properties.ReadOnly = True
        '
        'txtWeekends
        '
        Me.txtWeekends.Name = "txtWeekends"
        Me.txtWeekends.Location = New System.Drawing.Point(100, 54)
        Me.txtWeekends.Size = New System.Drawing.Size(130, 20)
        Me.txtWeekends.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWeekends.Properties.ReadOnly = True
        '
        'txtPaid
        '
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Location = New System.Drawing.Point(330, 80)
        Me.txtPaid.Size = New System.Drawing.Size(130, 20)
        Me.txtPaid.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaid.Properties.ReadOnly = True
        '
        'lblWeekends
        '
        Me.lblWeekends.Name = "lblWeekends"
        Me.lblWeekends.Location = New System.Drawing.Point(8, 57)
        Me.lblWeekends.Text = "Weekends:"
        '
        'txtHolidays
        '
        Me.txtHolidays.Name = "txtHolidays"
        Me.txtHolidays.Location = New System.Drawing.Point(330, 54)
        Me.txtHolidays.Size = New System.Drawing.Size(130, 20)
        Me.txtHolidays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHolidays.Properties.ReadOnly = True
        '
        'lblRestDays
        '
        Me.lblRestDays.Name = "lblRestDays"
        Me.lblRestDays.Location = New System.Drawing.Point(8, 83)
        Me.lblRestDays.Text = "Rest Days:"
        '
        'txtRestDays
        '
        Me.txtRestDays.Name = "txtRestDays"
        Me.txtRestDays.Location = New System.Drawing.Point(100, 80)
        Me.txtRestDays.Size = New System.Drawing.Size(130, 20)
        Me.txtRestDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRestDays.Properties.ReadOnly = True
        '
        'lblPaid
        '
        Me.lblPaid.Name = "lblPaid"
        Me.lblPaid.Location = New System.Drawing.Point(240, 83)
        Me.lblPaid.Text = "Paid:"
        '
        'lblNewBalance
        '
        Me.lblNewBalance.Name = "lblNewBalance"
        Me.lblNewBalance.Location = New System.Drawing.Point(240, 109)
        Me.lblNewBalance.Text = "New Balance:"
        '
        'lblUnPaid
        '
        Me.lblUnPaid.Name = "lblUnPaid"
        Me.lblUnPaid.Location = New System.Drawing.Point(8, 109)
        Me.lblUnPaid.Text = "Unpaid:"
        '
        'rdoADMethod
        '
        Me.rdoADMethod.Name = "rdoADMethod"
        Me.rdoADMethod.Location = New System.Drawing.Point(8, 28)
        Me.rdoADMethod.Size = New System.Drawing.Size(225, 24)
        '
        'chkIsUnPaidLeave
        '
        Me.chkIsUnPaidLeave.Name = "chkIsUnPaidLeave"
        Me.chkIsUnPaidLeave.Location = New System.Drawing.Point(240, 30)
        Me.chkIsUnPaidLeave.Size = New System.Drawing.Size(220, 20)
        Me.chkIsUnPaidLeave.Properties.Caption = "Unpaid leave"
        '
        'btnProvisionAdjustmentOnly
        '
        Me.btnProvisionAdjustmentOnly.Name = "btnProvisionAdjustmentOnly"
        Me.btnProvisionAdjustmentOnly.Location = New System.Drawing.Point(240, 86)
        Me.btnProvisionAdjustmentOnly.Size = New System.Drawing.Size(180, 24)
        Me.btnProvisionAdjustmentOnly.Text = "Provision Adjustment Only"
        '
        'chkPayASAP
        '
        Me.chkPayASAP.Name = "chkPayASAP"
        Me.chkPayASAP.Location = New System.Drawing.Point(240, 258)
        Me.chkPayASAP.Size = New System.Drawing.Size(225, 20)
        Me.chkPayASAP.Properties.Caption = "Pay as soon as possible"
        '
        'LeaveFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 740)
        Me.Controls.Add(Me.tabs)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "LeaveFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leave"
        CType(Me.tabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLeaveInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLeaveSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLeaveAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLeaveDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttendanceStatusIdS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResumeNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLeaveType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTLeaveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTTicket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTHotel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTPerDiem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTAdvancedPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTVISA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBTTotalPerDiem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLostBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLeaveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsResumed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoOutOfCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludePrevWorkingDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalendarDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeekends.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHolidays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRestDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoADMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsUnPaidLeave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPayASAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWorkflow.ResumeLayout(False)
        Me.tabDocuments.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.tabCalendar.ResumeLayout(False)
        Me.tabList.ResumeLayout(False)
        Me.tabNote.ResumeLayout(False)
        Me.tabExpenses.ResumeLayout(False)
        Me.grpLeaveAmount.ResumeLayout(False)
        Me.grpLeaveSummary.ResumeLayout(False)
        Me.grpLeaveInfo.ResumeLayout(False)
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbRelief As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblReplacement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents qbEmployee As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblContactInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents CalendarControl1 As DevExpress.XtraEditors.Controls.CalendarControl
    Friend WithEvents grdLeaveDays As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLeaveDays As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colWKDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlAttendanceStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnCalculate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colLeaveSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpLeaveInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabList As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabCalendar As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtBalance As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCalendarDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblCalendarDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewBalance As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblHolidays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnPaid As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtWeekends As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPaid As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblWeekends As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHolidays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblRestDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRestDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPaid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnPaid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpLeaveSummary As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpLeaveAmount As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rdoADMethod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkIsUnPaidLeave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colPayrollMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AttensionCtrl1 As LORSAZO.AttensionCtrl
    Friend WithEvents colPayrollSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnProvisionAdjustmentOnly As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents colRBLeaveType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabWorkflow As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkPayASAP As DevExpress.XtraEditors.CheckEdit
End Class
