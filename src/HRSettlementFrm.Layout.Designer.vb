<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HRSettlementFrm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.ddlSettlementDecision = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpLastWorkingDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpPrint = New DevExpress.XtraEditors.GroupControl()
        Me.ddlPaymentMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlBank = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnSettlementPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.txtChequeNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnDetailedPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnClearanceForm = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDischDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblLastWorkingDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDischargeDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpNoticeDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDischargeNote = New DevExpress.XtraEditors.MemoEdit()
        Me.txtForcedGrossIndemnitySalary = New DevExpress.XtraEditors.CalcEdit()
        Me.rdoDischargeReason = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsFullySettled = New DevExpress.XtraEditors.CheckEdit()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.chkIncludeLeavesSettlement = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpSettlementWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.chkIncludeIndemnitySettlement = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpJoiningDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtActualWorkingDays = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpProbationPeriodEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblJoiningDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetCalendarDays = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblWorkingCalDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtCalendarDays = New DevExpress.XtraEditors.CalcEdit()
        Me.txtUnpaidLeaveDays = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCalendarDays = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnPaidLeaveDays = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tablDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.grdSettlementItem = New DevExpress.XtraGrid.GridControl()
        Me.grdvSettlementItem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWKMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemWorkingDays = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpIndemnity = New DevExpress.XtraEditors.GroupControl()
        Me.btnDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.txtIndemnityDays = New DevExpress.XtraEditors.CalcEdit()
        Me.lblIndemnityDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetIndemnitySettlement = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotalAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrossIndemnitySalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblGrossSalary = New DevExpress.XtraEditors.LabelControl()
        Me.grpAnnualLeaves = New DevExpress.XtraEditors.GroupControl()
        Me.txtGrossLeavesSalary = New DevExpress.XtraEditors.CalcEdit()
        Me.lblGrossLeavesSalary = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalLeaveDays = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotalLeaveDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaidLeaveDays = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPaidLeaveDays = New DevExpress.XtraEditors.LabelControl()
        Me.txtFinalLeavesSettlement = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotalAmount2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLeaveBalanceDays = New DevExpress.XtraEditors.CalcEdit()
        Me.lblBalanceDays = New DevExpress.XtraEditors.LabelControl()
        Me.tabCustodies = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCustody = New DevExpress.XtraGrid.GridControl()
        Me.grdvCustodies = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCustodyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdLoans = New DevExpress.XtraGrid.GridControl()
        Me.grdvLoans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountLoanDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRefunded = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaid = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPaid = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetToPay = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNetToPay = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefund = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnSendBack = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSubmit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRollback = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFullIndemnitySettlement = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.colItemFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEffectId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkDetailed = New DevExpress.XtraEditors.CheckEdit()
        Me.colSettlementDecisionId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCashedIndemnity = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFinalIndemnitySettlement = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintOutSettlement = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnPrintClearanceForm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintSettlementLetterAr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSettlementItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvSettlementItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIndemnity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAnnualLeaves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCustody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCustodies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Size = New System.Drawing.Size(990, 650)
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabCustodies, Me.XtraTabPage2})
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.tabGeneral.Text = "General"
        Me.tabCustodies.Text = "Custodies"
        Me.XtraTabPage2.Text = "Loans"
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.SplitterPosition = 380
        Me.tabGeneral.Controls.Add(Me.SplitContainerControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Text = "Settlement"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.lblEmployee.Location = New System.Drawing.Point(10, 31)
        Me.lblEmployee.Text = "Employee:"
        Me.GroupControl1.Controls.Add(Me.lblEmployee)
        Me.qbEmployee.Location = New System.Drawing.Point(140, 28)
        Me.qbEmployee.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.qbEmployee)
        Me.LabelControl9.Location = New System.Drawing.Point(10, 57)
        Me.LabelControl9.Text = "Issue Date:"
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.dtpIssueDate.Location = New System.Drawing.Point(140, 54)
        Me.dtpIssueDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpIssueDate)
        Me.lblStatus.Location = New System.Drawing.Point(10, 83)
        Me.lblStatus.Text = "Status:"
        Me.GroupControl1.Controls.Add(Me.lblStatus)
        Me.ddlStatus.Location = New System.Drawing.Point(140, 80)
        Me.ddlStatus.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.ddlStatus)
        Me.lblJoiningDate.Location = New System.Drawing.Point(10, 109)
        Me.lblJoiningDate.Text = "Joining Date:"
        Me.GroupControl1.Controls.Add(Me.lblJoiningDate)
        Me.dtpJoiningDate.Location = New System.Drawing.Point(140, 106)
        Me.dtpJoiningDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpJoiningDate)
        Me.LabelControl8.Location = New System.Drawing.Point(10, 135)
        Me.LabelControl8.Text = "Probation End:"
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.dtpProbationPeriodEndDate.Location = New System.Drawing.Point(140, 132)
        Me.dtpProbationPeriodEndDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpProbationPeriodEndDate)
        Me.LabelControl2.Location = New System.Drawing.Point(10, 161)
        Me.LabelControl2.Text = "Notice Date:"
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.dtpNoticeDate.Location = New System.Drawing.Point(140, 158)
        Me.dtpNoticeDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpNoticeDate)
        Me.lblLastWorkingDate.Location = New System.Drawing.Point(10, 187)
        Me.lblLastWorkingDate.Text = "Last Working Date:"
        Me.GroupControl1.Controls.Add(Me.lblLastWorkingDate)
        Me.dtpLastWorkingDate.Location = New System.Drawing.Point(140, 184)
        Me.dtpLastWorkingDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpLastWorkingDate)
        Me.lblDischDate.Location = New System.Drawing.Point(10, 213)
        Me.lblDischDate.Text = "Discharge Date:"
        Me.GroupControl1.Controls.Add(Me.lblDischDate)
        Me.dtpDischargeDate.Location = New System.Drawing.Point(140, 210)
        Me.dtpDischargeDate.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpDischargeDate)
        Me.LabelControl1.Location = New System.Drawing.Point(10, 239)
        Me.LabelControl1.Text = "Discharge Reason:"
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.rdoDischargeReason.Location = New System.Drawing.Point(140, 236)
        Me.rdoDischargeReason.Size = New System.Drawing.Size(200, 50)
        Me.GroupControl1.Controls.Add(Me.rdoDischargeReason)
        Me.LabelControl4.Location = New System.Drawing.Point(10, 295)
        Me.LabelControl4.Text = "Decision:"
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.ddlSettlementDecision.Location = New System.Drawing.Point(140, 292)
        Me.ddlSettlementDecision.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.ddlSettlementDecision)
        Me.LabelControl3.Location = New System.Drawing.Point(10, 321)
        Me.LabelControl3.Text = "Settlement Month:"
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.dtpSettlementWKMonth.Location = New System.Drawing.Point(140, 318)
        Me.dtpSettlementWKMonth.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.dtpSettlementWKMonth)
        Me.LabelControl7.Location = New System.Drawing.Point(10, 347)
        Me.LabelControl7.Text = "Forced Gross Salary:"
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.txtForcedGrossIndemnitySalary.Location = New System.Drawing.Point(140, 344)
        Me.txtForcedGrossIndemnitySalary.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.txtForcedGrossIndemnitySalary)
        Me.LabelControl5.Location = New System.Drawing.Point(10, 373)
        Me.LabelControl5.Text = "Note:"
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.txtDischargeNote.Location = New System.Drawing.Point(140, 370)
        Me.txtDischargeNote.Size = New System.Drawing.Size(200, 40)
        Me.GroupControl1.Controls.Add(Me.txtDischargeNote)
        Me.chkIncludeIndemnitySettlement.Location = New System.Drawing.Point(10, 416)
        Me.chkIncludeIndemnitySettlement.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.chkIncludeIndemnitySettlement)
        Me.chkIncludeLeavesSettlement.Location = New System.Drawing.Point(10, 442)
        Me.chkIncludeLeavesSettlement.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.chkIncludeLeavesSettlement)
        Me.chkIsFullySettled.Location = New System.Drawing.Point(10, 468)
        Me.chkIsFullySettled.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.chkIsFullySettled)
        Me.lblCalendarDays.Location = New System.Drawing.Point(10, 497)
        Me.lblCalendarDays.Text = "Calendar Days:"
        Me.GroupControl1.Controls.Add(Me.lblCalendarDays)
        Me.txtCalendarDays.Location = New System.Drawing.Point(140, 494)
        Me.txtCalendarDays.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.txtCalendarDays)
        Me.lblUnPaidLeaveDays.Location = New System.Drawing.Point(10, 523)
        Me.lblUnPaidLeaveDays.Text = "Unpaid Leave Days:"
        Me.GroupControl1.Controls.Add(Me.lblUnPaidLeaveDays)
        Me.txtUnpaidLeaveDays.Location = New System.Drawing.Point(140, 520)
        Me.txtUnpaidLeaveDays.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.txtUnpaidLeaveDays)
        Me.lblWorkingCalDays.Location = New System.Drawing.Point(10, 549)
        Me.lblWorkingCalDays.Text = "Net Calendar Days:"
        Me.GroupControl1.Controls.Add(Me.lblWorkingCalDays)
        Me.txtNetCalendarDays.Location = New System.Drawing.Point(140, 546)
        Me.txtNetCalendarDays.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.txtNetCalendarDays)
        Me.LabelControl6.Location = New System.Drawing.Point(10, 575)
        Me.LabelControl6.Text = "Actual Working Days:"
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.txtActualWorkingDays.Location = New System.Drawing.Point(140, 572)
        Me.txtActualWorkingDays.Size = New System.Drawing.Size(200, 20)
        Me.GroupControl1.Controls.Add(Me.txtActualWorkingDays)
        Me.btnCalculate.Location = New System.Drawing.Point(10, 598)
        Me.btnCalculate.Size = New System.Drawing.Size(68, 23)
        Me.GroupControl1.Controls.Add(Me.btnCalculate)
        Me.btnSubmit.Location = New System.Drawing.Point(82, 598)
        Me.btnSubmit.Size = New System.Drawing.Size(68, 23)
        Me.GroupControl1.Controls.Add(Me.btnSubmit)
        Me.btnRollback.Location = New System.Drawing.Point(154, 598)
        Me.btnRollback.Size = New System.Drawing.Size(68, 23)
        Me.GroupControl1.Controls.Add(Me.btnRollback)
        Me.btnSendBack.Location = New System.Drawing.Point(226, 598)
        Me.btnSendBack.Size = New System.Drawing.Size(68, 23)
        Me.GroupControl1.Controls.Add(Me.btnSendBack)
        Me.btnHelp.Location = New System.Drawing.Point(298, 598)
        Me.btnHelp.Size = New System.Drawing.Size(68, 23)
        Me.GroupControl1.Controls.Add(Me.btnHelp)
        Me.chkIncludeIndemnitySettlement.Properties.Caption = "Include indemnity settlement"
        Me.chkIncludeLeavesSettlement.Properties.Caption = "Include leaves settlement"
        Me.chkIsFullySettled.Properties.Caption = "Fully settled"
        Me.chkDetailed.Properties.Caption = "Detailed"
        Me.btnCalculate.Text = "Calculate"
        Me.btnSubmit.Text = "Submit"
        Me.btnRollback.Text = "Roll Back"
        Me.btnSendBack.Text = "Send Back"
        Me.btnHelp.Text = "Help"
        Me.btnDetails.Text = "Details"
        Me.btnSettlementPrint.Text = "Settlement"
        Me.btnDetailedPrint.Text = "Detailed"
        Me.btnClearanceForm.Text = "Clearance"
        Me.btnPrintOutSettlement.Text = "Print Out"
        Me.ddlStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Draft", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Submitted", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Sent back", 3, -1)})
        Me.ddlStatus.Properties.ReadOnly = True
        Me.rdoDischargeReason.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Resignation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Termination")})
        Me.ddlSettlementDecision.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSettlementDecision.Properties.NullText = ""
        Me.ddlSettlementDecision.Properties.ShowHeader = False
        Me.ddlPaymentMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPaymentMethod.Properties.NullText = ""
        Me.ddlPaymentMethod.Properties.ShowHeader = False
        Me.ddlBank.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBank.Properties.NullText = ""
        Me.ddlBank.Properties.ShowHeader = False
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView
        Me.dtpJoiningDate.Properties.ReadOnly = True
        Me.dtpProbationPeriodEndDate.Properties.ReadOnly = True
        Me.txtCalendarDays.Properties.ReadOnly = True
        Me.txtUnpaidLeaveDays.Properties.ReadOnly = True
        Me.txtNetCalendarDays.Properties.ReadOnly = True
        Me.txtActualWorkingDays.Properties.ReadOnly = True
        Me.txtIndemnityDays.Properties.ReadOnly = True
        Me.txtGrossIndemnitySalary.Properties.ReadOnly = True
        Me.txtFullIndemnitySettlement.Properties.ReadOnly = True
        Me.txtNetIndemnitySettlement.Properties.ReadOnly = True
        Me.txtFinalIndemnitySettlement.Properties.ReadOnly = True
        Me.txtGrossLeavesSalary.Properties.ReadOnly = True
        Me.txtTotalLeaveDays.Properties.ReadOnly = True
        Me.txtPaidLeaveDays.Properties.ReadOnly = True
        Me.txtLeaveBalanceDays.Properties.ReadOnly = True
        Me.txtFinalLeavesSettlement.Properties.ReadOnly = True
        Me.txtNetToPay.Properties.ReadOnly = True
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tablDetails})
        Me.XtraTabControl2.SelectedTabPage = Me.tablDetails
        Me.tablDetails.Text = "Details"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl2)
        Me.grpIndemnity.Location = New System.Drawing.Point(5, 5)
        Me.grpIndemnity.Size = New System.Drawing.Size(290, 215)
        Me.grpIndemnity.Text = "Indemnity"
        Me.tablDetails.Controls.Add(Me.grpIndemnity)
        Me.lblGrossSalary.Location = New System.Drawing.Point(10, 31)
        Me.lblGrossSalary.Text = "Gross Salary:"
        Me.grpIndemnity.Controls.Add(Me.lblGrossSalary)
        Me.txtGrossIndemnitySalary.Location = New System.Drawing.Point(120, 28)
        Me.txtGrossIndemnitySalary.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtGrossIndemnitySalary)
        Me.lblIndemnityDays.Location = New System.Drawing.Point(10, 57)
        Me.lblIndemnityDays.Text = "Indemnity Days:"
        Me.grpIndemnity.Controls.Add(Me.lblIndemnityDays)
        Me.txtIndemnityDays.Location = New System.Drawing.Point(120, 54)
        Me.txtIndemnityDays.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtIndemnityDays)
        Me.LabelControl10.Location = New System.Drawing.Point(10, 83)
        Me.LabelControl10.Text = "Full Indemnity:"
        Me.grpIndemnity.Controls.Add(Me.LabelControl10)
        Me.txtFullIndemnitySettlement.Location = New System.Drawing.Point(120, 80)
        Me.txtFullIndemnitySettlement.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtFullIndemnitySettlement)
        Me.lblTotalAmount.Location = New System.Drawing.Point(10, 109)
        Me.lblTotalAmount.Text = "Net Indemnity:"
        Me.grpIndemnity.Controls.Add(Me.lblTotalAmount)
        Me.txtNetIndemnitySettlement.Location = New System.Drawing.Point(120, 106)
        Me.txtNetIndemnitySettlement.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtNetIndemnitySettlement)
        Me.LabelControl11.Location = New System.Drawing.Point(10, 135)
        Me.LabelControl11.Text = "Cashed:"
        Me.grpIndemnity.Controls.Add(Me.LabelControl11)
        Me.txtCashedIndemnity.Location = New System.Drawing.Point(120, 132)
        Me.txtCashedIndemnity.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtCashedIndemnity)
        Me.LabelControl12.Location = New System.Drawing.Point(10, 161)
        Me.LabelControl12.Text = "Final Indemnity:"
        Me.grpIndemnity.Controls.Add(Me.LabelControl12)
        Me.txtFinalIndemnitySettlement.Location = New System.Drawing.Point(120, 158)
        Me.txtFinalIndemnitySettlement.Size = New System.Drawing.Size(150, 20)
        Me.grpIndemnity.Controls.Add(Me.txtFinalIndemnitySettlement)
        Me.btnDetails.Location = New System.Drawing.Point(10, 184)
        Me.grpIndemnity.Controls.Add(Me.btnDetails)
        Me.grpAnnualLeaves.Location = New System.Drawing.Point(300, 5)
        Me.grpAnnualLeaves.Size = New System.Drawing.Size(290, 215)
        Me.grpAnnualLeaves.Text = "Annual Leaves"
        Me.tablDetails.Controls.Add(Me.grpAnnualLeaves)
        Me.lblGrossLeavesSalary.Location = New System.Drawing.Point(10, 31)
        Me.lblGrossLeavesSalary.Text = "Gross Salary:"
        Me.grpAnnualLeaves.Controls.Add(Me.lblGrossLeavesSalary)
        Me.txtGrossLeavesSalary.Location = New System.Drawing.Point(120, 28)
        Me.txtGrossLeavesSalary.Size = New System.Drawing.Size(150, 20)
        Me.grpAnnualLeaves.Controls.Add(Me.txtGrossLeavesSalary)
        Me.lblTotalLeaveDays.Location = New System.Drawing.Point(10, 57)
        Me.lblTotalLeaveDays.Text = "Total Days:"
        Me.grpAnnualLeaves.Controls.Add(Me.lblTotalLeaveDays)
        Me.txtTotalLeaveDays.Location = New System.Drawing.Point(120, 54)
        Me.txtTotalLeaveDays.Size = New System.Drawing.Size(150, 20)
        Me.grpAnnualLeaves.Controls.Add(Me.txtTotalLeaveDays)
        Me.lblPaidLeaveDays.Location = New System.Drawing.Point(10, 83)
        Me.lblPaidLeaveDays.Text = "Paid Days:"
        Me.grpAnnualLeaves.Controls.Add(Me.lblPaidLeaveDays)
        Me.txtPaidLeaveDays.Location = New System.Drawing.Point(120, 80)
        Me.txtPaidLeaveDays.Size = New System.Drawing.Size(150, 20)
        Me.grpAnnualLeaves.Controls.Add(Me.txtPaidLeaveDays)
        Me.lblBalanceDays.Location = New System.Drawing.Point(10, 109)
        Me.lblBalanceDays.Text = "Balance Days:"
        Me.grpAnnualLeaves.Controls.Add(Me.lblBalanceDays)
        Me.txtLeaveBalanceDays.Location = New System.Drawing.Point(120, 106)
        Me.txtLeaveBalanceDays.Size = New System.Drawing.Size(150, 20)
        Me.grpAnnualLeaves.Controls.Add(Me.txtLeaveBalanceDays)
        Me.lblTotalAmount2.Location = New System.Drawing.Point(10, 135)
        Me.lblTotalAmount2.Text = "Final Leaves:"
        Me.grpAnnualLeaves.Controls.Add(Me.lblTotalAmount2)
        Me.txtFinalLeavesSettlement.Location = New System.Drawing.Point(120, 132)
        Me.txtFinalLeavesSettlement.Size = New System.Drawing.Size(150, 20)
        Me.grpAnnualLeaves.Controls.Add(Me.txtFinalLeavesSettlement)
        Me.GroupControl2.Location = New System.Drawing.Point(5, 225)
        Me.GroupControl2.Size = New System.Drawing.Size(585, 170)
        Me.GroupControl2.Text = "Last Month"
        Me.tablDetails.Controls.Add(Me.GroupControl2)
        Me.grdSettlementItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSettlementItem.MainView = Me.grdvSettlementItem
        Me.grdSettlementItem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSettlementItem})
        Me.GroupControl2.Controls.Add(Me.grdSettlementItem)
        Me.grdvSettlementItem.GridControl = Me.grdSettlementItem
        Me.grdvSettlementItem.OptionsBehavior.Editable = False
        Me.grdvSettlementItem.OptionsView.ShowGroupPanel = False
        Me.grdvSettlementItem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWKMonth, Me.colTransTypeName, Me.colItemFromDate, Me.colItemToDate, Me.colItemWorkingDays, Me.colItemAmount, Me.colEffectId, Me.colSettlementDecisionId})
        Me.colWKMonth.Caption = "Month"
        Me.colWKMonth.FieldName = "WKMonth"
        Me.colWKMonth.Name = "colWKMonth"
        Me.colWKMonth.Visible = True
        Me.colWKMonth.VisibleIndex = 0
        Me.colTransTypeName.Caption = "Type"
        Me.colTransTypeName.FieldName = "TransTypeName"
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colTransTypeName.Visible = True
        Me.colTransTypeName.VisibleIndex = 1
        Me.colItemFromDate.Caption = "From"
        Me.colItemFromDate.FieldName = "FromDate"
        Me.colItemFromDate.Name = "colItemFromDate"
        Me.colItemFromDate.Visible = True
        Me.colItemFromDate.VisibleIndex = 2
        Me.colItemToDate.Caption = "To"
        Me.colItemToDate.FieldName = "ToDate"
        Me.colItemToDate.Name = "colItemToDate"
        Me.colItemToDate.Visible = True
        Me.colItemToDate.VisibleIndex = 3
        Me.colItemWorkingDays.Caption = "Days"
        Me.colItemWorkingDays.FieldName = "WorkingDays"
        Me.colItemWorkingDays.Name = "colItemWorkingDays"
        Me.colItemWorkingDays.Visible = True
        Me.colItemWorkingDays.VisibleIndex = 4
        Me.colItemAmount.Caption = "Amount"
        Me.colItemAmount.FieldName = "Amount"
        Me.colItemAmount.Name = "colItemAmount"
        Me.colItemAmount.Visible = True
        Me.colItemAmount.VisibleIndex = 5
        Me.colEffectId.Caption = "Effect"
        Me.colEffectId.FieldName = "EffectId"
        Me.colEffectId.Name = "colEffectId"
        Me.colEffectId.Visible = False
        Me.colSettlementDecisionId.Caption = "Decision"
        Me.colSettlementDecisionId.FieldName = "SettlementDecisionId"
        Me.colSettlementDecisionId.Name = "colSettlementDecisionId"
        Me.colSettlementDecisionId.Visible = False
        Me.GroupControl3.Location = New System.Drawing.Point(5, 400)
        Me.GroupControl3.Size = New System.Drawing.Size(290, 110)
        Me.GroupControl3.Text = "Payment"
        Me.tablDetails.Controls.Add(Me.GroupControl3)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Controls.Add(Me.lblNetToPay, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNetToPay, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPaid, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPaid, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRefunded, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRefund, 1, 2)
        Me.lblNetToPay.Text = "Net To Pay:"
        Me.lblPaid.Text = "Paid:"
        Me.lblRefunded.Text = "Refund:"
        Me.GroupControl3.Controls.Add(Me.TableLayoutPanel1)
        Me.grpPrint.Location = New System.Drawing.Point(300, 400)
        Me.grpPrint.Size = New System.Drawing.Size(290, 170)
        Me.grpPrint.Text = "Print"
        Me.tablDetails.Controls.Add(Me.grpPrint)
        Me.LabelControl6.Location = New System.Drawing.Point(10, 31)
        Me.LabelControl6.Text = ""
        Me.grpPrint.Controls.Add(Me.LabelControl6)
        Me.ddlPaymentMethod.Location = New System.Drawing.Point(10, 54)
        Me.ddlPaymentMethod.Size = New System.Drawing.Size(200, 20)
        Me.grpPrint.Controls.Add(Me.ddlPaymentMethod)
        Me.ddlBank.Location = New System.Drawing.Point(10, 80)
        Me.ddlBank.Size = New System.Drawing.Size(200, 20)
        Me.grpPrint.Controls.Add(Me.ddlBank)
        Me.txtChequeNo.Location = New System.Drawing.Point(10, 106)
        Me.txtChequeNo.Size = New System.Drawing.Size(200, 20)
        Me.grpPrint.Controls.Add(Me.txtChequeNo)
        Me.chkDetailed.Location = New System.Drawing.Point(10, 132)
        Me.chkDetailed.Size = New System.Drawing.Size(200, 20)
        Me.grpPrint.Controls.Add(Me.chkDetailed)
        Me.btnSettlementPrint.Location = New System.Drawing.Point(10, 132)
        Me.btnSettlementPrint.Size = New System.Drawing.Size(64, 23)
        Me.grpPrint.Controls.Add(Me.btnSettlementPrint)
        Me.btnDetailedPrint.Location = New System.Drawing.Point(78, 132)
        Me.btnDetailedPrint.Size = New System.Drawing.Size(64, 23)
        Me.grpPrint.Controls.Add(Me.btnDetailedPrint)
        Me.btnClearanceForm.Location = New System.Drawing.Point(146, 132)
        Me.btnClearanceForm.Size = New System.Drawing.Size(64, 23)
        Me.grpPrint.Controls.Add(Me.btnClearanceForm)
        Me.btnPrintOutSettlement.Location = New System.Drawing.Point(214, 132)
        Me.btnPrintOutSettlement.Size = New System.Drawing.Size(64, 23)
        Me.grpPrint.Controls.Add(Me.btnPrintOutSettlement)
        Me.LabelControl6.Text = "Payment method, bank, cheque no.:"
        Me.grdCustody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCustody.MainView = Me.grdvCustodies
        Me.grdCustody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCustodies})
        Me.tabCustodies.Controls.Add(Me.grdCustody)
        Me.grdvCustodies.GridControl = Me.grdCustody
        Me.grdvCustodies.OptionsBehavior.Editable = False
        Me.grdvCustodies.OptionsView.ShowGroupPanel = False
        Me.grdvCustodies.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCustodyName, Me.colSerialNo, Me.colBarcode, Me.colQuantity, Me.colFromDate})
        Me.colCustodyName.Caption = "Custody"
        Me.colCustodyName.FieldName = "ItemName"
        Me.colCustodyName.Name = "colCustodyName"
        Me.colCustodyName.Visible = True
        Me.colCustodyName.VisibleIndex = 0
        Me.colSerialNo.Caption = "Serial No"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 1
        Me.colBarcode.Caption = "Barcode"
        Me.colBarcode.FieldName = "BarcodeNo"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.Visible = True
        Me.colBarcode.VisibleIndex = 2
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 3
        Me.colFromDate.Caption = "From"
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 4
        Me.grdLoans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLoans.MainView = Me.grdvLoans
        Me.grdLoans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLoans})
        Me.XtraTabPage2.Controls.Add(Me.grdLoans)
        Me.grdvLoans.GridControl = Me.grdLoans
        Me.grdvLoans.OptionsBehavior.Editable = False
        Me.grdvLoans.OptionsView.ShowGroupPanel = False
        Me.grdvLoans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.colAmountLoanDue})
        Me.GridColumn3.Caption = "Loan"
        Me.GridColumn3.FieldName = "Description"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.colAmountLoanDue.Caption = "Amount Due"
        Me.colAmountLoanDue.FieldName = "Amount"
        Me.colAmountLoanDue.Name = "colAmountLoanDue"
        Me.colAmountLoanDue.Visible = True
        Me.colAmountLoanDue.VisibleIndex = 1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnPrintClearanceForm, Me.btnPrintSettlementLetterAr})
        Me.btnPrintClearanceForm.Caption = "Clearance Form"
        Me.btnPrintSettlementLetterAr.Caption = "Settlement Letter (Arabic)"
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.AddItem(Me.btnPrintClearanceForm)
        Me.PopupMenu1.AddItem(Me.btnPrintSettlementLetterAr)
        Me.err.ContainerControl = Me
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.RecordId = -1
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.tabGeneral.Name = "tabGeneral"
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.LabelControl4.Name = "LabelControl4"
        Me.qbEmployee.Name = "qbEmployee"
        Me.ddlSettlementDecision.Name = "ddlSettlementDecision"
        Me.dtpLastWorkingDate.Name = "dtpLastWorkingDate"
        Me.grpPrint.Name = "grpPrint"
        Me.ddlPaymentMethod.Name = "ddlPaymentMethod"
        Me.LabelControl6.Name = "LabelControl6"
        Me.ddlBank.Name = "ddlBank"
        Me.btnSettlementPrint.Name = "btnSettlementPrint"
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.btnDetailedPrint.Name = "btnDetailedPrint"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl3.Name = "LabelControl3"
        Me.btnClearanceForm.Name = "btnClearanceForm"
        Me.lblDischDate.Name = "lblDischDate"
        Me.lblLastWorkingDate.Name = "lblLastWorkingDate"
        Me.LabelControl2.Name = "LabelControl2"
        Me.dtpDischargeDate.Name = "dtpDischargeDate"
        Me.dtpNoticeDate.Name = "dtpNoticeDate"
        Me.txtDischargeNote.Name = "txtDischargeNote"
        Me.txtForcedGrossIndemnitySalary.Name = "txtForcedGrossIndemnitySalary"
        Me.rdoDischargeReason.Name = "rdoDischargeReason"
        Me.LabelControl1.Name = "LabelControl1"
        Me.chkIsFullySettled.Name = "chkIsFullySettled"
        Me.lblEmployee.Name = "lblEmployee"
        Me.chkIncludeLeavesSettlement.Name = "chkIncludeLeavesSettlement"
        Me.dtpSettlementWKMonth.Name = "dtpSettlementWKMonth"
        Me.chkIncludeIndemnitySettlement.Name = "chkIncludeIndemnitySettlement"
        Me.GroupControl1.Name = "GroupControl1"
        Me.dtpJoiningDate.Name = "dtpJoiningDate"
        Me.txtActualWorkingDays.Name = "txtActualWorkingDays"
        Me.LabelControl8.Name = "LabelControl8"
        Me.dtpProbationPeriodEndDate.Name = "dtpProbationPeriodEndDate"
        Me.lblJoiningDate.Name = "lblJoiningDate"
        Me.txtNetCalendarDays.Name = "txtNetCalendarDays"
        Me.LabelControl7.Name = "LabelControl7"
        Me.lblWorkingCalDays.Name = "lblWorkingCalDays"
        Me.txtCalendarDays.Name = "txtCalendarDays"
        Me.txtUnpaidLeaveDays.Name = "txtUnpaidLeaveDays"
        Me.lblCalendarDays.Name = "lblCalendarDays"
        Me.lblUnPaidLeaveDays.Name = "lblUnPaidLeaveDays"
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.tablDetails.Name = "tablDetails"
        Me.GroupControl2.Name = "GroupControl2"
        Me.grdSettlementItem.Name = "grdSettlementItem"
        Me.grdvSettlementItem.Name = "grdvSettlementItem"
        Me.colWKMonth.Name = "colWKMonth"
        Me.colItemWorkingDays.Name = "colItemWorkingDays"
        Me.colItemAmount.Name = "colItemAmount"
        Me.grpIndemnity.Name = "grpIndemnity"
        Me.btnDetails.Name = "btnDetails"
        Me.txtIndemnityDays.Name = "txtIndemnityDays"
        Me.lblIndemnityDays.Name = "lblIndemnityDays"
        Me.txtNetIndemnitySettlement.Name = "txtNetIndemnitySettlement"
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.txtGrossIndemnitySalary.Name = "txtGrossIndemnitySalary"
        Me.lblGrossSalary.Name = "lblGrossSalary"
        Me.grpAnnualLeaves.Name = "grpAnnualLeaves"
        Me.txtGrossLeavesSalary.Name = "txtGrossLeavesSalary"
        Me.lblGrossLeavesSalary.Name = "lblGrossLeavesSalary"
        Me.txtTotalLeaveDays.Name = "txtTotalLeaveDays"
        Me.lblTotalLeaveDays.Name = "lblTotalLeaveDays"
        Me.txtPaidLeaveDays.Name = "txtPaidLeaveDays"
        Me.lblPaidLeaveDays.Name = "lblPaidLeaveDays"
        Me.txtFinalLeavesSettlement.Name = "txtFinalLeavesSettlement"
        Me.lblTotalAmount2.Name = "lblTotalAmount2"
        Me.txtLeaveBalanceDays.Name = "txtLeaveBalanceDays"
        Me.lblBalanceDays.Name = "lblBalanceDays"
        Me.tabCustodies.Name = "tabCustodies"
        Me.grdCustody.Name = "grdCustody"
        Me.grdvCustodies.Name = "grdvCustodies"
        Me.colCustodyName.Name = "colCustodyName"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colBarcode.Name = "colBarcode"
        Me.colQuantity.Name = "colQuantity"
        Me.colFromDate.Name = "colFromDate"
        Me.grdLoans.Name = "grdLoans"
        Me.grdvLoans.Name = "grdvLoans"
        Me.GridColumn3.Name = "GridColumn3"
        Me.colAmountLoanDue.Name = "colAmountLoanDue"
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.lblRefunded.Name = "lblRefunded"
        Me.txtPaid.Name = "txtPaid"
        Me.lblPaid.Name = "lblPaid"
        Me.txtNetToPay.Name = "txtNetToPay"
        Me.lblNetToPay.Name = "lblNetToPay"
        Me.txtRefund.Name = "txtRefund"
        Me.LabelControl9.Name = "LabelControl9"
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.ddlStatus.Name = "ddlStatus"
        Me.lblStatus.Name = "lblStatus"
        Me.btnSendBack.Name = "btnSendBack"
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnRollback.Name = "btnRollback"
        Me.btnCalculate.Name = "btnCalculate"
        Me.txtFullIndemnitySettlement.Name = "txtFullIndemnitySettlement"
        Me.LabelControl10.Name = "LabelControl10"
        Me.colItemFromDate.Name = "colItemFromDate"
        Me.colItemToDate.Name = "colItemToDate"
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colEffectId.Name = "colEffectId"
        Me.chkDetailed.Name = "chkDetailed"
        Me.colSettlementDecisionId.Name = "colSettlementDecisionId"
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.GroupControl3.Name = "GroupControl3"
        Me.btnHelp.Name = "btnHelp"
        Me.txtCashedIndemnity.Name = "txtCashedIndemnity"
        Me.LabelControl11.Name = "LabelControl11"
        Me.txtFinalIndemnitySettlement.Name = "txtFinalIndemnitySettlement"
        Me.LabelControl12.Name = "LabelControl12"
        Me.btnPrintOutSettlement.Name = "btnPrintOutSettlement"
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.btnPrintClearanceForm.Name = "btnPrintClearanceForm"
        Me.btnPrintSettlementLetterAr.Name = "btnPrintSettlementLetterAr"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HR Settlement"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCustodies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCustody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAnnualLeaves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIndemnity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvSettlementItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSettlementItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
