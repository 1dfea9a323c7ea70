Partial Class EmployeeFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeFrm))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.txtLifeInsuranceSalary.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtLifeInsuranceSalary.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtLifeInsuranceSalary.Size = New System.Drawing.Size(137, 20)
        Me.txtLifeInsuranceSalary.TabIndex = 1
        Me.ddlMedicalInsuranceCoverage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlMedicalInsuranceCoverage.Location = New System.Drawing.Point(595, 37)
        Me.ddlMedicalInsuranceCoverage.Name = "ddlMedicalInsuranceCoverage"
        Me.ddlMedicalInsuranceCoverage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlMedicalInsuranceCoverage.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlMedicalInsuranceCoverage.Properties.NullText = ""
        Me.ddlMedicalInsuranceCoverage.Properties.ShowHeader = False
        Me.ddlMedicalInsuranceCoverage.Size = New System.Drawing.Size(133, 20)
        Me.ddlMedicalInsuranceCoverage.TabIndex = 3
        Me.chkWithLifeInsurance.EditValue = True
        Me.chkWithLifeInsurance.Location = New System.Drawing.Point(14, 37)
        Me.chkWithLifeInsurance.Name = "chkWithLifeInsurance"
        Me.chkWithLifeInsurance.Properties.Caption = "Life Insurance"
        Me.chkWithLifeInsurance.Size = New System.Drawing.Size(133, 19)
        Me.chkWithLifeInsurance.TabIndex = 0
        Me.lblCoverage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoverage.Location = New System.Drawing.Point(465, 40)
        Me.lblCoverage.Name = "lblCoverage"
        Me.lblCoverage.Size = New System.Drawing.Size(51, 13)
        Me.lblCoverage.TabIndex = 86
        Me.lblCoverage.Text = "Covarage:"
        Me.ddlMedicalInsuranceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlMedicalInsuranceType.Location = New System.Drawing.Point(595, 11)
        Me.ddlMedicalInsuranceType.Name = "ddlMedicalInsuranceType"
        Me.ddlMedicalInsuranceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlMedicalInsuranceType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlMedicalInsuranceType.Properties.NullText = ""
        Me.ddlMedicalInsuranceType.Properties.ShowHeader = False
        Me.ddlMedicalInsuranceType.Size = New System.Drawing.Size(133, 20)
        Me.ddlMedicalInsuranceType.TabIndex = 2
        Me.lblMedicalInsType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMedicalInsType.Location = New System.Drawing.Point(465, 14)
        Me.lblMedicalInsType.Name = "lblMedicalInsType"
        Me.lblMedicalInsType.Size = New System.Drawing.Size(117, 13)
        Me.lblMedicalInsType.TabIndex = 84
        Me.lblMedicalInsType.Text = "Medical Insurance Type:"
        Me.grpChildren.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpChildren.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpChildren.AppearanceCaption.Options.UseFont = True
        Me.grpChildren.Controls.Add(Me.grdChildren)
        Me.grpChildren.Controls.Add(Me.txtChildrenOnCharge)
        Me.grpChildren.Controls.Add(Me.lblOnCharge)
        Me.grpChildren.Controls.Add(Me.txtChildrenInFamily)
        Me.grpChildren.Controls.Add(Me.lblInFamily)
        Me.grpChildren.Location = New System.Drawing.Point(5, 171)
        Me.grpChildren.Name = "grpChildren"
        Me.grpChildren.Size = New System.Drawing.Size(731, 175)
        Me.grpChildren.TabIndex = 5
        Me.grpChildren.Text = "Children"
        Me.grdChildren.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdChildren.Location = New System.Drawing.Point(5, 56)
        Me.grdChildren.MainView = Me.grdvChildren
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpChildDOB, Me.ddlChildGender, Me.ddlChildMedicalInsuranceCoverage, Me.ddlCNationality, Me.ddlCIdType})
        Me.grdChildren.Size = New System.Drawing.Size(721, 114)
        Me.grdChildren.TabIndex = 2
        Me.grdChildren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvChildren})
        Me.grdvChildren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChildName, Me.colAltChildName, Me.colGender, Me.colDOB, Me.colNote, Me.colMedicalInsuranceCoverage, Me.colIdType, Me.colIdNumber, Me.colNationality})
        Me.grdvChildren.GridControl = Me.grdChildren
        Me.grdvChildren.Name = "grdvChildren"
        Me.grdvChildren.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvChildren.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvChildren.OptionsNavigation.AutoFocusNewRow = True
        Me.grdvChildren.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvChildren.OptionsView.ShowGroupPanel = False
        Me.colChildName.Caption = "Child Name"
        Me.colChildName.FieldName = "ChildName"
        Me.colChildName.Name = "colChildName"
        Me.colChildName.Visible = True
        Me.colChildName.VisibleIndex = 0
        Me.colChildName.Width = 117
        Me.colAltChildName.Caption = "Alt. Child Name"
        Me.colAltChildName.FieldName = "AltChildName"
        Me.colAltChildName.Name = "colAltChildName"
        Me.colAltChildName.Visible = True
        Me.colAltChildName.VisibleIndex = 1
        Me.colAltChildName.Width = 89
        Me.colGender.Caption = "Gender"
        Me.colGender.ColumnEdit = Me.ddlChildGender
        Me.colGender.FieldName = "GenderId"
        Me.colGender.Name = "colGender"
        Me.colGender.Visible = True
        Me.colGender.VisibleIndex = 2
        Me.colGender.Width = 57
        Me.ddlChildGender.AutoHeight = False
        Me.ddlChildGender.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlChildGender.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlChildGender.Name = "ddlChildGender"
        Me.ddlChildGender.NullText = ""
        Me.ddlChildGender.ShowFooter = False
        Me.ddlChildGender.ShowHeader = False
        Me.ddlChildGender.ShowLines = False
        Me.colDOB.Caption = "DOB"
        Me.colDOB.ColumnEdit = Me.dtpChildDOB
        Me.colDOB.FieldName = "DOB"
        Me.colDOB.Name = "colDOB"
        Me.colDOB.Visible = True
        Me.colDOB.VisibleIndex = 3
        Me.colDOB.Width = 94
        Me.dtpChildDOB.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpChildDOB.AutoHeight = False
        Me.dtpChildDOB.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpChildDOB.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpChildDOB.Name = "dtpChildDOB"
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 4
        Me.colNote.Width = 70
        Me.colMedicalInsuranceCoverage.Caption = "Coverage"
        Me.colMedicalInsuranceCoverage.ColumnEdit = Me.ddlChildMedicalInsuranceCoverage
        Me.colMedicalInsuranceCoverage.FieldName = "MedicalInsuranceCoverageId"
        Me.colMedicalInsuranceCoverage.Name = "colMedicalInsuranceCoverage"
        Me.colMedicalInsuranceCoverage.Visible = True
        Me.colMedicalInsuranceCoverage.VisibleIndex = 8
        Me.colMedicalInsuranceCoverage.Width = 112
        Me.ddlChildMedicalInsuranceCoverage.AutoHeight = False
        Me.ddlChildMedicalInsuranceCoverage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlChildMedicalInsuranceCoverage.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlChildMedicalInsuranceCoverage.Name = "ddlChildMedicalInsuranceCoverage"
        Me.ddlChildMedicalInsuranceCoverage.NullText = ""
        Me.ddlChildMedicalInsuranceCoverage.ShowFooter = False
        Me.ddlChildMedicalInsuranceCoverage.ShowHeader = False
        Me.ddlChildMedicalInsuranceCoverage.ShowLines = False
        Me.colIdType.Caption = "Id Type"
        Me.colIdType.ColumnEdit = Me.ddlCIdType
        Me.colIdType.FieldName = "IdTypeId"
        Me.colIdType.Name = "colIdType"
        Me.colIdType.Visible = True
        Me.colIdType.VisibleIndex = 5
        Me.colIdType.Width = 53
        Me.ddlCIdType.AutoHeight = False
        Me.ddlCIdType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCIdType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlCIdType.Name = "ddlCIdType"
        Me.ddlCIdType.NullText = ""
        Me.ddlCIdType.ShowFooter = False
        Me.ddlCIdType.ShowHeader = False
        Me.ddlCIdType.ShowLines = False
        Me.colIdNumber.Caption = "Id Number"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.VisibleIndex = 6
        Me.colIdNumber.Width = 59
        Me.colNationality.Caption = "Nationality"
        Me.colNationality.ColumnEdit = Me.ddlCNationality
        Me.colNationality.FieldName = "NationalityId"
        Me.colNationality.Name = "colNationality"
        Me.colNationality.Visible = True
        Me.colNationality.VisibleIndex = 7
        Me.colNationality.Width = 68
        Me.ddlCNationality.AutoHeight = False
        Me.ddlCNationality.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCNationality.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlCNationality.Name = "ddlCNationality"
        Me.ddlCNationality.NullText = ""
        Me.ddlCNationality.ShowFooter = False
        Me.ddlCNationality.ShowHeader = False
        Me.ddlCNationality.ShowLines = False
        Me.txtChildrenOnCharge.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChildrenOnCharge.Location = New System.Drawing.Point(314, 27)
        Me.txtChildrenOnCharge.Name = "txtChildrenOnCharge"
        Me.txtChildrenOnCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtChildrenOnCharge.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtChildrenOnCharge.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtChildrenOnCharge.Size = New System.Drawing.Size(74, 20)
        Me.txtChildrenOnCharge.TabIndex = 1
        Me.lblOnCharge.Location = New System.Drawing.Point(236, 31)
        Me.lblOnCharge.Name = "lblOnCharge"
        Me.lblOnCharge.Size = New System.Drawing.Size(56, 13)
        Me.lblOnCharge.TabIndex = 32
        Me.lblOnCharge.Text = "On Charge:"
        Me.txtChildrenInFamily.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChildrenInFamily.Location = New System.Drawing.Point(112, 27)
        Me.txtChildrenInFamily.Name = "txtChildrenInFamily"
        Me.txtChildrenInFamily.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtChildrenInFamily.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtChildrenInFamily.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtChildrenInFamily.Size = New System.Drawing.Size(74, 20)
        Me.txtChildrenInFamily.TabIndex = 0
        Me.lblInFamily.Location = New System.Drawing.Point(12, 31)
        Me.lblInFamily.Name = "lblInFamily"
        Me.lblInFamily.Size = New System.Drawing.Size(47, 13)
        Me.lblInFamily.TabIndex = 30
        Me.lblInFamily.Text = "In Family:"
        Me.grpSpouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSpouse.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpSpouse.AppearanceCaption.Options.UseFont = True
        Me.grpSpouse.Controls.Add(Me.dtpSpouseDOB)
        Me.grpSpouse.Controls.Add(Me.lblDOB2)
        Me.grpSpouse.Controls.Add(Me.lblNationality2)
        Me.grpSpouse.Controls.Add(Me.ddlSNationality)
        Me.grpSpouse.Controls.Add(Me.ddlSpouseMedicalInsuranceCoverage)
        Me.grpSpouse.Controls.Add(Me.lblCoverage2)
        Me.grpSpouse.Controls.Add(Me.ddlSIdType)
        Me.grpSpouse.Controls.Add(Me.chkSpouseIsWork)
        Me.grpSpouse.Controls.Add(Me.lblIdNo2)
        Me.grpSpouse.Controls.Add(Me.dtpDateOfMariage)
        Me.grpSpouse.Controls.Add(Me.txtSIdNumber)
        Me.grpSpouse.Controls.Add(Me.txtSpouseFirstName)
        Me.grpSpouse.Controls.Add(Me.txtSpouseMiddleName)
        Me.grpSpouse.Controls.Add(Me.txtSpouseLastName)
        Me.grpSpouse.Controls.Add(Me.lblName2)
        Me.grpSpouse.Controls.Add(Me.lblDateOfMarriage)
        Me.grpSpouse.Location = New System.Drawing.Point(5, 63)
        Me.grpSpouse.Name = "grpSpouse"
        Me.grpSpouse.Size = New System.Drawing.Size(731, 103)
        Me.grpSpouse.TabIndex = 4
        Me.grpSpouse.Text = "Spouse Info"
        Me.dtpSpouseDOB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSpouseDOB.EditValue = Nothing
        Me.dtpSpouseDOB.Location = New System.Drawing.Point(332, 77)
        Me.dtpSpouseDOB.Name = "dtpSpouseDOB"
        Me.dtpSpouseDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpouseDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpouseDOB.Size = New System.Drawing.Size(100, 20)
        Me.dtpSpouseDOB.TabIndex = 6
        Me.lblDOB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDOB2.Location = New System.Drawing.Point(272, 81)
        Me.lblDOB2.Name = "lblDOB2"
        Me.lblDOB2.Size = New System.Drawing.Size(25, 13)
        Me.lblDOB2.TabIndex = 95
        Me.lblDOB2.Text = "DOB:"
        Me.lblNationality2.Location = New System.Drawing.Point(12, 81)
        Me.lblNationality2.Name = "lblNationality2"
        Me.lblNationality2.Size = New System.Drawing.Size(55, 13)
        Me.lblNationality2.TabIndex = 93
        Me.lblNationality2.Text = "Nationality:"
        Me.ddlSNationality.Location = New System.Drawing.Point(76, 78)
        Me.ddlSNationality.Name = "ddlSNationality"
        Me.ddlSNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSNationality.Properties.NullText = ""
        Me.ddlSNationality.Properties.ShowHeader = False
        Me.ddlSNationality.Size = New System.Drawing.Size(130, 20)
        Me.ddlSNationality.TabIndex = 5
        Me.ddlSpouseMedicalInsuranceCoverage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlSpouseMedicalInsuranceCoverage.Location = New System.Drawing.Point(590, 22)
        Me.ddlSpouseMedicalInsuranceCoverage.Name = "ddlSpouseMedicalInsuranceCoverage"
        Me.ddlSpouseMedicalInsuranceCoverage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSpouseMedicalInsuranceCoverage.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSpouseMedicalInsuranceCoverage.Properties.NullText = ""
        Me.ddlSpouseMedicalInsuranceCoverage.Properties.ShowHeader = False
        Me.ddlSpouseMedicalInsuranceCoverage.Size = New System.Drawing.Size(133, 20)
        Me.ddlSpouseMedicalInsuranceCoverage.TabIndex = 7
        Me.lblCoverage2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoverage2.Location = New System.Drawing.Point(460, 25)
        Me.lblCoverage2.Name = "lblCoverage2"
        Me.lblCoverage2.Size = New System.Drawing.Size(51, 13)
        Me.lblCoverage2.TabIndex = 88
        Me.lblCoverage2.Text = "Covarage:"
        Me.ddlSIdType.Location = New System.Drawing.Point(76, 52)
        Me.ddlSIdType.Name = "ddlSIdType"
        Me.ddlSIdType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSIdType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSIdType.Properties.NullText = ""
        Me.ddlSIdType.Properties.ShowHeader = False
        Me.ddlSIdType.Size = New System.Drawing.Size(130, 20)
        Me.ddlSIdType.TabIndex = 3
        Me.chkSpouseIsWork.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSpouseIsWork.Location = New System.Drawing.Point(590, 78)
        Me.chkSpouseIsWork.Name = "chkSpouseIsWork"
        Me.chkSpouseIsWork.Properties.Caption = "Employed"
        Me.chkSpouseIsWork.Size = New System.Drawing.Size(75, 19)
        Me.chkSpouseIsWork.TabIndex = 9
        Me.lblIdNo2.Location = New System.Drawing.Point(12, 55)
        Me.lblIdNo2.Name = "lblIdNo2"
        Me.lblIdNo2.Size = New System.Drawing.Size(25, 13)
        Me.lblIdNo2.TabIndex = 92
        Me.lblIdNo2.Text = "Id #:"
        Me.dtpDateOfMariage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDateOfMariage.EditValue = Nothing
        Me.dtpDateOfMariage.Location = New System.Drawing.Point(590, 48)
        Me.dtpDateOfMariage.Name = "dtpDateOfMariage"
        Me.dtpDateOfMariage.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpDateOfMariage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateOfMariage.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateOfMariage.Size = New System.Drawing.Size(133, 20)
        Me.dtpDateOfMariage.TabIndex = 8
        Me.txtSIdNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSIdNumber.Location = New System.Drawing.Point(212, 52)
        Me.txtSIdNumber.Name = "txtSIdNumber"
        Me.txtSIdNumber.Size = New System.Drawing.Size(220, 20)
        Me.txtSIdNumber.TabIndex = 4
        Me.txtSpouseFirstName.EditValue = ""
        Me.txtSpouseFirstName.Location = New System.Drawing.Point(77, 26)
        Me.txtSpouseFirstName.Name = "txtSpouseFirstName"
        Me.txtSpouseFirstName.Properties.NullValuePrompt = "First"
        Me.txtSpouseFirstName.Size = New System.Drawing.Size(129, 20)
        Me.txtSpouseFirstName.TabIndex = 0
        Me.txtSpouseMiddleName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpouseMiddleName.EditValue = ""
        Me.txtSpouseMiddleName.Location = New System.Drawing.Point(212, 26)
        Me.txtSpouseMiddleName.Name = "txtSpouseMiddleName"
        Me.txtSpouseMiddleName.Properties.NullValuePrompt = "Middle"
        Me.txtSpouseMiddleName.Size = New System.Drawing.Size(85, 20)
        Me.txtSpouseMiddleName.TabIndex = 1
        Me.txtSpouseLastName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpouseLastName.EditValue = ""
        Me.txtSpouseLastName.Location = New System.Drawing.Point(303, 26)
        Me.txtSpouseLastName.Name = "txtSpouseLastName"
        Me.txtSpouseLastName.Properties.NullValuePrompt = "Last"
        Me.txtSpouseLastName.Size = New System.Drawing.Size(129, 20)
        Me.txtSpouseLastName.TabIndex = 2
        Me.lblName2.Location = New System.Drawing.Point(10, 29)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(31, 13)
        Me.lblName2.TabIndex = 33
        Me.lblName2.Text = "Name:"
        Me.lblDateOfMarriage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateOfMarriage.Location = New System.Drawing.Point(460, 51)
        Me.lblDateOfMarriage.Name = "lblDateOfMarriage"
        Me.lblDateOfMarriage.Size = New System.Drawing.Size(85, 13)
        Me.lblDateOfMarriage.TabIndex = 35
        Me.lblDateOfMarriage.Text = "Date of Marriage:"
        Me.ddlMaritalStatus.Location = New System.Drawing.Point(149, 11)
        Me.ddlMaritalStatus.Name = "ddlMaritalStatus"
        Me.ddlMaritalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlMaritalStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlMaritalStatus.Properties.NullText = ""
        Me.ddlMaritalStatus.Properties.ShowHeader = False
        Me.ddlMaritalStatus.Size = New System.Drawing.Size(137, 20)
        Me.ddlMaritalStatus.TabIndex = 0
        Me.lblMaritalStatus.Location = New System.Drawing.Point(14, 14)
        Me.lblMaritalStatus.Name = "lblMaritalStatus"
        Me.lblMaritalStatus.Size = New System.Drawing.Size(70, 13)
        Me.lblMaritalStatus.TabIndex = 40
        Me.lblMaritalStatus.Text = "Marital Status:"
        Me.tabCustody.Controls.Add(Me.splCustody)
        Me.tabCustody.ImageOptions.SvgImage = CType(resources.GetObject("tabCustody.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabCustody.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabCustody.Name = "tabCustody"
        Me.tabCustody.Size = New System.Drawing.Size(741, 523)
        Me.tabCustody.Text = "Custody"
        Me.splCustody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splCustody.Horizontal = False
        Me.splCustody.Location = New System.Drawing.Point(5, 4)
        Me.splCustody.Name = "splCustody"
        Me.splCustody.Panel1.Controls.Add(Me.grdCustody)
        Me.splCustody.Panel1.Text = "Panel1"
        Me.splCustody.Panel2.Controls.Add(Me.grdFACustody)
        Me.splCustody.Panel2.Text = "Panel2"
        Me.splCustody.Size = New System.Drawing.Size(731, 517)
        Me.splCustody.SplitterPosition = 220
        Me.splCustody.TabIndex = 4
        Me.splCustody.Text = "SplitContainerControl1"
        Me.grdCustody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCustody.Location = New System.Drawing.Point(0, 0)
        Me.grdCustody.MainView = Me.grdvCustody
        Me.grdCustody.Name = "grdCustody"
        Me.grdCustody.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlCustodyType, Me.txtCustodyQuantity})
        Me.grdCustody.Size = New System.Drawing.Size(731, 220)
        Me.grdCustody.TabIndex = 3
        Me.grdCustody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCustody})
        Me.grdvCustody.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCustodyType, Me.colCustodyName, Me.colQuantity, Me.colSerialNo, Me.colDescription, Me.colFromDate, Me.colToDate})
        Me.grdvCustody.GridControl = Me.grdCustody
        Me.grdvCustody.Name = "grdvCustody"
        Me.grdvCustody.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvCustody.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvCustody.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvCustody.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvCustody.OptionsView.ShowGroupPanel = False
        Me.colCustodyType.Caption = "Type"
        Me.colCustodyType.ColumnEdit = Me.ddlCustodyType
        Me.colCustodyType.FieldName = "CustodyTypeId"
        Me.colCustodyType.Name = "colCustodyType"
        Me.colCustodyType.Visible = True
        Me.colCustodyType.VisibleIndex = 0
        Me.colCustodyType.Width = 98
        Me.ddlCustodyType.AutoHeight = False
        Me.ddlCustodyType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCustodyType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlCustodyType.Name = "ddlCustodyType"
        Me.ddlCustodyType.NullText = ""
        Me.ddlCustodyType.ShowFooter = False
        Me.ddlCustodyType.ShowHeader = False
        Me.ddlCustodyType.ShowLines = False
        Me.colCustodyName.Caption = "Name"
        Me.colCustodyName.FieldName = "CustodyName"
        Me.colCustodyName.Name = "colCustodyName"
        Me.colCustodyName.Visible = True
        Me.colCustodyName.VisibleIndex = 1
        Me.colCustodyName.Width = 113
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.ColumnEdit = Me.txtCustodyQuantity
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 2
        Me.colQuantity.Width = 49
        Me.txtCustodyQuantity.AutoHeight = False
        Me.txtCustodyQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCustodyQuantity.Name = "txtCustodyQuantity"
        Me.colSerialNo.Caption = "Serial #"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 3
        Me.colSerialNo.Width = 98
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 4
        Me.colDescription.Width = 113
        Me.colFromDate.Caption = "From Date"
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 5
        Me.colFromDate.Width = 89
        Me.colToDate.Caption = "To Date"
        Me.colToDate.FieldName = "ToDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.VisibleIndex = 6
        Me.colToDate.Width = 101
        Me.grdFACustody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFACustody.Location = New System.Drawing.Point(0, 0)
        Me.grdFACustody.MainView = Me.grdvFACustody
        Me.grdFACustody.Name = "grdFACustody"
        Me.grdFACustody.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemSpinEdit1})
        Me.grdFACustody.Size = New System.Drawing.Size(731, 292)
        Me.grdFACustody.TabIndex = 4
        Me.grdFACustody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvFACustody})
        Me.grdvFACustody.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemName, Me.colSerialNo2, Me.colBarcodeNo, Me.colNote2, Me.colFromDate2, Me.colToDate2})
        Me.grdvFACustody.GridControl = Me.grdFACustody
        Me.grdvFACustody.Name = "grdvFACustody"
        Me.grdvFACustody.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvFACustody.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvFACustody.OptionsBehavior.Editable = False
        Me.grdvFACustody.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvFACustody.OptionsView.ShowGroupPanel = False
        Me.colItemName.Caption = "Item"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.Visible = True
        Me.colItemName.VisibleIndex = 0
        Me.colItemName.Width = 155
        Me.colSerialNo2.Caption = "Serial #"
        Me.colSerialNo2.FieldName = "SerialNo"
        Me.colSerialNo2.Name = "colSerialNo2"
        Me.colSerialNo2.Visible = True
        Me.colSerialNo2.VisibleIndex = 1
        Me.colSerialNo2.Width = 91
        Me.colBarcodeNo.Caption = "Barcode #"
        Me.colBarcodeNo.FieldName = "BarcodeNo"
        Me.colBarcodeNo.Name = "colBarcodeNo"
        Me.colBarcodeNo.Visible = True
        Me.colBarcodeNo.VisibleIndex = 2
        Me.colBarcodeNo.Width = 77
        Me.colNote2.Caption = "Note"
        Me.colNote2.FieldName = "Note"
        Me.colNote2.Name = "colNote2"
        Me.colNote2.Visible = True
        Me.colNote2.VisibleIndex = 3
        Me.colNote2.Width = 158
        Me.colFromDate2.Caption = "From Date"
        Me.colFromDate2.FieldName = "FromDate"
        Me.colFromDate2.Name = "colFromDate2"
        Me.colFromDate2.Visible = True
        Me.colFromDate2.VisibleIndex = 4
        Me.colFromDate2.Width = 79
        Me.colToDate2.Caption = "To Date"
        Me.colToDate2.FieldName = "ToDate"
        Me.colToDate2.Name = "colToDate2"
        Me.colToDate2.Visible = True
        Me.colToDate2.VisibleIndex = 5
        Me.colToDate2.Width = 101
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ShowLines = False
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        Me.tabCostCenter.Controls.Add(Me.ddlCCProject)
        Me.tabCostCenter.Controls.Add(Me.rdoCCTypeId)
        Me.tabCostCenter.Controls.Add(Me.chkActivateDailyContract)
        Me.tabCostCenter.Controls.Add(Me.PREmployeeJobRoleCtl1)
        Me.tabCostCenter.ImageOptions.SvgImage = CType(resources.GetObject("tabCostCenter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabCostCenter.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabCostCenter.Name = "tabCostCenter"
        Me.tabCostCenter.Size = New System.Drawing.Size(741, 523)
        Me.tabCostCenter.Text = "Cost Center"
        Me.ddlCCProject.Location = New System.Drawing.Point(234, 16)
        Me.ddlCCProject.Name = "ddlCCProject"
        Me.ddlCCProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCCProject.Properties.NullText = ""
        Me.ddlCCProject.Properties.PopupView = Me.grdvCCProject
        Me.ddlCCProject.Size = New System.Drawing.Size(231, 20)
        Me.ddlCCProject.TabIndex = 1
        Me.grdvCCProject.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLookupId, Me.colLookupName, Me.colIsActive})
        Me.grdvCCProject.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colIsActive
        StyleFormatCondition1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Gray
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        StyleFormatCondition1.Rule = FormatConditionRuleValue1
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colLookupId
        StyleFormatCondition2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = -1
        StyleFormatCondition2.Rule = FormatConditionRuleValue2
        Me.grdvCCProject.FormatRules.Add(StyleFormatCondition1)
        Me.grdvCCProject.FormatRules.Add(StyleFormatCondition2)
        Me.grdvCCProject.Name = "grdvCCProject"
        Me.grdvCCProject.OptionsBehavior.Editable = False
        Me.grdvCCProject.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdvCCProject.OptionsView.BestFitMaxRowCount = 5
        Me.grdvCCProject.OptionsView.ShowColumnHeaders = False
        Me.grdvCCProject.OptionsView.ShowGroupPanel = False
        Me.grdvCCProject.OptionsView.ShowIndicator = False
        Me.colLookupName.Caption = "LookupName"
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 0
        Me.rdoCCTypeId.EditValue = 1
        Me.rdoCCTypeId.Location = New System.Drawing.Point(6, 14)
        Me.rdoCCTypeId.Name = "rdoCCTypeId"
        Me.rdoCCTypeId.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoCCTypeId.Properties.Appearance.Options.UseBackColor = True
        Me.rdoCCTypeId.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.DarkGray
        Me.rdoCCTypeId.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.rdoCCTypeId.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoCCTypeId.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Org. Unit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Projects"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Both")})
        Me.rdoCCTypeId.Size = New System.Drawing.Size(225, 23)
        Me.rdoCCTypeId.TabIndex = 0
        Me.chkActivateDailyContract.Location = New System.Drawing.Point(590, 16)
        Me.chkActivateDailyContract.Name = "chkActivateDailyContract"
        Me.chkActivateDailyContract.Properties.Caption = "Activate Daily Contract"
        Me.chkActivateDailyContract.Size = New System.Drawing.Size(146, 19)
        Me.chkActivateDailyContract.TabIndex = 3
        Me.PREmployeeJobRoleCtl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PREmployeeJobRoleCtl1.Location = New System.Drawing.Point(5, 47)
        Me.PREmployeeJobRoleCtl1.Name = "PREmployeeJobRoleCtl1"
        Me.PREmployeeJobRoleCtl1.ReferId = -2
        Me.PREmployeeJobRoleCtl1.ReferType = PREmployeeJobRoleCtl.RefType.Employee
        Me.PREmployeeJobRoleCtl1.Size = New System.Drawing.Size(731, 471)
        Me.PREmployeeJobRoleCtl1.TabIndex = 2
        Me.PREmployeeJobRoleCtl1.Visible = False
        Me.tabHistory.Controls.Add(Me.grdHistory)
        Me.tabHistory.ImageOptions.SvgImage = CType(resources.GetObject("tabHistory.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabHistory.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(741, 523)
        Me.tabHistory.Text = "History"
        Me.grdHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdHistory.Location = New System.Drawing.Point(5, 5)
        Me.grdHistory.MainView = Me.grdvHistory
        Me.grdHistory.Name = "grdHistory"
        Me.grdHistory.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2, Me.RepositoryItemSpinEdit2, Me.ddlHistoryPolicyId, Me.ddlHistoryContractTypeId})
        Me.grdHistory.Size = New System.Drawing.Size(730, 513)
        Me.grdHistory.TabIndex = 4
        Me.grdHistory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvHistory})
        Me.grdvHistory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHFromDate, Me.colHToDate, Me.colEffective, Me.colPosition, Me.colHistoryNote, Me.colBasicSalary, Me.colAllowances, Me.colNETSalary, Me.colModifiedBy})
        Me.grdvHistory.GridControl = Me.grdHistory
        Me.grdvHistory.Name = "grdvHistory"
        Me.grdvHistory.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvHistory.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvHistory.OptionsBehavior.Editable = False
        Me.grdvHistory.OptionsDetail.EnableMasterViewMode = False
        Me.grdvHistory.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvHistory.OptionsView.ShowGroupPanel = False
        Me.colHFromDate.Caption = "From"
        Me.colHFromDate.FieldName = "FromDate"
        Me.colHFromDate.Name = "colHFromDate"
        Me.colHFromDate.Visible = True
        Me.colHFromDate.VisibleIndex = 0
        Me.colHFromDate.Width = 73
        Me.colHToDate.Caption = "To"
        Me.colHToDate.FieldName = "ToDate"
        Me.colHToDate.Name = "colHToDate"
        Me.colHToDate.Visible = True
        Me.colHToDate.VisibleIndex = 1
        Me.colHToDate.Width = 65
        Me.colEffective.Caption = "Effective"
        Me.colEffective.FieldName = "EffectiveMonth"
        Me.colEffective.Name = "colEffective"
        Me.colEffective.Visible = True
        Me.colEffective.VisibleIndex = 4
        Me.colEffective.Width = 56
        Me.colPosition.Caption = "Position"
        Me.colPosition.FieldName = "PositionName"
        Me.colPosition.Name = "colPosition"
        Me.colPosition.Visible = True
        Me.colPosition.VisibleIndex = 5
        Me.colPosition.Width = 72
        Me.colHistoryNote.Caption = "Note"
        Me.colHistoryNote.FieldName = "Note"
        Me.colHistoryNote.Name = "colHistoryNote"
        Me.colHistoryNote.Visible = True
        Me.colHistoryNote.VisibleIndex = 3
        Me.colHistoryNote.Width = 97
        Me.colBasicSalary.Caption = "Basic Salary"
        Me.colBasicSalary.FieldName = "BasicSalary"
        Me.colBasicSalary.Name = "colBasicSalary"
        Me.colBasicSalary.Visible = True
        Me.colBasicSalary.VisibleIndex = 6
        Me.colBasicSalary.Width = 65
        Me.colAllowances.Caption = "Allowances"
        Me.colAllowances.FieldName = "Allowances"
        Me.colAllowances.Name = "colAllowances"
        Me.colAllowances.Visible = True
        Me.colAllowances.VisibleIndex = 7
        Me.colAllowances.Width = 63
        Me.colNETSalary.Caption = "NET Salary"
        Me.colNETSalary.FieldName = "NetSalary"
        Me.colNETSalary.Name = "colNETSalary"
        Me.colNETSalary.Visible = True
        Me.colNETSalary.VisibleIndex = 8
        Me.colNETSalary.Width = 61
        Me.colModifiedBy.Caption = "Modified by"
        Me.colModifiedBy.FieldName = "ModifiedByName"
        Me.colModifiedBy.Name = "colModifiedBy"
        Me.colModifiedBy.Visible = True
        Me.colModifiedBy.VisibleIndex = 2
        Me.colModifiedBy.Width = 73
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
    End Sub

End Class
