Partial Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
        Me.txtResidencyJobTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResidencyJobTitle.EditValue = ""
        Me.txtResidencyJobTitle.Location = New System.Drawing.Point(130, 182)
        Me.txtResidencyJobTitle.Name = "txtResidencyJobTitle"
        Me.txtResidencyJobTitle.Properties.ReadOnly = True
        Me.txtResidencyJobTitle.Size = New System.Drawing.Size(203, 20)
        Me.txtResidencyJobTitle.TabIndex = 6
        '
        'lblResidency2
        '
        Me.lblResidency2.Location = New System.Drawing.Point(6, 133)
        Me.lblResidency2.Name = "lblResidency2"
        Me.lblResidency2.Size = New System.Drawing.Size(64, 13)
        Me.lblResidency2.TabIndex = 78
        Me.lblResidency2.Text = "Residency #:"
        '
        'txtResidencyNo
        '
        Me.txtResidencyNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResidencyNo.EditValue = ""
        Me.txtResidencyNo.Location = New System.Drawing.Point(130, 130)
        Me.txtResidencyNo.Name = "txtResidencyNo"
        Me.txtResidencyNo.Properties.ReadOnly = True
        Me.txtResidencyNo.Size = New System.Drawing.Size(203, 20)
        Me.txtResidencyNo.TabIndex = 4
        '
        'dtpResidencyEntranceDate
        '
        Me.dtpResidencyEntranceDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpResidencyEntranceDate.EditValue = Nothing
        Me.dtpResidencyEntranceDate.Location = New System.Drawing.Point(130, 156)
        Me.dtpResidencyEntranceDate.Name = "dtpResidencyEntranceDate"
        Me.dtpResidencyEntranceDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpResidencyEntranceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpResidencyEntranceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpResidencyEntranceDate.Properties.ReadOnly = True
        Me.dtpResidencyEntranceDate.Size = New System.Drawing.Size(203, 20)
        Me.dtpResidencyEntranceDate.TabIndex = 5
        '
        'lblEntranceDate
        '
        Me.lblEntranceDate.Location = New System.Drawing.Point(6, 159)
        Me.lblEntranceDate.Name = "lblEntranceDate"
        Me.lblEntranceDate.Size = New System.Drawing.Size(73, 13)
        Me.lblEntranceDate.TabIndex = 75
        Me.lblEntranceDate.Text = "Entrance Date:"
        '
        'lblJobTitle
        '
        Me.lblJobTitle.Location = New System.Drawing.Point(6, 185)
        Me.lblJobTitle.Name = "lblJobTitle"
        Me.lblJobTitle.Size = New System.Drawing.Size(44, 13)
        Me.lblJobTitle.TabIndex = 76
        Me.lblJobTitle.Text = "Job Title:"
        '
        'dtpSponsoredFrom
        '
        Me.dtpSponsoredFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSponsoredFrom.EditValue = Nothing
        Me.dtpSponsoredFrom.Location = New System.Drawing.Point(130, 52)
        Me.dtpSponsoredFrom.Name = "dtpSponsoredFrom"
        Me.dtpSponsoredFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpSponsoredFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredFrom.Properties.ReadOnly = True
        Me.dtpSponsoredFrom.Size = New System.Drawing.Size(203, 20)
        Me.dtpSponsoredFrom.TabIndex = 1
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(6, 55)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(54, 13)
        Me.lblStartDate.TabIndex = 73
        Me.lblStartDate.Text = "Start Date:"
        '
        'dtpSponsoredTo
        '
        Me.dtpSponsoredTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSponsoredTo.EditValue = Nothing
        Me.dtpSponsoredTo.Location = New System.Drawing.Point(130, 78)
        Me.dtpSponsoredTo.Name = "dtpSponsoredTo"
        Me.dtpSponsoredTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpSponsoredTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSponsoredTo.Properties.ReadOnly = True
        Me.dtpSponsoredTo.Size = New System.Drawing.Size(203, 20)
        Me.dtpSponsoredTo.TabIndex = 2
        '
        'chkIsSponsored
        '
        Me.chkIsSponsored.Location = New System.Drawing.Point(130, 27)
        Me.chkIsSponsored.Name = "chkIsSponsored"
        Me.chkIsSponsored.Properties.Caption = "Sponsored by company"
        Me.chkIsSponsored.Size = New System.Drawing.Size(162, 19)
        Me.chkIsSponsored.TabIndex = 0
        '
        'lblLeftDate
        '
        Me.lblLeftDate.Location = New System.Drawing.Point(6, 81)
        Me.lblLeftDate.Name = "lblLeftDate"
        Me.lblLeftDate.Size = New System.Drawing.Size(49, 13)
        Me.lblLeftDate.TabIndex = 35
        Me.lblLeftDate.Text = "Left Date:"
        '
        'txtWorkPermitSalary
        '
        Me.txtWorkPermitSalary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWorkPermitSalary.EditValue = New Decimal(CType(0, Short))
        Me.txtWorkPermitSalary.Location = New System.Drawing.Point(130, 104)
        Me.txtWorkPermitSalary.Name = "txtWorkPermitSalary"
        Me.txtWorkPermitSalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtWorkPermitSalary.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.txtWorkPermitSalary.Properties.ReadOnly = True
        Me.txtWorkPermitSalary.Size = New System.Drawing.Size(203, 20)
        Me.txtWorkPermitSalary.TabIndex = 3
        '
        'lblWPSalary
        '
        Me.lblWPSalary.Location = New System.Drawing.Point(6, 107)
        Me.lblWPSalary.Name = "lblWPSalary"
        Me.lblWPSalary.Size = New System.Drawing.Size(61, 13)
        Me.lblWPSalary.TabIndex = 72
        Me.lblWPSalary.Text = "W.P. Salary:"
        '
        'grpContract
        '
        Me.grpContract.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpContract.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpContract.AppearanceCaption.Options.UseFont = True
        Me.grpContract.Controls.Add(Me.chkIsSecured)
        Me.grpContract.Controls.Add(Me.btnChangeCompany)
        Me.grpContract.Controls.Add(Me.lblPolicy)
        Me.grpContract.Controls.Add(Me.grpBankAccount)
        Me.grpContract.Controls.Add(Me.ddlPolicy)
        Me.grpContract.Controls.Add(Me.AttensionCtrl1)
        Me.grpContract.Controls.Add(Me.lblFirstDate)
        Me.grpContract.Controls.Add(Me.dtpEmploymentDate)
        Me.grpContract.Controls.Add(Me.txtAnnualLeaveDays)
        Me.grpContract.Controls.Add(Me.chkInheritAnnualLeaveDays)
        Me.grpContract.Controls.Add(Me.chkWithIndemnity)
        Me.grpContract.Controls.Add(Me.chkWithLeaves)
        Me.grpContract.Controls.Add(Me.grdContract)
        Me.grpContract.Controls.Add(Me.lblContractType)
        Me.grpContract.Controls.Add(Me.qbOUId)
        Me.grpContract.Controls.Add(Me.lblOU)
        Me.grpContract.Controls.Add(Me.qbPosition)
        Me.grpContract.Controls.Add(Me.lblPosition)
        Me.grpContract.Controls.Add(Me.lblJoiningDate)
        Me.grpContract.Controls.Add(Me.dtpJoiningDate)
        Me.grpContract.Controls.Add(Me.ddlContractType)
        Me.grpContract.Location = New System.Drawing.Point(5, 5)
        Me.grpContract.Name = "grpContract"
        Me.grpContract.Size = New System.Drawing.Size(384, 513)
        Me.grpContract.TabIndex = 0
        Me.grpContract.Text = "Employment Contract"
        '
        'chkIsSecured
        '
        Me.chkIsSecured.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIsSecured.Location = New System.Drawing.Point(128, 22)
        Me.chkIsSecured.Name = "chkIsSecured"
        Me.chkIsSecured.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkIsSecured.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkIsSecured.Properties.Appearance.Options.UseFont = True
        Me.chkIsSecured.Properties.Appearance.Options.UseForeColor = True
        Me.chkIsSecured.Properties.Caption = "Secured Employee"
        Me.chkIsSecured.Size = New System.Drawing.Size(145, 19)
        Me.chkIsSecured.TabIndex = 1
        '
        'btnChangeCompany
        '
        Me.btnChangeCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangeCompany.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnChangeCompany.ImageOptions.SvgImage = CType(resources.GetObject("btnChangeCompany.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnChangeCompany.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnChangeCompany.Location = New System.Drawing.Point(355, 99)
        Me.btnChangeCompany.Name = "btnChangeCompany"
        Me.btnChangeCompany.Size = New System.Drawing.Size(23, 23)
        Me.btnChangeCompany.TabIndex = 84
        Me.btnChangeCompany.Text = "SimpleButton1"
        '
        'lblPolicy
        '
        Me.lblPolicy.Location = New System.Drawing.Point(11, 77)
        Me.lblPolicy.Name = "lblPolicy"
        Me.lblPolicy.Size = New System.Drawing.Size(31, 13)
        Me.lblPolicy.TabIndex = 83
        Me.lblPolicy.Text = "Policy:"
        '
        'grpBankAccount
        '
        Me.grpBankAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBankAccount.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpBankAccount.AppearanceCaption.Options.UseFont = True
        Me.grpBankAccount.Controls.Add(Me.chkIsBankClearanceNeeded)
        Me.grpBankAccount.Controls.Add(Me.btnBankAccountChange)
        Me.grpBankAccount.Controls.Add(Me.txtBankIBAN)
        Me.grpBankAccount.Controls.Add(Me.lblAccountNoIBAN)
        Me.grpBankAccount.Controls.Add(Me.lblBank)
        Me.grpBankAccount.Controls.Add(Me.ddlBank)
        Me.grpBankAccount.Location = New System.Drawing.Point(6, 409)
        Me.grpBankAccount.Name = "grpBankAccount"
        Me.grpBankAccount.Size = New System.Drawing.Size(372, 98)
        Me.grpBankAccount.TabIndex = 10
        Me.grpBankAccount.Text = "Bank Account"
        '
        'chkIsBankClearanceNeeded
        '
        Me.chkIsBankClearanceNeeded.Location = New System.Drawing.Point(8, 76)
        Me.chkIsBankClearanceNeeded.Name = "chkIsBankClearanceNeeded"
        Me.chkIsBankClearanceNeeded.Properties.Caption = "Bank Clearance is required before changing bank Info."
        Me.chkIsBankClearanceNeeded.Size = New System.Drawing.Size(284, 19)
        Me.chkIsBankClearanceNeeded.TabIndex = 2
        '
        'btnBankAccountChange
        '
        Me.btnBankAccountChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBankAccountChange.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBankAccountChange.ImageOptions.SvgImage = CType(resources.GetObject("btnBankAccountChange.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBankAccountChange.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBankAccountChange.Location = New System.Drawing.Point(342, 50)
        Me.btnBankAccountChange.Name = "btnBankAccountChange"
        Me.btnBankAccountChange.Size = New System.Drawing.Size(24, 23)
        Me.btnBankAccountChange.TabIndex = 38
        Me.btnBankAccountChange.Text = "SimpleButton1"
        '
        'txtBankIBAN
        '
        Me.txtBankIBAN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBankIBAN.EditValue = ""
        Me.txtBankIBAN.Location = New System.Drawing.Point(105, 50)
        Me.txtBankIBAN.Name = "txtBankIBAN"
        Me.txtBankIBAN.Size = New System.Drawing.Size(231, 20)
        Me.txtBankIBAN.TabIndex = 1
        '
        'lblAccountNoIBAN
        '
        Me.lblAccountNoIBAN.Location = New System.Drawing.Point(8, 53)
        Me.lblAccountNoIBAN.Name = "lblAccountNoIBAN"
        Me.lblAccountNoIBAN.Size = New System.Drawing.Size(88, 13)
        Me.lblAccountNoIBAN.TabIndex = 37
        Me.lblAccountNoIBAN.Text = "Account # / IBAN:"
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(8, 27)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(27, 13)
        Me.lblBank.TabIndex = 35
        Me.lblBank.Text = "Bank:"
        '
        'ddlBank
        '
        Me.ddlBank.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlBank.Location = New System.Drawing.Point(105, 24)
        Me.ddlBank.Name = "ddlBank"
        Me.ddlBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBank.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBank.Properties.NullText = ""
        Me.ddlBank.Properties.ShowHeader = False
        Me.ddlBank.Size = New System.Drawing.Size(261, 20)
        Me.ddlBank.TabIndex = 0
        '
        'ddlPolicy
        '
        Me.ddlPolicy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlPolicy.Location = New System.Drawing.Point(128, 73)
        Me.ddlPolicy.Name = "ddlPolicy"
        Me.ddlPolicy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPolicy.Properties.PopupSizeable = True
        Me.ddlPolicy.Size = New System.Drawing.Size(250, 20)
        Me.ddlPolicy.TabIndex = 1
        '
        'AttensionCtrl1
        '
        Me.AttensionCtrl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AttensionCtrl1.Location = New System.Drawing.Point(10, 377)
        Me.AttensionCtrl1.Name = "AttensionCtrl1"
        Me.AttensionCtrl1.Size = New System.Drawing.Size(231, 20)
        Me.AttensionCtrl1.TabIndex = 78
        Me.AttensionCtrl1.Visible = False
        '
        'lblFirstDate
        '
        Me.lblFirstDate.Location = New System.Drawing.Point(13, 180)
        Me.lblFirstDate.Name = "lblFirstDate"
        Me.lblFirstDate.Size = New System.Drawing.Size(116, 13)
        Me.lblFirstDate.TabIndex = 77
        Me.lblFirstDate.Text = "First Date (in company):"
        '
        'dtpEmploymentDate
        '
        Me.dtpEmploymentDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpEmploymentDate.EditValue = Nothing
        Me.dtpEmploymentDate.Location = New System.Drawing.Point(226, 177)
        Me.dtpEmploymentDate.Name = "dtpEmploymentDate"
        Me.dtpEmploymentDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpEmploymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmploymentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmploymentDate.Size = New System.Drawing.Size(152, 20)
        Me.dtpEmploymentDate.TabIndex = 5
        '
        'txtAnnualLeaveDays
        '
        Me.txtAnnualLeaveDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAnnualLeaveDays.EditValue = New Decimal(CType(0, Short))
        Me.txtAnnualLeaveDays.Location = New System.Drawing.Point(293, 203)
        Me.txtAnnualLeaveDays.Name = "txtAnnualLeaveDays"
        Me.txtAnnualLeaveDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAnnualLeaveDays.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.txtAnnualLeaveDays.Properties.ReadOnly = True
        Me.txtAnnualLeaveDays.Size = New System.Drawing.Size(86, 20)
        Me.txtAnnualLeaveDays.TabIndex = 8
        Me.txtAnnualLeaveDays.Visible = False
        '
        'chkInheritAnnualLeaveDays
        '
        Me.chkInheritAnnualLeaveDays.EditValue = True
        Me.chkInheritAnnualLeaveDays.Location = New System.Drawing.Point(203, 204)
        Me.chkInheritAnnualLeaveDays.Name = "chkInheritAnnualLeaveDays"
        Me.chkInheritAnnualLeaveDays.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkInheritAnnualLeaveDays.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.chkInheritAnnualLeaveDays.Properties.Caption = "As per policy"
        Me.chkInheritAnnualLeaveDays.Size = New System.Drawing.Size(84, 19)
        Me.chkInheritAnnualLeaveDays.TabIndex = 7
        Me.chkInheritAnnualLeaveDays.Visible = False
        '
        'chkWithIndemnity
        '
        Me.chkWithIndemnity.Location = New System.Drawing.Point(13, 204)
        Me.chkWithIndemnity.Name = "chkWithIndemnity"
        Me.chkWithIndemnity.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkWithIndemnity.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.chkWithIndemnity.Properties.Caption = "With Indemnity"
        Me.chkWithIndemnity.Size = New System.Drawing.Size(100, 19)
        Me.chkWithIndemnity.TabIndex = 6
        '
        'chkWithLeaves
        '
        Me.chkWithLeaves.Location = New System.Drawing.Point(113, 204)
        Me.chkWithLeaves.Name = "chkWithLeaves"
        Me.chkWithLeaves.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkWithLeaves.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.chkWithLeaves.Properties.Caption = "With Leaves"
        Me.chkWithLeaves.Size = New System.Drawing.Size(84, 19)
        Me.chkWithLeaves.TabIndex = 6
        '
        'grdContract
        '
        Me.grdContract.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdContract.Location = New System.Drawing.Point(6, 234)
        Me.grdContract.MainView = Me.grdvContract
        Me.grdContract.Name = "grdContract"
        Me.grdContract.Size = New System.Drawing.Size(372, 169)
        Me.grdContract.TabIndex = 9
        Me.grdContract.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvContract})
        '
        'grdvContract
        '
        Me.grdvContract.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransType, Me.colAmount})
        Me.grdvContract.GridControl = Me.grdContract
        Me.grdvContract.Name = "grdvContract"
        Me.grdvContract.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvContract.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvContract.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvContract.OptionsView.ShowFooter = True
        Me.grdvContract.OptionsView.ShowGroupPanel = False
        '
        'colTransType
        '
        Me.colTransType.Caption = "Type"
        Me.colTransType.ColumnEdit = Me.ddlTransType
        Me.colTransType.FieldName = "TransTypeId"
        Me.colTransType.Name = "colTransType"
        Me.colTransType.Visible = True
        Me.colTransType.VisibleIndex = 0
        Me.colTransType.Width = 191
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.ColumnEdit = Me.txtAmount
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        Me.colAmount.Width = 116
        '
        'lblContractType
        '
        Me.lblContractType.Location = New System.Drawing.Point(11, 51)
        Me.lblContractType.Name = "lblContractType"
        Me.lblContractType.Size = New System.Drawing.Size(73, 13)
        Me.lblContractType.TabIndex = 33
        Me.lblContractType.Text = "Contract Type:"
        '
        'qbOUId
        '
        Me.qbOUId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbOUId.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qbOUId.Appearance.Options.UseBackColor = True
        Me.qbOUId.EditValue = -1
        Me.qbOUId.Location = New System.Drawing.Point(128, 125)
        Me.qbOUId.Name = "qbOUId"
        Me.qbOUId.QBActiveOnly = True
        Me.qbOUId.QBEnabled = True
        Me.qbOUId.QBParam1 = -1
        Me.qbOUId.QBParam2 = -1
        Me.qbOUId.QBText = ""
        Me.qbOUId.QBType = LORSAZO.Model.Common.ListType.OrgUnit
        Me.qbOUId.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbOUId.Size = New System.Drawing.Size(250, 20)
        Me.qbOUId.TabIndex = 3
        Me.qbOUId.TextFontSize = 8.25!
        '
        'lblOU
        '
        Me.lblOU.Location = New System.Drawing.Point(13, 128)
        Me.lblOU.Name = "lblOU"
        Me.lblOU.Size = New System.Drawing.Size(48, 13)
        Me.lblOU.TabIndex = 41
        Me.lblOU.Text = "Org. Unit:"
        '
        'qbPosition
        '
        Me.qbPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbPosition.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qbPosition.Appearance.Options.UseBackColor = True
        Me.qbPosition.EditValue = -1
        Me.qbPosition.Location = New System.Drawing.Point(128, 99)
        Me.qbPosition.Name = "qbPosition"
        Me.qbPosition.QBActiveOnly = True
        Me.qbPosition.QBEnabled = True
        Me.qbPosition.QBParam1 = -1
        Me.qbPosition.QBParam2 = -1
        Me.qbPosition.QBText = ""
        Me.qbPosition.QBType = LORSAZO.Model.Common.ListType.EmpPosition
        Me.qbPosition.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbPosition.Size = New System.Drawing.Size(221, 20)
        Me.qbPosition.TabIndex = 2
        Me.qbPosition.TextFontSize = 8.25!
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(13, 102)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(41, 13)
        Me.lblPosition.TabIndex = 39
        Me.lblPosition.Text = "Position:"
        '
        'lblJoiningDate
        '
        Me.lblJoiningDate.Location = New System.Drawing.Point(13, 154)
        Me.lblJoiningDate.Name = "lblJoiningDate"
        Me.lblJoiningDate.Size = New System.Drawing.Size(140, 13)
        Me.lblJoiningDate.TabIndex = 35
        Me.lblJoiningDate.Text = "Joining Date (as permenant):"
        '
        'dtpJoiningDate
        '
        Me.dtpJoiningDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpJoiningDate.EditValue = Nothing
        Me.dtpJoiningDate.Location = New System.Drawing.Point(226, 151)
        Me.dtpJoiningDate.Name = "dtpJoiningDate"
        Me.dtpJoiningDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpJoiningDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpJoiningDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpJoiningDate.Size = New System.Drawing.Size(152, 20)
        Me.dtpJoiningDate.TabIndex = 4
        '
        'ddlContractType
        '
        Me.ddlContractType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlContractType.Location = New System.Drawing.Point(128, 47)
        Me.ddlContractType.Name = "ddlContractType"
        Me.ddlContractType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractType.Properties.PopupSizeable = True
        Me.ddlContractType.Size = New System.Drawing.Size(250, 20)
        Me.ddlContractType.TabIndex = 0
        '
        'grpAttendanceInfo
        '
        Me.grpAttendanceInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAttendanceInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpAttendanceInfo.AppearanceCaption.Options.UseFont = True
        Me.grpAttendanceInfo.Controls.Add(Me.chkIsRotatingShift)
        Me.grpAttendanceInfo.Controls.Add(Me.chkAttendanceFree)
        Me.grpAttendanceInfo.Controls.Add(Me.btnPortalRegister)
        Me.grpAttendanceInfo.Controls.Add(Me.qbReportingTo)
        Me.grpAttendanceInfo.Controls.Add(Me.lblReportingTo)
        Me.grpAttendanceInfo.Controls.Add(Me.chkIsNonWorking)
        Me.grpAttendanceInfo.Controls.Add(Me.ddlShift)
        Me.grpAttendanceInfo.Controls.Add(Me.lblWorkingShift)
        Me.grpAttendanceInfo.Controls.Add(Me.qbUserId)
        Me.grpAttendanceInfo.Controls.Add(Me.lblUsername)
        Me.grpAttendanceInfo.Location = New System.Drawing.Point(394, 301)
        Me.grpAttendanceInfo.Name = "grpAttendanceInfo"
        Me.grpAttendanceInfo.Size = New System.Drawing.Size(342, 217)
        Me.grpAttendanceInfo.TabIndex = 3
        Me.grpAttendanceInfo.Text = "Attendance Info"
        '
        'chkAttendanceFree
        '
        Me.chkAttendanceFree.Location = New System.Drawing.Point(105, 130)
        Me.chkAttendanceFree.Name = "chkAttendanceFree"
        Me.chkAttendanceFree.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkAttendanceFree.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.chkAttendanceFree.Properties.Caption = "Hide from Attendance Reports"
        Me.chkAttendanceFree.Size = New System.Drawing.Size(183, 19)
        Me.chkAttendanceFree.TabIndex = 4
        '
        'btnPortalRegister
        '
        Me.btnPortalRegister.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPortalRegister.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPortalRegister.ImageOptions.SvgImage = CType(resources.GetObject("btnPortalRegister.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPortalRegister.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPortalRegister.Location = New System.Drawing.Point(105, 180)
        Me.btnPortalRegister.Name = "btnPortalRegister"
        Me.btnPortalRegister.Size = New System.Drawing.Size(232, 28)
        Me.btnPortalRegister.TabIndex = 5
        Me.btnPortalRegister.Text = "Portal Register"
        '
        'qbReportingTo
        '
        Me.qbReportingTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbReportingTo.EditValue = -1
        Me.qbReportingTo.Location = New System.Drawing.Point(105, 76)
        Me.qbReportingTo.Name = "qbReportingTo"
        Me.qbReportingTo.QBActiveOnly = True
        Me.qbReportingTo.QBEnabled = True
        Me.qbReportingTo.QBParam1 = -1
        Me.qbReportingTo.QBParam2 = -1
        Me.qbReportingTo.QBText = ""
        Me.qbReportingTo.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbReportingTo.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbReportingTo.Size = New System.Drawing.Size(232, 20)
        Me.qbReportingTo.TabIndex = 2
        Me.qbReportingTo.TextFontSize = 8.25!
        '
        'lblReportingTo
        '
        Me.lblReportingTo.Location = New System.Drawing.Point(10, 79)
        Me.lblReportingTo.Name = "lblReportingTo"
        Me.lblReportingTo.Size = New System.Drawing.Size(64, 13)
        Me.lblReportingTo.TabIndex = 40
        Me.lblReportingTo.Text = "Reporting to:"
        '
        'chkIsNonWorking
        '
        Me.chkIsNonWorking.Location = New System.Drawing.Point(105, 105)
        Me.chkIsNonWorking.Name = "chkIsNonWorking"
        Me.chkIsNonWorking.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.chkIsNonWorking.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.chkIsNonWorking.Properties.Caption = "Non-Working Employee"
        Me.chkIsNonWorking.Size = New System.Drawing.Size(151, 19)
        Me.chkIsNonWorking.TabIndex = 3
        '
        'ddlShift
        '
        Me.ddlShift.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlShift.Location = New System.Drawing.Point(105, 24)
        Me.ddlShift.Name = "ddlShift"
        Me.ddlShift.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlShift.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlShift.Properties.NullText = ""
        Me.ddlShift.Properties.ShowHeader = False
        Me.ddlShift.Size = New System.Drawing.Size(232, 20)
        Me.ddlShift.TabIndex = 0
        '
        'lblWorkingShift
        '
        Me.lblWorkingShift.Location = New System.Drawing.Point(10, 27)
        Me.lblWorkingShift.Name = "lblWorkingShift"
        Me.lblWorkingShift.Size = New System.Drawing.Size(68, 13)
        Me.lblWorkingShift.TabIndex = 38
        Me.lblWorkingShift.Text = "Working Shift:"
        '
        'qbUserId
        '
        Me.qbUserId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbUserId.EditValue = -1
        Me.qbUserId.Location = New System.Drawing.Point(105, 50)
        Me.qbUserId.Name = "qbUserId"
        Me.qbUserId.QBActiveOnly = True
        Me.qbUserId.QBEnabled = True
        Me.qbUserId.QBParam1 = -1
        Me.qbUserId.QBParam2 = -1
        Me.qbUserId.QBText = ""
        Me.qbUserId.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbUserId.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbUserId.Size = New System.Drawing.Size(232, 20)
        Me.qbUserId.TabIndex = 1
        Me.qbUserId.TextFontSize = 8.25!
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(10, 52)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(52, 13)
        Me.lblUsername.TabIndex = 28
        Me.lblUsername.Text = "Username:"
        '
        'tabFamilyAndIns
        '
        Me.tabFamilyAndIns.Controls.Add(Me.grpNSS)
        Me.tabFamilyAndIns.Controls.Add(Me.txtLifeInsuranceSalary)
        Me.tabFamilyAndIns.Controls.Add(Me.ddlMedicalInsuranceCoverage)
        Me.tabFamilyAndIns.Controls.Add(Me.chkWithLifeInsurance)
        Me.tabFamilyAndIns.Controls.Add(Me.lblCoverage)
        Me.tabFamilyAndIns.Controls.Add(Me.ddlMedicalInsuranceType)
        Me.tabFamilyAndIns.Controls.Add(Me.lblMedicalInsType)
        Me.tabFamilyAndIns.Controls.Add(Me.grpChildren)
        Me.tabFamilyAndIns.Controls.Add(Me.grpSpouse)
        Me.tabFamilyAndIns.Controls.Add(Me.ddlMaritalStatus)
        Me.tabFamilyAndIns.Controls.Add(Me.lblMaritalStatus)
        Me.tabFamilyAndIns.ImageOptions.SvgImage = CType(resources.GetObject("tabFamilyAndIns.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabFamilyAndIns.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabFamilyAndIns.Name = "tabFamilyAndIns"
        Me.tabFamilyAndIns.Size = New System.Drawing.Size(741, 523)
        Me.tabFamilyAndIns.Text = "Family && Insurance"
        '
        'grpNSS
        '
        Me.grpNSS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpNSS.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpNSS.AppearanceCaption.Options.UseFont = True
        Me.grpNSS.Controls.Add(Me.dtpNSSStartDate)
        Me.grpNSS.Controls.Add(Me.LabelControl15)
        Me.grpNSS.Controls.Add(Me.txtNSSSalary)
        Me.grpNSS.Controls.Add(Me.LabelControl14)
        Me.grpNSS.Controls.Add(Me.grdMGRPAllowance)
        Me.grpNSS.Controls.Add(Me.chkInheritNSSValues)
        Me.grpNSS.Controls.Add(Me.LabelControl5)
        Me.grpNSS.Controls.Add(Me.LabelControl4)
        Me.grpNSS.Controls.Add(Me.txtNSSEmployeePerc)
        Me.grpNSS.Controls.Add(Me.lblNSSEmployeePerc)
        Me.grpNSS.Controls.Add(Me.txtNSSCompanyPerc)
        Me.grpNSS.Controls.Add(Me.lblNSSCompanyPerc)
        Me.grpNSS.Controls.Add(Me.chkIsMGRP)
        Me.grpNSS.Controls.Add(Me.chkIsNSS)
        Me.grpNSS.Location = New System.Drawing.Point(5, 351)
        Me.grpNSS.Name = "grpNSS"
        Me.grpNSS.Size = New System.Drawing.Size(731, 170)
        Me.grpNSS.TabIndex = 6
        Me.grpNSS.Text = "National Social Security (NSS)"
        '
        'dtpNSSStartDate
        '
        Me.dtpNSSStartDate.EditValue = Nothing
        Me.dtpNSSStartDate.Enabled = False
        Me.dtpNSSStartDate.Location = New System.Drawing.Point(192, 49)
        Me.dtpNSSStartDate.Name = "dtpNSSStartDate"
        Me.dtpNSSStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNSSStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNSSStartDate.Size = New System.Drawing.Size(84, 20)
        Me.dtpNSSStartDate.TabIndex = 6
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(144, 51)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl15.TabIndex = 98
        Me.LabelControl15.Text = "Starting:"
        '
        'txtNSSSalary
        '
        Me.txtNSSSalary.EditValue = New Decimal(CType(0, Short))
        Me.txtNSSSalary.Enabled = False
        Me.txtNSSSalary.Location = New System.Drawing.Point(193, 23)
        Me.txtNSSSalary.Name = "txtNSSSalary"
        Me.txtNSSSalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNSSSalary.Size = New System.Drawing.Size(83, 20)
        Me.txtNSSSalary.TabIndex = 5
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(144, 26)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl14.TabIndex = 97
        Me.LabelControl14.Text = "Salary:"
        '
        'grdMGRPAllowance
        '
        Me.grdMGRPAllowance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdMGRPAllowance.Location = New System.Drawing.Point(293, 23)
        Me.grdMGRPAllowance.MainView = Me.grdvMGRPAllowance
        Me.grdMGRPAllowance.Name = "grdMGRPAllowance"
        Me.grdMGRPAllowance.Size = New System.Drawing.Size(433, 142)
        Me.grdMGRPAllowance.TabIndex = 9
        Me.grdMGRPAllowance.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvMGRPAllowance})
        Me.grdMGRPAllowance.Visible = False
        '
        'grdvMGRPAllowance
        '
        Me.grdvMGRPAllowance.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAllowanceName, Me.colAmount2, Me.colAffectsNSS})
        Me.grdvMGRPAllowance.GridControl = Me.grdMGRPAllowance
        Me.grdvMGRPAllowance.Name = "grdvMGRPAllowance"
        Me.grdvMGRPAllowance.OptionsView.ShowGroupPanel = False
        '
        'colAllowanceName
        '
        Me.colAllowanceName.Caption = "Allowance"
        Me.colAllowanceName.FieldName = "AllowanceName"
        Me.colAllowanceName.Name = "colAllowanceName"
        Me.colAllowanceName.OptionsColumn.AllowEdit = False
        Me.colAllowanceName.Visible = True
        Me.colAllowanceName.VisibleIndex = 0
        Me.colAllowanceName.Width = 188
        '
        'colAmount2
        '
        Me.colAmount2.Caption = "Amount"
        Me.colAmount2.FieldName = "Amount"
        Me.colAmount2.Name = "colAmount2"
        Me.colAmount2.Visible = True
        Me.colAmount2.VisibleIndex = 1
        Me.colAmount2.Width = 66
        '
        'colAffectsNSS
        '
        Me.colAffectsNSS.Caption = "Affects NSS"
        Me.colAffectsNSS.FieldName = "AffectsNSS"
        Me.colAffectsNSS.Name = "colAffectsNSS"
        Me.colAffectsNSS.Visible = True
        Me.colAffectsNSS.VisibleIndex = 2
        Me.colAffectsNSS.Width = 68
        '
        'chkInheritNSSValues
        '
        Me.chkInheritNSSValues.Enabled = False
        Me.chkInheritNSSValues.Location = New System.Drawing.Point(12, 73)
        Me.chkInheritNSSValues.Name = "chkInheritNSSValues"
        Me.chkInheritNSSValues.Properties.Caption = "Contribution as per policy"
        Me.chkInheritNSSValues.Size = New System.Drawing.Size(175, 19)
        Me.chkInheritNSSValues.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(265, 124)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl5.TabIndex = 93
        Me.LabelControl5.Text = "%"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(265, 102)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl4.TabIndex = 92
        Me.LabelControl4.Text = "%"
        '
        'txtNSSEmployeePerc
        '
        Me.txtNSSEmployeePerc.EditValue = New Decimal(CType(0, Short))
        Me.txtNSSEmployeePerc.Enabled = False
        Me.txtNSSEmployeePerc.Location = New System.Drawing.Point(193, 121)
        Me.txtNSSEmployeePerc.Name = "txtNSSEmployeePerc"
        Me.txtNSSEmployeePerc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNSSEmployeePerc.Size = New System.Drawing.Size(69, 20)
        Me.txtNSSEmployeePerc.TabIndex = 8
        '
        'lblNSSEmployeePerc
        '
        Me.lblNSSEmployeePerc.Location = New System.Drawing.Point(43, 124)
        Me.lblNSSEmployeePerc.Name = "lblNSSEmployeePerc"
        Me.lblNSSEmployeePerc.Size = New System.Drawing.Size(100, 13)
        Me.lblNSSEmployeePerc.TabIndex = 3
        Me.lblNSSEmployeePerc.Text = "NSS Employee Perc.:"
        '
        'txtNSSCompanyPerc
        '
        Me.txtNSSCompanyPerc.EditValue = New Decimal(CType(0, Short))
        Me.txtNSSCompanyPerc.Enabled = False
        Me.txtNSSCompanyPerc.Location = New System.Drawing.Point(193, 95)
        Me.txtNSSCompanyPerc.Name = "txtNSSCompanyPerc"
        Me.txtNSSCompanyPerc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNSSCompanyPerc.Size = New System.Drawing.Size(69, 20)
        Me.txtNSSCompanyPerc.TabIndex = 7
        '
        'lblNSSCompanyPerc
        '
        Me.lblNSSCompanyPerc.Location = New System.Drawing.Point(43, 98)
        Me.lblNSSCompanyPerc.Name = "lblNSSCompanyPerc"
        Me.lblNSSCompanyPerc.Size = New System.Drawing.Size(99, 13)
        Me.lblNSSCompanyPerc.TabIndex = 2
        Me.lblNSSCompanyPerc.Text = "NSS Company Perc.:"
        '
        'chkIsMGRP
        '
        Me.chkIsMGRP.Enabled = False
        Me.chkIsMGRP.Location = New System.Drawing.Point(12, 146)
        Me.chkIsMGRP.Name = "chkIsMGRP"
        Me.chkIsMGRP.Properties.Caption = "MGRP Member"
        Me.chkIsMGRP.Size = New System.Drawing.Size(96, 19)
        Me.chkIsMGRP.TabIndex = 4
        '
        'chkIsNSS
        '
        Me.chkIsNSS.Location = New System.Drawing.Point(12, 23)
        Me.chkIsNSS.Name = "chkIsNSS"
        Me.chkIsNSS.Properties.Caption = "NSS Member"
        Me.chkIsNSS.Size = New System.Drawing.Size(93, 19)
        Me.chkIsNSS.TabIndex = 0
        '
        'txtLifeInsuranceSalary
        '
        Me.txtLifeInsuranceSalary.EditValue = New Decimal(CType(0, Short))
        Me.txtLifeInsuranceSalary.Location = New System.Drawing.Point(149, 37)
        Me.txtLifeInsuranceSalary.Name = "txtLifeInsuranceSalary"
        Me.txtLifeInsuranceSalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
