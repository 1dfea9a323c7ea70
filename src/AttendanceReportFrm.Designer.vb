Partial Class AttendanceReportFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.lblDepartment = New DevExpress.XtraEditors.LabelControl()
        Me.ddlOU = New LORSAZO.STreelistLookupEdit()
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl()
        Me.qbPosition = New LORSAZO.QBrowseFieldCtrl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPostToPD = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRecords = New DevExpress.XtraEditors.LabelControl()
        Me.tabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDetailed = New DevExpress.XtraTab.XtraTabPage()
        Me.tabAbsense = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPunches = New DevExpress.XtraTab.XtraTabPage()
        Me.grdSummary = New DevExpress.XtraGrid.GridControl()
        Me.grdvSummary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDetailed = New DevExpress.XtraGrid.GridControl()
        Me.grdvDetailed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAbsense = New DevExpress.XtraGrid.GridControl()
        Me.grdvAbsense = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdPunches = New DevExpress.XtraGrid.GridControl()
        Me.grdvPunches = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ddlPunchStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlShift = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlLeaveStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlEPunch = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeNo1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeeName1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOUName1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPositionName1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndSummaryShift1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.coCheckInLat = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckInExtra = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckOutEarly = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckOutExtra = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndSummaryShift2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.coCheckInLate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckIn2Extra = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckOut2Early = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coCheckOut2Extra = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndOverall = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colOverall = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOverallHours = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOverallDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndWKDate = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeNo2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeeName2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOUName2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPositionName2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colWKDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colShiftId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colShiftDayTypeId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colShiftDayTypeCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLeaveStatusId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndDetailedShift1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCheckIn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn1Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn1LateMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn1ExtraMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut1Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut1EarlyMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut1ExtraMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndDetailedShift2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCheckIn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn2Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn2LateMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckIn2ExtraMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut2Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut2EarlyMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckOut2ExtraMin = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeeNo3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPositionName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPunchTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReaderName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsEPunch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDistance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeNo4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPositionName4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsAssignedOU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        '
        'SplitContainerControl1: the filters on the left, the report's tabs on the right
        '
        Me.lblFrom.Name = "lblFrom" : Me.lblFrom.Location = New System.Drawing.Point(8, 10) : Me.lblFrom.Size = New System.Drawing.Size(180, 14) : Me.lblFrom.Text = "From:"
        Me.dtpFrom.Name = "dtpFrom" : Me.dtpFrom.Location = New System.Drawing.Point(8, 28) : Me.dtpFrom.Size = New System.Drawing.Size(180, 20) : Me.dtpFrom.EditValue = Nothing
        Me.lblTo.Name = "lblTo" : Me.lblTo.Location = New System.Drawing.Point(8, 54) : Me.lblTo.Size = New System.Drawing.Size(180, 14) : Me.lblTo.Text = "To:"
        Me.dtpTo.Name = "dtpTo" : Me.dtpTo.Location = New System.Drawing.Point(8, 72) : Me.dtpTo.Size = New System.Drawing.Size(180, 20) : Me.dtpTo.EditValue = Nothing
        Me.LabelControl1.Name = "LabelControl1" : Me.LabelControl1.Location = New System.Drawing.Point(8, 98) : Me.LabelControl1.Size = New System.Drawing.Size(180, 14) : Me.LabelControl1.Text = "Employee:"
        Me.qbEmployee.Name = "qbEmployee" : Me.qbEmployee.Location = New System.Drawing.Point(8, 116) : Me.qbEmployee.Size = New System.Drawing.Size(180, 20)
        Me.lblDepartment.Name = "lblDepartment" : Me.lblDepartment.Location = New System.Drawing.Point(8, 142) : Me.lblDepartment.Size = New System.Drawing.Size(180, 14) : Me.lblDepartment.Text = "Department:"
        Me.ddlOU.Name = "ddlOU" : Me.ddlOU.Location = New System.Drawing.Point(8, 160) : Me.ddlOU.Size = New System.Drawing.Size(180, 20)
        Me.lblPosition.Name = "lblPosition" : Me.lblPosition.Location = New System.Drawing.Point(8, 186) : Me.lblPosition.Size = New System.Drawing.Size(180, 14) : Me.lblPosition.Text = "Position:"
        Me.qbPosition.Name = "qbPosition" : Me.qbPosition.Location = New System.Drawing.Point(8, 204) : Me.qbPosition.Size = New System.Drawing.Size(180, 20)
        Me.qbEmployee.EditValue = -1 : Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee : Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView : Me.qbEmployee.QBEnabled = True
        Me.qbPosition.EditValue = -1 : Me.qbPosition.QBType = LORSAZO.Model.Common.ListType.Position : Me.qbPosition.QBView = LORSAZO.QuickBrowseView.ListView : Me.qbPosition.QBEnabled = True
        Me.btnRefresh.Name = "btnRefresh" : Me.btnRefresh.Location = New System.Drawing.Point(8, 236) : Me.btnRefresh.Size = New System.Drawing.Size(180, 24) : Me.btnRefresh.Text = "Refresh"
        Me.btnExport.Name = "btnExport" : Me.btnExport.Location = New System.Drawing.Point(8, 264) : Me.btnExport.Size = New System.Drawing.Size(180, 24) : Me.btnExport.Text = "Export to Excel"
        Me.btnPrint.Name = "btnPrint" : Me.btnPrint.Location = New System.Drawing.Point(8, 292) : Me.btnPrint.Size = New System.Drawing.Size(180, 24) : Me.btnPrint.Text = "Print"
        Me.btnPostToPD.Name = "btnPostToPD" : Me.btnPostToPD.Location = New System.Drawing.Point(8, 320) : Me.btnPostToPD.Size = New System.Drawing.Size(180, 24) : Me.btnPostToPD.Text = "Post to P&&D"
        Me.lblRecords.Name = "lblRecords" : Me.lblRecords.Location = New System.Drawing.Point(8, 348) : Me.lblRecords.Size = New System.Drawing.Size(180, 14) : Me.lblRecords.Text = ""
        Me.SplitContainerControl1.Name = "SplitContainerControl1" : Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill : Me.SplitContainerControl1.SplitterPosition = 200
        Me.SplitContainerControl1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFrom, Me.dtpFrom, Me.lblTo, Me.dtpTo, Me.LabelControl1, Me.qbEmployee, Me.lblDepartment, Me.ddlOU, Me.lblPosition, Me.qbPosition, Me.btnRefresh, Me.btnExport, Me.btnPrint, Me.btnPostToPD, Me.lblRecords})
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.tabControl)
        '
        'tabControl: a tab and a grid for each report
        '
        Me.tabSummary.Name = "tabSummary" : Me.tabSummary.Text = "Summary" : Me.tabSummary.Controls.Add(Me.grdSummary)
        Me.grdSummary.Name = "grdSummary" : Me.grdSummary.Dock = System.Windows.Forms.DockStyle.Fill : Me.grdSummary.MainView = Me.grdvSummary
        Me.grdSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSummary})
        Me.grdvSummary.Name = "grdvSummary" : Me.grdvSummary.GridControl = Me.grdSummary : Me.grdvSummary.OptionsBehavior.Editable = False
        Me.tabDetailed.Name = "tabDetailed" : Me.tabDetailed.Text = "Detailed" : Me.tabDetailed.Controls.Add(Me.grdDetailed)
        Me.grdDetailed.Name = "grdDetailed" : Me.grdDetailed.Dock = System.Windows.Forms.DockStyle.Fill : Me.grdDetailed.MainView = Me.grdvDetailed
        Me.grdDetailed.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvDetailed})
        Me.grdvDetailed.Name = "grdvDetailed" : Me.grdvDetailed.GridControl = Me.grdDetailed : Me.grdvDetailed.OptionsBehavior.Editable = False
        Me.tabAbsense.Name = "tabAbsense" : Me.tabAbsense.Text = "Absence" : Me.tabAbsense.Controls.Add(Me.grdAbsense)
        Me.grdAbsense.Name = "grdAbsense" : Me.grdAbsense.Dock = System.Windows.Forms.DockStyle.Fill : Me.grdAbsense.MainView = Me.grdvAbsense
        Me.grdAbsense.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvAbsense})
        Me.grdvAbsense.Name = "grdvAbsense" : Me.grdvAbsense.GridControl = Me.grdAbsense : Me.grdvAbsense.OptionsBehavior.Editable = False
        Me.tabPunches.Name = "tabPunches" : Me.tabPunches.Text = "Punches" : Me.tabPunches.Controls.Add(Me.grdPunches)
        Me.grdPunches.Name = "grdPunches" : Me.grdPunches.Dock = System.Windows.Forms.DockStyle.Fill : Me.grdPunches.MainView = Me.grdvPunches
        Me.grdPunches.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPunches})
        Me.grdvPunches.Name = "grdvPunches" : Me.grdvPunches.GridControl = Me.grdPunches : Me.grdvPunches.OptionsBehavior.Editable = False
        Me.tabControl.Name = "tabControl" : Me.tabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSummary, Me.tabDetailed, Me.tabAbsense, Me.tabPunches})
        Me.tabControl.SelectedTabPage = Me.tabSummary
        Me.grdDetailed.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPunchStatus, Me.ddlShift, Me.ddlLeaveStatus})
        Me.grdPunches.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlEPunch})
        Me.ddlPunchStatus.Name = "ddlPunchStatus" : Me.ddlPunchStatus.NullText = "" : Me.ddlPunchStatus.ShowHeader = False
        Me.ddlPunchStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlShift.Name = "ddlShift" : Me.ddlShift.NullText = "" : Me.ddlShift.ShowHeader = False
        Me.ddlShift.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlLeaveStatus.Name = "ddlLeaveStatus" : Me.ddlLeaveStatus.NullText = "" : Me.ddlLeaveStatus.ShowHeader = False
        Me.ddlLeaveStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlEPunch.Name = "ddlEPunch" : Me.ddlEPunch.SmallImages = Me.SvgImageCollection1
        Me.ddlEPunch.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Device", False, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mobile", True, -1)})
        '
        'grdvSummary
        '
        Me.grdvSummary.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.bndSummaryShift1, Me.bndSummaryShift2, Me.bndOverall})
        Me.grdvSummary.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeNo1, Me.colEmployeeName1, Me.colIdNumber1, Me.colOUName1, Me.colPositionName1, Me.coCheckInLat, Me.coCheckInExtra, Me.coCheckOutEarly, Me.coCheckOutExtra, Me.coCheckInLate, Me.coCheckIn2Extra, Me.coCheckOut2Early, Me.coCheckOut2Extra, Me.colOverall, Me.colOverallHours, Me.colOverallDays})
        Me.GridBand1.Name = "GridBand1" : Me.GridBand1.Caption = "Employee" : Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridBand1.Columns.Add(Me.colEmployeeNo1)
        Me.colEmployeeNo1.Name = "colEmployeeNo1" : Me.colEmployeeNo1.FieldName = "EmployeeNo" : Me.colEmployeeNo1.Caption = "No." : Me.colEmployeeNo1.Visible = True : Me.colEmployeeNo1.VisibleIndex = 0
        Me.GridBand1.Columns.Add(Me.colEmployeeName1)
        Me.colEmployeeName1.Name = "colEmployeeName1" : Me.colEmployeeName1.FieldName = "EmployeeName" : Me.colEmployeeName1.Caption = "Employee" : Me.colEmployeeName1.Visible = True : Me.colEmployeeName1.VisibleIndex = 1
        Me.GridBand1.Columns.Add(Me.colIdNumber1)
        Me.colIdNumber1.Name = "colIdNumber1" : Me.colIdNumber1.FieldName = "IdNumber" : Me.colIdNumber1.Caption = "Id Number" : Me.colIdNumber1.Visible = True : Me.colIdNumber1.VisibleIndex = 2
        Me.GridBand1.Columns.Add(Me.colOUName1)
        Me.colOUName1.Name = "colOUName1" : Me.colOUName1.FieldName = "OUName" : Me.colOUName1.Caption = "Department" : Me.colOUName1.Visible = True : Me.colOUName1.VisibleIndex = 3
        Me.GridBand1.Columns.Add(Me.colPositionName1)
        Me.colPositionName1.Name = "colPositionName1" : Me.colPositionName1.FieldName = "PositionName" : Me.colPositionName1.Caption = "Position" : Me.colPositionName1.Visible = True : Me.colPositionName1.VisibleIndex = 4
        Me.bndSummaryShift1.Name = "bndSummaryShift1" : Me.bndSummaryShift1.Caption = "Shift 1" : Me.bndSummaryShift1.VisibleIndex = 1
        Me.bndSummaryShift1.Columns.Add(Me.coCheckInLat)
        Me.coCheckInLat.Name = "coCheckInLat" : Me.coCheckInLat.FieldName = "CheckIn1LateMin" : Me.coCheckInLat.Caption = "Late In" : Me.coCheckInLat.Visible = True : Me.coCheckInLat.VisibleIndex = 0
        Me.bndSummaryShift1.Columns.Add(Me.coCheckInExtra)
        Me.coCheckInExtra.Name = "coCheckInExtra" : Me.coCheckInExtra.FieldName = "CheckIn1ExtraMin" : Me.coCheckInExtra.Caption = "Extra In" : Me.coCheckInExtra.Visible = True : Me.coCheckInExtra.VisibleIndex = 1
        Me.bndSummaryShift1.Columns.Add(Me.coCheckOutEarly)
        Me.coCheckOutEarly.Name = "coCheckOutEarly" : Me.coCheckOutEarly.FieldName = "CheckOut1EarlyMin" : Me.coCheckOutEarly.Caption = "Early Out" : Me.coCheckOutEarly.Visible = True : Me.coCheckOutEarly.VisibleIndex = 2
        Me.bndSummaryShift1.Columns.Add(Me.coCheckOutExtra)
        Me.coCheckOutExtra.Name = "coCheckOutExtra" : Me.coCheckOutExtra.FieldName = "CheckOut1ExtraMin" : Me.coCheckOutExtra.Caption = "Extra Out" : Me.coCheckOutExtra.Visible = True : Me.coCheckOutExtra.VisibleIndex = 3
        Me.bndSummaryShift2.Name = "bndSummaryShift2" : Me.bndSummaryShift2.Caption = "Shift 2" : Me.bndSummaryShift2.VisibleIndex = 2
        Me.bndSummaryShift2.Columns.Add(Me.coCheckInLate)
        Me.coCheckInLate.Name = "coCheckInLate" : Me.coCheckInLate.FieldName = "CheckIn2LateMin" : Me.coCheckInLate.Caption = "Late In" : Me.coCheckInLate.Visible = True : Me.coCheckInLate.VisibleIndex = 0
        Me.bndSummaryShift2.Columns.Add(Me.coCheckIn2Extra)
        Me.coCheckIn2Extra.Name = "coCheckIn2Extra" : Me.coCheckIn2Extra.FieldName = "CheckIn2ExtraMin" : Me.coCheckIn2Extra.Caption = "Extra In" : Me.coCheckIn2Extra.Visible = True : Me.coCheckIn2Extra.VisibleIndex = 1
        Me.bndSummaryShift2.Columns.Add(Me.coCheckOut2Early)
        Me.coCheckOut2Early.Name = "coCheckOut2Early" : Me.coCheckOut2Early.FieldName = "CheckOut2EarlyMin" : Me.coCheckOut2Early.Caption = "Early Out" : Me.coCheckOut2Early.Visible = True : Me.coCheckOut2Early.VisibleIndex = 2
        Me.bndSummaryShift2.Columns.Add(Me.coCheckOut2Extra)
        Me.coCheckOut2Extra.Name = "coCheckOut2Extra" : Me.coCheckOut2Extra.FieldName = "CheckOut2ExtraMin" : Me.coCheckOut2Extra.Caption = "Extra Out" : Me.coCheckOut2Extra.Visible = True : Me.coCheckOut2Extra.VisibleIndex = 3
        Me.bndOverall.Name = "bndOverall" : Me.bndOverall.Caption = "Overall" : Me.bndOverall.VisibleIndex = 3
        Me.bndOverall.Columns.Add(Me.colOverall)
        Me.colOverall.Name = "colOverall" : Me.colOverall.FieldName = "Overall" : Me.colOverall.Caption = "Minutes" : Me.colOverall.Visible = True : Me.colOverall.VisibleIndex = 0
        Me.bndOverall.Columns.Add(Me.colOverallHours)
        Me.colOverallHours.Name = "colOverallHours" : Me.colOverallHours.FieldName = "OverallHours" : Me.colOverallHours.Caption = "Hours" : Me.colOverallHours.Visible = True : Me.colOverallHours.VisibleIndex = 1
        Me.bndOverall.Columns.Add(Me.colOverallDays)
        Me.colOverallDays.Name = "colOverallDays" : Me.colOverallDays.FieldName = "OverallDays" : Me.colOverallDays.Caption = "Days" : Me.colOverallDays.Visible = True : Me.colOverallDays.VisibleIndex = 2
        '
        'grdvDetailed
        '
        Me.grdvDetailed.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndWKDate, Me.bndDetailedShift1, Me.bndDetailedShift2})
        Me.grdvDetailed.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeNo2, Me.colEmployeeName2, Me.colIdNumber2, Me.colOUName2, Me.colPositionName2, Me.colWKDate, Me.colShiftId, Me.colShiftDayTypeId, Me.colShiftDayTypeCode, Me.colLeaveStatusId, Me.colCheckIn1, Me.colCheckIn1Status, Me.colCheckIn1LateMin, Me.colCheckIn1ExtraMin, Me.colCheckOut1, Me.colCheckOut1Status, Me.colCheckOut1EarlyMin, Me.colCheckOut1ExtraMin, Me.colCheckIn2, Me.colCheckIn2Status, Me.colCheckIn2LateMin, Me.colCheckIn2ExtraMin, Me.colCheckOut2, Me.colCheckOut2Status, Me.colCheckOut2EarlyMin, Me.colCheckOut2ExtraMin})
        Me.bndWKDate.Name = "bndWKDate" : Me.bndWKDate.Caption = "Day" : Me.bndWKDate.VisibleIndex = 0
        Me.bndWKDate.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.bndWKDate.Columns.Add(Me.colEmployeeNo2)
        Me.colEmployeeNo2.Name = "colEmployeeNo2" : Me.colEmployeeNo2.FieldName = "EmployeeNo" : Me.colEmployeeNo2.Caption = "No." : Me.colEmployeeNo2.Visible = True : Me.colEmployeeNo2.VisibleIndex = 0
        Me.bndWKDate.Columns.Add(Me.colEmployeeName2)
        Me.colEmployeeName2.Name = "colEmployeeName2" : Me.colEmployeeName2.FieldName = "EmployeeName" : Me.colEmployeeName2.Caption = "Employee" : Me.colEmployeeName2.Visible = True : Me.colEmployeeName2.VisibleIndex = 1
        Me.bndWKDate.Columns.Add(Me.colIdNumber2)
        Me.colIdNumber2.Name = "colIdNumber2" : Me.colIdNumber2.FieldName = "IdNumber" : Me.colIdNumber2.Caption = "Id Number" : Me.colIdNumber2.Visible = True : Me.colIdNumber2.VisibleIndex = 2
        Me.bndWKDate.Columns.Add(Me.colOUName2)
        Me.colOUName2.Name = "colOUName2" : Me.colOUName2.FieldName = "OUName" : Me.colOUName2.Caption = "Department" : Me.colOUName2.Visible = True : Me.colOUName2.VisibleIndex = 3
        Me.bndWKDate.Columns.Add(Me.colPositionName2)
        Me.colPositionName2.Name = "colPositionName2" : Me.colPositionName2.FieldName = "PositionName" : Me.colPositionName2.Caption = "Position" : Me.colPositionName2.Visible = True : Me.colPositionName2.VisibleIndex = 4
        Me.bndWKDate.Columns.Add(Me.colWKDate)
        Me.colWKDate.Name = "colWKDate" : Me.colWKDate.FieldName = "WKDate" : Me.colWKDate.Caption = "Date" : Me.colWKDate.Visible = True : Me.colWKDate.VisibleIndex = 5
        Me.bndWKDate.Columns.Add(Me.colShiftId)
        Me.colShiftId.Name = "colShiftId" : Me.colShiftId.FieldName = "ShiftId" : Me.colShiftId.Caption = "Shift" : Me.colShiftId.Visible = True : Me.colShiftId.VisibleIndex = 6
        Me.colShiftId.ColumnEdit = Me.ddlShift
        Me.bndWKDate.Columns.Add(Me.colShiftDayTypeId)
        Me.colShiftDayTypeId.Name = "colShiftDayTypeId" : Me.colShiftDayTypeId.FieldName = "ShiftDayTypeId" : Me.colShiftDayTypeId.Caption = "Day Type Id"
        Me.bndWKDate.Columns.Add(Me.colShiftDayTypeCode)
        Me.colShiftDayTypeCode.Name = "colShiftDayTypeCode" : Me.colShiftDayTypeCode.FieldName = "ShiftDayTypeCode" : Me.colShiftDayTypeCode.Caption = "Day Type" : Me.colShiftDayTypeCode.Visible = True : Me.colShiftDayTypeCode.VisibleIndex = 8
        Me.bndWKDate.Columns.Add(Me.colLeaveStatusId)
        Me.colLeaveStatusId.Name = "colLeaveStatusId" : Me.colLeaveStatusId.FieldName = "LeaveStatusId" : Me.colLeaveStatusId.Caption = "Status" : Me.colLeaveStatusId.Visible = True : Me.colLeaveStatusId.VisibleIndex = 9
        Me.colLeaveStatusId.ColumnEdit = Me.ddlLeaveStatus
        Me.bndDetailedShift1.Name = "bndDetailedShift1" : Me.bndDetailedShift1.Caption = "Shift 1" : Me.bndDetailedShift1.VisibleIndex = 1
        Me.bndDetailedShift1.Columns.Add(Me.colCheckIn1)
        Me.colCheckIn1.Name = "colCheckIn1" : Me.colCheckIn1.FieldName = "CheckIn1" : Me.colCheckIn1.Caption = "In" : Me.colCheckIn1.Visible = True : Me.colCheckIn1.VisibleIndex = 0
        Me.bndDetailedShift1.Columns.Add(Me.colCheckIn1Status)
        Me.colCheckIn1Status.Name = "colCheckIn1Status" : Me.colCheckIn1Status.FieldName = "CheckIn1Status" : Me.colCheckIn1Status.Caption = "Status" : Me.colCheckIn1Status.Visible = True : Me.colCheckIn1Status.VisibleIndex = 1
        Me.colCheckIn1Status.ColumnEdit = Me.ddlPunchStatus
        Me.bndDetailedShift1.Columns.Add(Me.colCheckIn1LateMin)
        Me.colCheckIn1LateMin.Name = "colCheckIn1LateMin" : Me.colCheckIn1LateMin.FieldName = "CheckIn1LateMin" : Me.colCheckIn1LateMin.Caption = "Late" : Me.colCheckIn1LateMin.Visible = True : Me.colCheckIn1LateMin.VisibleIndex = 2
        Me.bndDetailedShift1.Columns.Add(Me.colCheckIn1ExtraMin)
        Me.colCheckIn1ExtraMin.Name = "colCheckIn1ExtraMin" : Me.colCheckIn1ExtraMin.FieldName = "CheckIn1ExtraMin" : Me.colCheckIn1ExtraMin.Caption = "Extra" : Me.colCheckIn1ExtraMin.Visible = True : Me.colCheckIn1ExtraMin.VisibleIndex = 3
        Me.bndDetailedShift1.Columns.Add(Me.colCheckOut1)
        Me.colCheckOut1.Name = "colCheckOut1" : Me.colCheckOut1.FieldName = "CheckOut1" : Me.colCheckOut1.Caption = "Out" : Me.colCheckOut1.Visible = True : Me.colCheckOut1.VisibleIndex = 4
        Me.bndDetailedShift1.Columns.Add(Me.colCheckOut1Status)
        Me.colCheckOut1Status.Name = "colCheckOut1Status" : Me.colCheckOut1Status.FieldName = "CheckOut1Status" : Me.colCheckOut1Status.Caption = "Status" : Me.colCheckOut1Status.Visible = True : Me.colCheckOut1Status.VisibleIndex = 5
        Me.colCheckOut1Status.ColumnEdit = Me.ddlPunchStatus
        Me.bndDetailedShift1.Columns.Add(Me.colCheckOut1EarlyMin)
        Me.colCheckOut1EarlyMin.Name = "colCheckOut1EarlyMin" : Me.colCheckOut1EarlyMin.FieldName = "CheckOut1EarlyMin" : Me.colCheckOut1EarlyMin.Caption = "Early" : Me.colCheckOut1EarlyMin.Visible = True : Me.colCheckOut1EarlyMin.VisibleIndex = 6
        Me.bndDetailedShift1.Columns.Add(Me.colCheckOut1ExtraMin)
        Me.colCheckOut1ExtraMin.Name = "colCheckOut1ExtraMin" : Me.colCheckOut1ExtraMin.FieldName = "CheckOut1ExtraMin" : Me.colCheckOut1ExtraMin.Caption = "Extra" : Me.colCheckOut1ExtraMin.Visible = True : Me.colCheckOut1ExtraMin.VisibleIndex = 7
        Me.bndDetailedShift2.Name = "bndDetailedShift2" : Me.bndDetailedShift2.Caption = "Shift 2" : Me.bndDetailedShift2.VisibleIndex = 2
        Me.bndDetailedShift2.Columns.Add(Me.colCheckIn2)
        Me.colCheckIn2.Name = "colCheckIn2" : Me.colCheckIn2.FieldName = "CheckIn2" : Me.colCheckIn2.Caption = "In" : Me.colCheckIn2.Visible = True : Me.colCheckIn2.VisibleIndex = 0
        Me.bndDetailedShift2.Columns.Add(Me.colCheckIn2Status)
        Me.colCheckIn2Status.Name = "colCheckIn2Status" : Me.colCheckIn2Status.FieldName = "CheckIn2Status" : Me.colCheckIn2Status.Caption = "Status" : Me.colCheckIn2Status.Visible = True : Me.colCheckIn2Status.VisibleIndex = 1
        Me.colCheckIn2Status.ColumnEdit = Me.ddlPunchStatus
        Me.bndDetailedShift2.Columns.Add(Me.colCheckIn2LateMin)
        Me.colCheckIn2LateMin.Name = "colCheckIn2LateMin" : Me.colCheckIn2LateMin.FieldName = "CheckIn2LateMin" : Me.colCheckIn2LateMin.Caption = "Late" : Me.colCheckIn2LateMin.Visible = True : Me.colCheckIn2LateMin.VisibleIndex = 2
        Me.bndDetailedShift2.Columns.Add(Me.colCheckIn2ExtraMin)
        Me.colCheckIn2ExtraMin.Name = "colCheckIn2ExtraMin" : Me.colCheckIn2ExtraMin.FieldName = "CheckIn2ExtraMin" : Me.colCheckIn2ExtraMin.Caption = "Extra" : Me.colCheckIn2ExtraMin.Visible = True : Me.colCheckIn2ExtraMin.VisibleIndex = 3
        Me.bndDetailedShift2.Columns.Add(Me.colCheckOut2)
        Me.colCheckOut2.Name = "colCheckOut2" : Me.colCheckOut2.FieldName = "CheckOut2" : Me.colCheckOut2.Caption = "Out" : Me.colCheckOut2.Visible = True : Me.colCheckOut2.VisibleIndex = 4
        Me.bndDetailedShift2.Columns.Add(Me.colCheckOut2Status)
        Me.colCheckOut2Status.Name = "colCheckOut2Status" : Me.colCheckOut2Status.FieldName = "CheckOut2Status" : Me.colCheckOut2Status.Caption = "Status" : Me.colCheckOut2Status.Visible = True : Me.colCheckOut2Status.VisibleIndex = 5
        Me.colCheckOut2Status.ColumnEdit = Me.ddlPunchStatus
        Me.bndDetailedShift2.Columns.Add(Me.colCheckOut2EarlyMin)
        Me.colCheckOut2EarlyMin.Name = "colCheckOut2EarlyMin" : Me.colCheckOut2EarlyMin.FieldName = "CheckOut2EarlyMin" : Me.colCheckOut2EarlyMin.Caption = "Early" : Me.colCheckOut2EarlyMin.Visible = True : Me.colCheckOut2EarlyMin.VisibleIndex = 6
        Me.bndDetailedShift2.Columns.Add(Me.colCheckOut2ExtraMin)
        Me.colCheckOut2ExtraMin.Name = "colCheckOut2ExtraMin" : Me.colCheckOut2ExtraMin.FieldName = "CheckOut2ExtraMin" : Me.colCheckOut2ExtraMin.Caption = "Extra" : Me.colCheckOut2ExtraMin.Visible = True : Me.colCheckOut2ExtraMin.VisibleIndex = 7
        '
        'grdvPunches
        '
        Me.grdvPunches.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeNo3, Me.colEmployeeName3, Me.colIdNumber3, Me.colOUName3, Me.colPositionName3, Me.colPunchTime, Me.colReaderName3, Me.colIsEPunch, Me.colDistance, Me.colNote, Me.colCreatedOn})
        Me.colEmployeeNo3.Name = "colEmployeeNo3" : Me.colEmployeeNo3.FieldName = "EmployeeNo" : Me.colEmployeeNo3.Caption = "No." : Me.colEmployeeNo3.Visible = True : Me.colEmployeeNo3.VisibleIndex = 0
        Me.colEmployeeName3.Name = "colEmployeeName3" : Me.colEmployeeName3.FieldName = "EmployeeName" : Me.colEmployeeName3.Caption = "Employee" : Me.colEmployeeName3.Visible = True : Me.colEmployeeName3.VisibleIndex = 1
        Me.colIdNumber3.Name = "colIdNumber3" : Me.colIdNumber3.FieldName = "IdNumber" : Me.colIdNumber3.Caption = "Id Number" : Me.colIdNumber3.Visible = True : Me.colIdNumber3.VisibleIndex = 2
        Me.colOUName3.Name = "colOUName3" : Me.colOUName3.FieldName = "OUName" : Me.colOUName3.Caption = "Department" : Me.colOUName3.Visible = True : Me.colOUName3.VisibleIndex = 3
        Me.colPositionName3.Name = "colPositionName3" : Me.colPositionName3.FieldName = "PositionName" : Me.colPositionName3.Caption = "Position" : Me.colPositionName3.Visible = True : Me.colPositionName3.VisibleIndex = 4
        Me.colPunchTime.Name = "colPunchTime" : Me.colPunchTime.FieldName = "PunchTime" : Me.colPunchTime.Caption = "Punch Time" : Me.colPunchTime.Visible = True : Me.colPunchTime.VisibleIndex = 5
        Me.colReaderName3.Name = "colReaderName3" : Me.colReaderName3.FieldName = "ReaderName" : Me.colReaderName3.Caption = "Reader" : Me.colReaderName3.Visible = True : Me.colReaderName3.VisibleIndex = 6
        Me.colIsEPunch.Name = "colIsEPunch" : Me.colIsEPunch.FieldName = "IsEPunch" : Me.colIsEPunch.Caption = "E-Punch" : Me.colIsEPunch.Visible = True : Me.colIsEPunch.VisibleIndex = 7
        Me.colIsEPunch.ColumnEdit = Me.ddlEPunch
        Me.colDistance.Name = "colDistance" : Me.colDistance.FieldName = "Distance" : Me.colDistance.Caption = "Distance" : Me.colDistance.Visible = True : Me.colDistance.VisibleIndex = 8
        Me.colNote.Name = "colNote" : Me.colNote.FieldName = "Note" : Me.colNote.Caption = "Note" : Me.colNote.Visible = True : Me.colNote.VisibleIndex = 9
        Me.colCreatedOn.Name = "colCreatedOn" : Me.colCreatedOn.FieldName = "CreatedOn" : Me.colCreatedOn.Caption = "Created On" : Me.colCreatedOn.Visible = True : Me.colCreatedOn.VisibleIndex = 10
        '
        'grdvAbsense
        '
        Me.grdvAbsense.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeNo4, Me.colEmployeeName4, Me.colIdNumber4, Me.colOUName4, Me.colPositionName4})
        Me.colEmployeeNo4.Name = "colEmployeeNo4" : Me.colEmployeeNo4.FieldName = "EmployeeNo" : Me.colEmployeeNo4.Caption = "No." : Me.colEmployeeNo4.Visible = True : Me.colEmployeeNo4.VisibleIndex = 0
        Me.colEmployeeName4.Name = "colEmployeeName4" : Me.colEmployeeName4.FieldName = "EmployeeName" : Me.colEmployeeName4.Caption = "Employee" : Me.colEmployeeName4.Visible = True : Me.colEmployeeName4.VisibleIndex = 1
        Me.colIdNumber4.Name = "colIdNumber4" : Me.colIdNumber4.FieldName = "IdNumber" : Me.colIdNumber4.Caption = "Id Number" : Me.colIdNumber4.Visible = True : Me.colIdNumber4.VisibleIndex = 2
        Me.colOUName4.Name = "colOUName4" : Me.colOUName4.FieldName = "OUName" : Me.colOUName4.Caption = "Department" : Me.colOUName4.Visible = True : Me.colOUName4.VisibleIndex = 3
        Me.colPositionName4.Name = "colPositionName4" : Me.colPositionName4.FieldName = "PositionName" : Me.colPositionName4.Caption = "Position" : Me.colPositionName4.Visible = True : Me.colPositionName4.VisibleIndex = 4
        Me.colIsAssignedOU.Name = "colIsAssignedOU"
        '
        'The rules of the detailed view: days that are not working days, and working days taken as leave or absence
        '
        GridFormatRule1.Name = "Format0" : GridFormatRule1.ApplyToRow = True : GridFormatRule1.Column = Me.colShiftDayTypeId
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Greater : FormatConditionRuleValue1.Value1 = 1
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "Format1" : GridFormatRule2.ApplyToRow = True : GridFormatRule2.Column = Me.colLeaveStatusId
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression : FormatConditionRuleValue2.Expression = "[ShiftDayTypeId] = 1 And [LeaveStatusId] <> -1"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdvDetailed.FormatRules.Add(GridFormatRule1)
        Me.grdvDetailed.FormatRules.Add(GridFormatRule2)
        '
        'AttendanceReportFrm
        '
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "AttendanceReportFrm"
        Me.Text = "Attendance Report"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdDetailed As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvDetailed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colWKDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents colCheckIn1Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut1Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn2Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut2Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCheckIn1LateMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn1ExtraMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut1EarlyMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut1ExtraMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn2LateMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckIn2ExtraMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut2EarlyMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckOut2ExtraMin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qbEmployee As QBrowseFieldCtrl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colEmployeeNo2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabSummary As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDetailed As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colIdNumber2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grdSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSummary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEmployeeNo1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIdNumber1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckInLat As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckInExtra As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckOutEarly As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckOutExtra As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckInLate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckIn2Extra As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckOut2Early As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coCheckOut2Extra As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlPunchStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colOverall As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOverallHours As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOverallDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnPostToPD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabPunches As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdPunches As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPunches As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeNo3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOUName3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
