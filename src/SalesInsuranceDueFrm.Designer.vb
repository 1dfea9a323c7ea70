<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesInsuranceDueFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesInsuranceDueFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.dtpAtDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colProjectName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRole = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsDischarged = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colToDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPreviousPeriod = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsPaid = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPayrollMonthName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlPDType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayrollMonth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpPost = New DevExpress.XtraEditors.GroupControl()
        Me.btnUnPost = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPost = New DevExpress.XtraEditors.SimpleButton()
        Me.grpGetData = New DevExpress.XtraEditors.GroupControl()
        Me.chkWithPosted = New DevExpress.XtraEditors.CheckEdit()
        Me.colSettlementStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.ddlSettlementStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        CType(Me.dtpAtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayrollMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayrollMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpPost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPost.SuspendLayout()
        CType(Me.grpGetData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGetData.SuspendLayout()
        CType(Me.chkWithPosted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSettlementStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpAtDate
        '
        Me.dtpAtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpAtDate.EditValue = Nothing
        Me.dtpAtDate.Location = New System.Drawing.Point(6, 43)
        Me.dtpAtDate.Name = "dtpAtDate"
        Me.dtpAtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAtDate.Size = New System.Drawing.Size(166, 20)
        Me.dtpAtDate.TabIndex = 47
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(5, 141)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(166, 34)
        Me.btnExport.TabIndex = 46
        Me.btnExport.Text = "Export"
        '
        'btnCalculate
        '
        Me.btnCalculate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCalculate.ImageOptions.SvgImage = CType(resources.GetObject("btnCalculate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCalculate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCalculate.Location = New System.Drawing.Point(5, 101)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(166, 34)
        Me.btnCalculate.TabIndex = 44
        Me.btnCalculate.Text = "Calculate"
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPDType, Me.ddlSettlementStatus})
        Me.grdData.Size = New System.Drawing.Size(896, 578)
        Me.grdData.TabIndex = 43
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3})
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colIdNumber, Me.colEmployeeName, Me.colJobRole, Me.colNote, Me.colProjectName, Me.colPreviousPeriod, Me.colIsPaid, Me.colIsDischarged, Me.colToDate, Me.colPayrollMonthName, Me.colSettlementStatus})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvData.FormatRules.Add(GridFormatRule1)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvData.OptionsSelection.MultiSelect = True
        Me.grdvData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 113
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id #"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.Width = 58
        '
        'colProjectName
        '
        Me.colProjectName.Caption = "Project"
        Me.colProjectName.FieldName = "ProjectName"
        Me.colProjectName.Name = "colProjectName"
        Me.colProjectName.Visible = True
        Me.colProjectName.Width = 56
        '
        'colJobRole
        '
        Me.colJobRole.Caption = "Job Role"
        Me.colJobRole.FieldName = "JobRoleName"
        Me.colJobRole.Name = "colJobRole"
        Me.colJobRole.Visible = True
        Me.colJobRole.Width = 63
        '
        'colIsDischarged
        '
        Me.colIsDischarged.Caption = "Discharged"
        Me.colIsDischarged.FieldName = "IsDischarged"
        Me.colIsDischarged.Name = "colIsDischarged"
        Me.colIsDischarged.Visible = True
        Me.colIsDischarged.Width = 65
        '
        'colToDate
        '
        Me.colToDate.Caption = "End Date"
        Me.colToDate.FieldName = "JobRoleEndDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.Width = 65
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.Width = 147
        '
        'colPreviousPeriod
        '
        Me.colPreviousPeriod.Caption = "Amount"
        Me.colPreviousPeriod.FieldName = "PreviousPeriod"
        Me.colPreviousPeriod.Name = "colPreviousPeriod"
        Me.colPreviousPeriod.Visible = True
        Me.colPreviousPeriod.Width = 65
        '
        'colIsPaid
        '
        Me.colIsPaid.Caption = "Paid"
        Me.colIsPaid.FieldName = "IsPaid"
        Me.colIsPaid.Name = "colIsPaid"
        Me.colIsPaid.Visible = True
        Me.colIsPaid.Width = 58
        '
        'colPayrollMonthName
        '
        Me.colPayrollMonthName.Caption = "Payroll Month"
        Me.colPayrollMonthName.FieldName = "PayrollMonthName"
        Me.colPayrollMonthName.Name = "colPayrollMonthName"
        Me.colPayrollMonthName.Visible = True
        Me.colPayrollMonthName.Width = 64
        '
        'ddlPDType
        '
        Me.ddlPDType.AutoHeight = False
        Me.ddlPDType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPDType.Name = "ddlPDType"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(6, 26)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(40, 13)
        Me.lblMonth.TabIndex = 35
        Me.lblMonth.Text = "At date:"
        '
        'dtpPayrollMonth
        '
        Me.dtpPayrollMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPayrollMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpPayrollMonth.Location = New System.Drawing.Point(6, 44)
        Me.dtpPayrollMonth.Name = "dtpPayrollMonth"
        Me.dtpPayrollMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPayrollMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayrollMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayrollMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpPayrollMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpPayrollMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpPayrollMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpPayrollMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpPayrollMonth.Properties.ShowToday = False
        Me.dtpPayrollMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpPayrollMonth.Size = New System.Drawing.Size(166, 20)
        Me.dtpPayrollMonth.TabIndex = 49
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 48
        Me.LabelControl1.Text = "Payroll Month:"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpPost)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpGetData)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1089, 578)
        Me.SplitContainerControl1.SplitterPosition = 188
        Me.SplitContainerControl1.TabIndex = 50
        '
        'grpPost
        '
        Me.grpPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPost.CaptionImageOptions.Image = CType(resources.GetObject("grpPost.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpPost.Controls.Add(Me.btnUnPost)
        Me.grpPost.Controls.Add(Me.LabelControl1)
        Me.grpPost.Controls.Add(Me.dtpPayrollMonth)
        Me.grpPost.Controls.Add(Me.btnPost)
        Me.grpPost.Location = New System.Drawing.Point(6, 209)
        Me.grpPost.Name = "grpPost"
        Me.grpPost.Size = New System.Drawing.Size(178, 150)
        Me.grpPost.TabIndex = 52
        Me.grpPost.Text = "Post to P&&D"
        Me.grpPost.Visible = False
        '
        'btnUnPost
        '
        Me.btnUnPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnPost.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnUnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnUnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUnPost.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnUnPost.Location = New System.Drawing.Point(7, 110)
        Me.btnUnPost.Name = "btnUnPost"
        Me.btnUnPost.Size = New System.Drawing.Size(166, 34)
        Me.btnUnPost.TabIndex = 51
        Me.btnUnPost.Text = "Reverse"
        '
        'btnPost
        '
        Me.btnPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPost.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPost.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPost.Location = New System.Drawing.Point(6, 70)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(166, 34)
        Me.btnPost.TabIndex = 50
        Me.btnPost.Text = "Pay Due Amount"
        '
        'grpGetData
        '
        Me.grpGetData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpGetData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.grpGetData.CaptionImageOptions.Image = CType(resources.GetObject("grpGetData.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpGetData.Controls.Add(Me.chkWithPosted)
        Me.grpGetData.Controls.Add(Me.lblMonth)
        Me.grpGetData.Controls.Add(Me.btnCalculate)
        Me.grpGetData.Controls.Add(Me.btnExport)
        Me.grpGetData.Controls.Add(Me.dtpAtDate)
        Me.grpGetData.Location = New System.Drawing.Point(6, 6)
        Me.grpGetData.Name = "grpGetData"
        Me.grpGetData.Size = New System.Drawing.Size(178, 184)
        Me.grpGetData.TabIndex = 51
        Me.grpGetData.Text = "Get Due Payments"
        '
        'chkWithPosted
        '
        Me.chkWithPosted.Location = New System.Drawing.Point(6, 69)
        Me.chkWithPosted.Name = "chkWithPosted"
        Me.chkWithPosted.Properties.Caption = "Include Posted"
        Me.chkWithPosted.Size = New System.Drawing.Size(138, 19)
        Me.chkWithPosted.TabIndex = 48
        '
        'colSettlementStatus
        '
        Me.colSettlementStatus.Caption = "Status"
        Me.colSettlementStatus.ColumnEdit = Me.ddlSettlementStatus
        Me.colSettlementStatus.FieldName = "SettlementStatusId"
        Me.colSettlementStatus.Name = "colSettlementStatus"
        Me.colSettlementStatus.Visible = True
        Me.colSettlementStatus.Width = 99
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Employee Info"
        Me.GridBand1.Columns.Add(Me.colEmployeeName)
        Me.GridBand1.Columns.Add(Me.colIdNumber)
        Me.GridBand1.Columns.Add(Me.colProjectName)
        Me.GridBand1.Columns.Add(Me.colJobRole)
        Me.GridBand1.Columns.Add(Me.colIsDischarged)
        Me.GridBand1.Columns.Add(Me.colSettlementStatus)
        Me.GridBand1.Columns.Add(Me.colToDate)
        Me.GridBand1.Columns.Add(Me.colNote)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 666
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Sales Insurance"
        Me.gridBand2.Columns.Add(Me.colPreviousPeriod)
        Me.gridBand2.Columns.Add(Me.colIsPaid)
        Me.gridBand2.Columns.Add(Me.colPayrollMonthName)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 187
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Current Month"
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Visible = False
        Me.gridBand3.VisibleIndex = -1
        Me.gridBand3.Width = 82
        '
        'ddlSettlementStatus
        '
        Me.ddlSettlementStatus.AutoHeight = False
        Me.ddlSettlementStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSettlementStatus.Name = "ddlSettlementStatus"
        '
        'SalesInsuranceDueFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1089, 578)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "SalesInsuranceDueFrm"
        Me.Text = "Sales Insurance Due"
        CType(Me.dtpAtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayrollMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayrollMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpPost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPost.ResumeLayout(False)
        Me.grpPost.PerformLayout()
        CType(Me.grpGetData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGetData.ResumeLayout(False)
        Me.grpGetData.PerformLayout()
        CType(Me.chkWithPosted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSettlementStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtpAtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCalculate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colProjectName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRole As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPreviousPeriod As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlPDType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPayrollMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnPost As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpGetData As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpPost As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colIsPaid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnUnPost As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkWithPosted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colIsDischarged As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colToDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPayrollMonthName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colSettlementStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents ddlSettlementStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
