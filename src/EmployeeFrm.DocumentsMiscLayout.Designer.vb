Partial Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.ShowFooter = false
        Me.RepositoryItemLookUpEdit2.ShowHeader = false
        Me.RepositoryItemLookUpEdit2.ShowLines = false
        '
        'RepositoryItemSpinEdit2
        '
        Me.RepositoryItemSpinEdit2.AutoHeight = false
        Me.RepositoryItemSpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit2.Name = "RepositoryItemSpinEdit2"
        '
        'ddlHistoryPolicyId
        '
        Me.ddlHistoryPolicyId.AutoHeight = false
        Me.ddlHistoryPolicyId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlHistoryPolicyId.Name = "ddlHistoryPolicyId"
        '
        'ddlHistoryContractTypeId
        '
        Me.ddlHistoryContractTypeId.AutoHeight = false
        Me.ddlHistoryContractTypeId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlHistoryContractTypeId.Name = "ddlHistoryContractTypeId"
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.ImageOptions.SvgImage = CType(resources.GetObject("tabDocuments.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.tabDocuments.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(741, 523)
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1._CompanyId = 0
        Me.DocumentsCtrl1.DMSDocumentId = ""
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.DocumentsReadOnly = false
        Me.DocumentsCtrl1.FolderId = -1
        Me.DocumentsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "hrEmployee"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(741, 523)
        Me.DocumentsCtrl1.TabIndex = 0
        '
        'tabMisc
        '
        Me.tabMisc.Controls.Add(Me.grpWorkflowProcesses)
        Me.tabMisc.Controls.Add(Me.grpMaxNegLeaveBalance)
        Me.tabMisc.Controls.Add(Me.grpHold)
        Me.tabMisc.Controls.Add(Me.grpContractPrintout)
        Me.tabMisc.Controls.Add(Me.grpEmployeeCard)
        Me.tabMisc.Controls.Add(Me.grpMaxAllowedVacationAccum)
        Me.tabMisc.Controls.Add(Me.grpNote)
        Me.tabMisc.Controls.Add(Me.grpOpeniningBalances)
        Me.tabMisc.ImageOptions.SvgImage = CType(resources.GetObject("tabMisc.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.tabMisc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabMisc.Name = "tabMisc"
        Me.tabMisc.Size = New System.Drawing.Size(741, 523)
        Me.tabMisc.Text = "Misc."
        '
        'grpWorkflowProcesses
        '
        Me.grpWorkflowProcesses.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpWorkflowProcesses.AppearanceCaption.Options.UseFont = true
        Me.grpWorkflowProcesses.Controls.Add(Me.ddlShortLeaveRequest)
        Me.grpWorkflowProcesses.Controls.Add(Me.lblShortLeaveRequest)
        Me.grpWorkflowProcesses.Controls.Add(Me.ddlSickLeaveRequest)
        Me.grpWorkflowProcesses.Controls.Add(Me.lblSickLeaveRequest)
        Me.grpWorkflowProcesses.Controls.Add(Me.ddlLeaveRequestWFProcess)
        Me.grpWorkflowProcesses.Controls.Add(Me.lblLeaveRequest)
        Me.grpWorkflowProcesses.Location = New System.Drawing.Point(294, 335)
        Me.grpWorkflowProcesses.Name = "grpWorkflowProcesses"
        Me.grpWorkflowProcesses.Size = New System.Drawing.Size(172, 183)
        Me.grpWorkflowProcesses.TabIndex = 6
        Me.grpWorkflowProcesses.Text = "Workflow Processes"
        '
        'ddlShortLeaveRequest
        '
        Me.ddlShortLeaveRequest.Location = New System.Drawing.Point(10, 135)
        Me.ddlShortLeaveRequest.Name = "ddlShortLeaveRequest"
        Me.ddlShortLeaveRequest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlShortLeaveRequest.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlShortLeaveRequest.Properties.NullText = ""
        Me.ddlShortLeaveRequest.Properties.ShowHeader = false
        Me.ddlShortLeaveRequest.Size = New System.Drawing.Size(156, 20)
        Me.ddlShortLeaveRequest.TabIndex = 2
        '
        'lblShortLeaveRequest
        '
        Me.lblShortLeaveRequest.Location = New System.Drawing.Point(10, 116)
        Me.lblShortLeaveRequest.Name = "lblShortLeaveRequest"
        Me.lblShortLeaveRequest.Size = New System.Drawing.Size(101, 13)
        Me.lblShortLeaveRequest.TabIndex = 89
        Me.lblShortLeaveRequest.Text = "Short Leave Request"
        '
        'ddlSickLeaveRequest
        '
        Me.ddlSickLeaveRequest.Location = New System.Drawing.Point(10, 88)
        Me.ddlSickLeaveRequest.Name = "ddlSickLeaveRequest"
        Me.ddlSickLeaveRequest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSickLeaveRequest.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSickLeaveRequest.Properties.NullText = ""
        Me.ddlSickLeaveRequest.Properties.ShowHeader = false
        Me.ddlSickLeaveRequest.Size = New System.Drawing.Size(156, 20)
        Me.ddlSickLeaveRequest.TabIndex = 1
        '
        'lblSickLeaveRequest
        '
        Me.lblSickLeaveRequest.Location = New System.Drawing.Point(10, 69)
        Me.lblSickLeaveRequest.Name = "lblSickLeaveRequest"
        Me.lblSickLeaveRequest.Size = New System.Drawing.Size(93, 13)
        Me.lblSickLeaveRequest.TabIndex = 87
        Me.lblSickLeaveRequest.Text = "Sick Leave Request"
        '
        'ddlLeaveRequestWFProcess
        '
        Me.ddlLeaveRequestWFProcess.Location = New System.Drawing.Point(8, 43)
        Me.ddlLeaveRequestWFProcess.Name = "ddlLeaveRequestWFProcess"
        Me.ddlLeaveRequestWFProcess.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLeaveRequestWFProcess.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlLeaveRequestWFProcess.Properties.NullText = ""
        Me.ddlLeaveRequestWFProcess.Properties.ShowHeader = false
        Me.ddlLeaveRequestWFProcess.Size = New System.Drawing.Size(156, 20)
        Me.ddlLeaveRequestWFProcess.TabIndex = 0
        '
        'lblLeaveRequest
        '
        Me.lblLeaveRequest.Location = New System.Drawing.Point(8, 24)
        Me.lblLeaveRequest.Name = "lblLeaveRequest"
        Me.lblLeaveRequest.Size = New System.Drawing.Size(72, 13)
        Me.lblLeaveRequest.TabIndex = 85
        Me.lblLeaveRequest.Text = "Leave Request"
        '
        'grpMaxNegLeaveBalance
        '
        Me.grpMaxNegLeaveBalance.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMaxNegLeaveBalance.AppearanceCaption.Options.UseFont = true
        Me.grpMaxNegLeaveBalance.Controls.Add(Me.txtMaxAllowedNegativeLeaveBalance)
        Me.grpMaxNegLeaveBalance.Controls.Add(Me.chkInheritMaxAllowedNegativeLeaveBalance)
        Me.grpMaxNegLeaveBalance.Location = New System.Drawing.Point(5, 465)
        Me.grpMaxNegLeaveBalance.Name = "grpMaxNegLeaveBalance"
        Me.grpMaxNegLeaveBalance.Size = New System.Drawing.Size(282, 53)
        Me.grpMaxNegLeaveBalance.TabIndex = 4
        Me.grpMaxNegLeaveBalance.Text = "Max. Allowed Negative Leave Balance"
        '
        'txtMaxAllowedNegativeLeaveBalance
        '
        Me.txtMaxAllowedNegativeLeaveBalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtMaxAllowedNegativeLeaveBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMaxAllowedNegativeLeaveBalance.Location = New System.Drawing.Point(160, 26)
        Me.txtMaxAllowedNegativeLeaveBalance.Name = "txtMaxAllowedNegativeLeaveBalance"
        Me.txtMaxAllowedNegativeLeaveBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMaxAllowedNegativeLeaveBalance.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtMaxAllowedNegativeLeaveBalance.Properties.ReadOnly = true
        Me.txtMaxAllowedNegativeLeaveBalance.Size = New System.Drawing.Size(117, 20)
        Me.txtMaxAllowedNegativeLeaveBalance.TabIndex = 1
        '
        'chkInheritMaxAllowedNegativeLeaveBalance
        '
        Me.chkInheritMaxAllowedNegativeLeaveBalance.EditValue = true
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Location = New System.Drawing.Point(14, 27)
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Name = "chkInheritMaxAllowedNegativeLeaveBalance"
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Properties.AppearanceReadOnly.Options.UseForeColor = true
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Properties.Caption = "As per policy"
        Me.chkInheritMaxAllowedNegativeLeaveBalance.Size = New System.Drawing.Size(100, 19)
        Me.chkInheritMaxAllowedNegativeLeaveBalance.TabIndex = 0
        '
        'grpHold
        '
        Me.grpHold.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.grpHold.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpHold.AppearanceCaption.Options.UseFont = true
        Me.grpHold.Controls.Add(Me.grdHold)
        Me.grpHold.Controls.Add(Me.chkIsHold)
        Me.grpHold.Controls.Add(Me.txtHoldReason)
        Me.grpHold.Location = New System.Drawing.Point(294, 5)
        Me.grpHold.Name = "grpHold"
        Me.grpHold.Size = New System.Drawing.Size(442, 325)
        Me.grpHold.TabIndex = 5
        Me.grpHold.Text = "Hold Employee Payroll"
        '
        'grdHold
        '
        Me.grdHold.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.grdHold.Location = New System.Drawing.Point(6, 115)
        Me.grdHold.MainView = Me.GridView2
        Me.grdHold.Name = "grdHold"
        Me.grdHold.Size = New System.Drawing.Size(430, 204)
        Me.grdHold.TabIndex = 2
        Me.grdHold.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHoldModifiedAt, Me.colHoldModifiedByName, Me.colHoldNote})
        Me.GridView2.GridControl = Me.grdHold
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = false
        Me.GridView2.OptionsDetail.EnableMasterViewMode = false
        Me.GridView2.OptionsDetail.SmartDetailExpand = false
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = true
        Me.GridView2.OptionsView.ShowGroupPanel = false
        '
        'colHoldModifiedAt
        '
        Me.colHoldModifiedAt.Caption = "Date / Time"
        Me.colHoldModifiedAt.FieldName = "ModifiedAt"
        Me.colHoldModifiedAt.Name = "colHoldModifiedAt"
        Me.colHoldModifiedAt.Visible = true
        Me.colHoldModifiedAt.VisibleIndex = 0
        Me.colHoldModifiedAt.Width = 66
        '
        'colHoldModifiedByName
        '
        Me.colHoldModifiedByName.Caption = "Modified by"
        Me.colHoldModifiedByName.FieldName = "ModifiedByName"
        Me.colHoldModifiedByName.Name = "colHoldModifiedByName"
        Me.colHoldModifiedByName.Visible = true
        Me.colHoldModifiedByName.VisibleIndex = 1
        Me.colHoldModifiedByName.Width = 90
        '
        'colHoldNote
        '
        Me.colHoldNote.Caption = "Note"
        Me.colHoldNote.FieldName = "Note"
        Me.colHoldNote.Name = "colHoldNote"
        Me.colHoldNote.Visible = true
        Me.colHoldNote.VisibleIndex = 2
        Me.colHoldNote.Width = 157
        '
        'chkIsHold
        '
        Me.chkIsHold.Location = New System.Drawing.Point(8, 23)
        Me.chkIsHold.Name = "chkIsHold"
        Me.chkIsHold.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkIsHold.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkIsHold.Properties.Appearance.Options.UseFont = true
        Me.chkIsHold.Properties.Appearance.Options.UseForeColor = true
        Me.chkIsHold.Properties.Caption = "Hold Salary"
        Me.chkIsHold.Size = New System.Drawing.Size(96, 19)
        Me.chkIsHold.TabIndex = 0
        '
        'txtHoldReason
        '
        Me.txtHoldReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtHoldReason.Location = New System.Drawing.Point(6, 47)
        Me.txtHoldReason.Name = "txtHoldReason"
        Me.txtHoldReason.Size = New System.Drawing.Size(430, 62)
        Me.txtHoldReason.TabIndex = 1
        '
        'grpContractPrintout
        '
        Me.grpContractPrintout.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContractPrintout.AppearanceCaption.Options.UseFont = true
        Me.grpContractPrintout.Controls.Add(Me.chkContractIsSigned)
        Me.grpContractPrintout.Controls.Add(Me.ddlContractTemplate)
        Me.grpContractPrintout.Controls.Add(Me.btnContractPrint)
        Me.grpContractPrintout.Location = New System.Drawing.Point(5, 265)
        Me.grpContractPrintout.Name = "grpContractPrintout"
        Me.grpContractPrintout.Size = New System.Drawing.Size(282, 77)
        Me.grpContractPrintout.TabIndex = 1
        Me.grpContractPrintout.Text = "Contract Print-out"
        '
        'chkContractIsSigned
        '
        Me.chkContractIsSigned.EditValue = true
        Me.chkContractIsSigned.Location = New System.Drawing.Point(14, 52)
        Me.chkContractIsSigned.Name = "chkContractIsSigned"
        Me.chkContractIsSigned.Properties.Caption = "Contract signed?"
        Me.chkContractIsSigned.Size = New System.Drawing.Size(158, 19)
        Me.chkContractIsSigned.TabIndex = 1
        '
        'ddlContractTemplate
        '
        Me.ddlContractTemplate.Location = New System.Drawing.Point(14, 28)
        Me.ddlContractTemplate.Name = "ddlContractTemplate"
        Me.ddlContractTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractTemplate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlContractTemplate.Properties.NullText = ""
        Me.ddlContractTemplate.Properties.ShowHeader = false
        Me.ddlContractTemplate.Size = New System.Drawing.Size(178, 20)
        Me.ddlContractTemplate.TabIndex = 0
        '
        'btnContractPrint
        '
        Me.btnContractPrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnContractPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnContractPrint.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.btnContractPrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContractPrint.Location = New System.Drawing.Point(198, 26)
        Me.btnContractPrint.Name = "btnContractPrint"
        Me.btnContractPrint.Size = New System.Drawing.Size(80, 24)
        Me.btnContractPrint.TabIndex = 2
        Me.btnContractPrint.Text = "Preview"
        '
        'grpEmployeeCard
        '
        Me.grpEmployeeCard.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpEmployeeCard.AppearanceCaption.Options.UseFont = true
        Me.grpEmployeeCard.Controls.Add(Me.chkCardWithSalary)
        Me.grpEmployeeCard.Controls.Add(Me.btnEmployeeCardPrint)
        Me.grpEmployeeCard.Location = New System.Drawing.Point(5, 347)
        Me.grpEmployeeCard.Name = "grpEmployeeCard"
        Me.grpEmployeeCard.Size = New System.Drawing.Size(282, 54)
        Me.grpEmployeeCard.TabIndex = 2
        Me.grpEmployeeCard.Text = "Employee Card Print"
        '
        'chkCardWithSalary
        '
        Me.chkCardWithSalary.EditValue = true
        Me.chkCardWithSalary.Location = New System.Drawing.Point(14, 27)
        Me.chkCardWithSalary.Name = "chkCardWithSalary"
        Me.chkCardWithSalary.Properties.Caption = "With Salary"
        Me.chkCardWithSalary.Size = New System.Drawing.Size(158, 19)
        Me.chkCardWithSalary.TabIndex = 0
        '
        'btnEmployeeCardPrint
        '
        Me.btnEmployeeCardPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnEmployeeCardPrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnEmployeeCardPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnEmployeeCardPrint.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.btnEmployeeCardPrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnEmployeeCardPrint.Location = New System.Drawing.Point(197, 24)
        Me.btnEmployeeCardPrint.Name = "btnEmployeeCardPrint"
        Me.btnEmployeeCardPrint.Size = New System.Drawing.Size(80, 24)
        Me.btnEmployeeCardPrint.TabIndex = 1
        Me.btnEmployeeCardPrint.Text = "Preview"
        '
        'grpMaxAllowedVacationAccum
        '
        Me.grpMaxAllowedVacationAccum.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpMaxAllowedVacationAccum.AppearanceCaption.Options.UseFont = true
        Me.grpMaxAllowedVacationAccum.Controls.Add(Me.txtMaxAllowedVacationAccum)
        Me.grpMaxAllowedVacationAccum.Controls.Add(Me.chkInheritMaxAllowedVacationAccum)
        Me.grpMaxAllowedVacationAccum.Location = New System.Drawing.Point(5, 406)
        Me.grpMaxAllowedVacationAccum.Name = "grpMaxAllowedVacationAccum"
        Me.grpMaxAllowedVacationAccum.Size = New System.Drawing.Size(282, 53)
        Me.grpMaxAllowedVacationAccum.TabIndex = 3
        Me.grpMaxAllowedVacationAccum.Text = "Max. Allowed Vacation Accumulation"
        '
        'txtMaxAllowedVacationAccum
        '
        Me.txtMaxAllowedVacationAccum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtMaxAllowedVacationAccum.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMaxAllowedVacationAccum.Location = New System.Drawing.Point(159, 26)
        Me.txtMaxAllowedVacationAccum.Name = "txtMaxAllowedVacationAccum"
        Me.txtMaxAllowedVacationAccum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMaxAllowedVacationAccum.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtMaxAllowedVacationAccum.Properties.ReadOnly = true
        Me.txtMaxAllowedVacationAccum.Size = New System.Drawing.Size(117, 20)
        Me.txtMaxAllowedVacationAccum.TabIndex = 1
        '
        'chkInheritMaxAllowedVacationAccum
        '
        Me.chkInheritMaxAllowedVacationAccum.EditValue = true
        Me.chkInheritMaxAllowedVacationAccum.Location = New System.Drawing.Point(14, 27)
        Me.chkInheritMaxAllowedVacationAccum.Name = "chkInheritMaxAllowedVacationAccum"
        Me.chkInheritMaxAllowedVacationAccum.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkInheritMaxAllowedVacationAccum.Properties.AppearanceReadOnly.Options.UseForeColor = true
        Me.chkInheritMaxAllowedVacationAccum.Properties.Caption = "As per policy"
        Me.chkInheritMaxAllowedVacationAccum.Size = New System.Drawing.Size(100, 19)
        Me.chkInheritMaxAllowedVacationAccum.TabIndex = 0
        '
        'grpNote
        '
        Me.grpNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.grpNote.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpNote.AppearanceCaption.Options.UseFont = true
        Me.grpNote.Controls.Add(Me.txtNote)
        Me.grpNote.Location = New System.Drawing.Point(472, 335)
        Me.grpNote.Name = "grpNote"
        Me.grpNote.Size = New System.Drawing.Size(264, 183)
        Me.grpNote.TabIndex = 7
        Me.grpNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(2, 20)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(260, 161)
        Me.txtNote.TabIndex = 0
        '
        'grpOpeniningBalances
        '
        Me.grpOpeniningBalances.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpOpeniningBalances.AppearanceCaption.Options.UseFont = true
        Me.grpOpeniningBalances.Controls.Add(Me.LabelControl1)
        Me.grpOpeniningBalances.Controls.Add(Me.txtPaidSickLeaves)
        Me.grpOpeniningBalances.Controls.Add(Me.btnCalculateLeavesProvision)
        Me.grpOpeniningBalances.Controls.Add(Me.txtOpeningLeaveBalance)
        Me.grpOpeniningBalances.Controls.Add(Me.lblUnPaidLeaveDays)
        Me.grpOpeniningBalances.Controls.Add(Me.lblLeavesBalance)
        Me.grpOpeniningBalances.Controls.Add(Me.txtUnPaidLeaveDays)
        Me.grpOpeniningBalances.Controls.Add(Me.txtOpeningGrossBasicSalary)
        Me.grpOpeniningBalances.Controls.Add(Me.lblGBSalary)
        Me.grpOpeniningBalances.Controls.Add(Me.txtLeavesProvision)
        Me.grpOpeniningBalances.Controls.Add(Me.lblLeavesProvision)
        Me.grpOpeniningBalances.Controls.Add(Me.txtIndemnityProvision)
        Me.grpOpeniningBalances.Controls.Add(Me.lblIndemnityProvision)
        Me.grpOpeniningBalances.Controls.Add(Me.lblPaidLeaveDays)
        Me.grpOpeniningBalances.Controls.Add(Me.txtPaidLeaveDays)
        Me.grpOpeniningBalances.Location = New System.Drawing.Point(6, 5)
        Me.grpOpeniningBalances.Name = "grpOpeniningBalances"
        Me.grpOpeniningBalances.Size = New System.Drawing.Size(282, 255)
        Me.grpOpeniningBalances.TabIndex = 0
        Me.grpOpeniningBalances.Text = "Opening Balances"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 184)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl1.TabIndex = 86
        Me.LabelControl1.Text = "Paid Sick Leave Days:"
        '
        'txtPaidSickLeaves
        '
        Me.txtPaidSickLeaves.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtPaidSickLeaves.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaidSickLeaves.Location = New System.Drawing.Point(126, 181)
        Me.txtPaidSickLeaves.Name = "txtPaidSickLeaves"
        Me.txtPaidSickLeaves.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPaidSickLeaves.Size = New System.Drawing.Size(146, 20)
        Me.txtPaidSickLeaves.TabIndex = 7
        '
        'btnCalculateLeavesProvision
        '
        Me.btnCalculateLeavesProvision.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCalculateLeavesProvision.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCalculateLeavesProvision.ImageOptions.SvgImage = CType(resources.GetObject("btnCalculateLeavesProvision.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.btnCalculateLeavesProvision.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCalculateLeavesProvision.Location = New System.Drawing.Point(192, 128)
        Me.btnCalculateLeavesProvision.Name = "btnCalculateLeavesProvision"
        Me.btnCalculateLeavesProvision.Size = New System.Drawing.Size(80, 47)
        Me.btnCalculateLeavesProvision.TabIndex = 6
        Me.btnCalculateLeavesProvision.Text = "Calculate"
        '
        'txtOpeningLeaveBalance
        '
        Me.txtOpeningLeaveBalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtOpeningLeaveBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOpeningLeaveBalance.Location = New System.Drawing.Point(126, 154)
        Me.txtOpeningLeaveBalance.Name = "txtOpeningLeaveBalance"
        Me.txtOpeningLeaveBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOpeningLeaveBalance.Size = New System.Drawing.Size(60, 20)
        Me.txtOpeningLeaveBalance.TabIndex = 5
        '
        'lblUnPaidLeaveDays
        '
        Me.lblUnPaidLeaveDays.Location = New System.Drawing.Point(8, 26)
        Me.lblUnPaidLeaveDays.Name = "lblUnPaidLeaveDays"
        Me.lblUnPaidLeaveDays.Size = New System.Drawing.Size(100, 13)
        Me.lblUnPaidLeaveDays.TabIndex = 41
        Me.lblUnPaidLeaveDays.Text = "Un-paid Leave Days:"
        '
        'lblLeavesBalance
        '
        Me.lblLeavesBalance.Location = New System.Drawing.Point(8, 157)
        Me.lblLeavesBalance.Name = "lblLeavesBalance"
        Me.lblLeavesBalance.Size = New System.Drawing.Size(78, 13)
        Me.lblLeavesBalance.TabIndex = 83
        Me.lblLeavesBalance.Text = "Leaves Balance:"
        '
        'txtUnPaidLeaveDays
        '
        Me.txtUnPaidLeaveDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtUnPaidLeaveDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtUnPaidLeaveDays.Location = New System.Drawing.Point(126, 24)
        Me.txtUnPaidLeaveDays.Name = "txtUnPaidLeaveDays"
        Me.txtUnPaidLeaveDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtUnPaidLeaveDays.Size = New System.Drawing.Size(146, 20)
        Me.txtUnPaidLeaveDays.TabIndex = 0
        '
        'txtOpeningGrossBasicSalary
        '
        Me.txtOpeningGrossBasicSalary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtOpeningGrossBasicSalary.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOpeningGrossBasicSalary.Location = New System.Drawing.Point(126, 128)
        Me.txtOpeningGrossBasicSalary.Name = "txtOpeningGrossBasicSalary"
        Me.txtOpeningGrossBasicSalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOpeningGrossBasicSalary.Size = New System.Drawing.Size(60, 20)
        Me.txtOpeningGrossBasicSalary.TabIndex = 4
        '
        'lblGBSalary
        '
        Me.lblGBSalary.Location = New System.Drawing.Point(8, 131)
        Me.lblGBSalary.Name = "lblGBSalary"
        Me.lblGBSalary.Size = New System.Drawing.Size(61, 13)
        Me.lblGBSalary.TabIndex = 43
        Me.lblGBSalary.Text = "G. B. Salary:"
        '
        'txtLeavesProvision
        '
        Me.txtLeavesProvision.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtLeavesProvision.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLeavesProvision.Location = New System.Drawing.Point(126, 76)
        Me.txtLeavesProvision.Name = "txtLeavesProvision"
        Me.txtLeavesProvision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLeavesProvision.Size = New System.Drawing.Size(146, 20)
        Me.txtLeavesProvision.TabIndex = 2
        '
        'lblLeavesProvision
        '
        Me.lblLeavesProvision.Location = New System.Drawing.Point(8, 79)
        Me.lblLeavesProvision.Name = "lblLeavesProvision"
        Me.lblLeavesProvision.Size = New System.Drawing.Size(84, 13)
        Me.lblLeavesProvision.TabIndex = 39
        Me.lblLeavesProvision.Text = "Leaves Provision:"
        '
        'txtIndemnityProvision
        '
        Me.txtIndemnityProvision.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtIndemnityProvision.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIndemnityProvision.Location = New System.Drawing.Point(126, 50)
        Me.txtIndemnityProvision.Name = "txtIndemnityProvision"
        Me.txtIndemnityProvision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIndemnityProvision.Size = New System.Drawing.Size(146, 20)
        Me.txtIndemnityProvision.TabIndex = 1
        '
        'lblIndemnityProvision
        '
        Me.lblIndemnityProvision.Location = New System.Drawing.Point(8, 53)
        Me.lblIndemnityProvision.Name = "lblIndemnityProvision"
        Me.lblIndemnityProvision.Size = New System.Drawing.Size(98, 13)
        Me.lblIndemnityProvision.TabIndex = 37
        Me.lblIndemnityProvision.Text = "Indemnity Provision:"
        '
        'lblPaidLeaveDays
        '
        Me.lblPaidLeaveDays.Location = New System.Drawing.Point(8, 105)
        Me.lblPaidLeaveDays.Name = "lblPaidLeaveDays"
        Me.lblPaidLeaveDays.Size = New System.Drawing.Size(83, 13)
        Me.lblPaidLeaveDays.TabIndex = 35
        Me.lblPaidLeaveDays.Text = "Paid Leave Days:"
        '
        'txtPaidLeaveDays
        '
        Me.txtPaidLeaveDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtPaidLeaveDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaidLeaveDays.Location = New System.Drawing.Point(126, 102)
        Me.txtPaidLeaveDays.Name = "txtPaidLeaveDays"
        Me.txtPaidLeaveDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPaidLeaveDays.Size = New System.Drawing.Size(146, 20)
        Me.txtPaidLeaveDays.TabIndex = 3
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = true
        Me.DetailsBarCtl1.CancelButton = false
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = True
        Me.DetailsBarCtl1.IsDeleted = false
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = false
        Me.DetailsBarCtl1.PrintButton = false
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = true
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(757, 620)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = false
        '
        'chkIsRotatingShift
        '
        Me.chkIsRotatingShift.Location = New System.Drawing.Point(105, 155)
        Me.chkIsRotatingShift.Name = "chkIsRotatingShift"
        Me.chkIsRotatingShift.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkIsRotatingShift.Properties.AppearanceReadOnly.Options.UseForeColor = true
        Me.chkIsRotatingShift.Properties.Caption = "Rotating Shift Attendance"
        Me.chkIsRotatingShift.Size = New System.Drawing.Size(183, 19)
        Me.chkIsRotatingShift.TabIndex = 41
        '
        'EmployeeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 620)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "EmployeeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee"
        CType(Me.ddlTransType, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).EndInit
        Me.tabMain.ResumeLayout(false)
        Me.tabGeneral.ResumeLayout(false)
        CType(Me.tabAddress, System.ComponentModel.ISupportInitialize).EndInit
        Me.tabAddress.ResumeLayout(false)
        Me.tabAddress2Lines.ResumeLayout(false)
        Me.tabAddress2Lines.PerformLayout
        CType(Me.txtAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit
        Me.tabAddressDetailed.ResumeLayout(false)
        Me.tabAddressDetailed.PerformLayout
        CType(Me.txtElectronicAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFlat.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtJaddah.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBlock.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBuilding.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlArea.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlGovernate.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpPersonalInfo, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpPersonalInfo.ResumeLayout(false)
        Me.grpPersonalInfo.PerformLayout
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlReligion.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlBloodType.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlEducationLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPOB.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFileBoxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.rdoGender.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpMainInfo, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpMainInfo.ResumeLayout(false)
        Me.grpMainInfo.PerformLayout
        CType(Me.txtAltFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltSecond.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFifth.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTag.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFourth.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltFourth.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltThird.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEmployeeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltFifth.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSecond.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtThird.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpContactInfo, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpContactInfo.ResumeLayout(false)
        Me.grpContactInfo.PerformLayout
        CType(Me.chkSendPayslip.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpPhoto, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpPhoto.ResumeLayout(false)
        CType(Me.grpIdentity, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpIdentity.ResumeLayout(false)
        Me.grpIdentity.PerformLayout
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlIdType.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpIdExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpIdExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpPassport, System.ComponentModel.ISupportInitialize).EndInit
        Me.grpPassport.ResumeLayout(false)
        Me.grpPassport.PerformLayout
        CType(Me.chkPassportRequired.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPassportNo.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddlPassportType.Properties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpPassportExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtpPassportExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit

End Sub

End Class
