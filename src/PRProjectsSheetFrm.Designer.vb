<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PRProjectsSheetFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRProjectsSheetFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDay = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCalDay = New DevExpress.XtraGrid.GridControl()
        Me.grdvCalDay = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndEmployeeInformation = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRoleGroup = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlAttStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabMonth = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCalMonth = New DevExpress.XtraGrid.GridControl()
        Me.grdvCalMonth = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRole2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobRoleGroup2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAchQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDaysCount = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDays = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrevMonth = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNexMonth = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblProject = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.ddlProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpWKMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lnkDownload = New DevExpress.XtraEditors.HyperlinkLabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabDay.SuspendLayout()
        CType(Me.grdCalDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCalDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMonth.SuspendLayout()
        CType(Me.grdCalMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCalMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 39)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabDay
        Me.XtraTabControl1.Size = New System.Drawing.Size(1101, 400)
        Me.XtraTabControl1.TabIndex = 13
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDay, Me.tabMonth})
        '
        'tabDay
        '
        Me.tabDay.Controls.Add(Me.grdCalDay)
        Me.tabDay.ImageOptions.SvgImage = CType(resources.GetObject("tabDay.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabDay.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabDay.Name = "tabDay"
        Me.tabDay.Size = New System.Drawing.Size(1095, 369)
        Me.tabDay.Text = "Daily Records"
        '
        'grdCalDay
        '
        Me.grdCalDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCalDay.Location = New System.Drawing.Point(0, 0)
        Me.grdCalDay.MainView = Me.grdvCalDay
        Me.grdCalDay.Name = "grdCalDay"
        Me.grdCalDay.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttStatus})
        Me.grdCalDay.Size = New System.Drawing.Size(1095, 369)
        Me.grdCalDay.TabIndex = 10
        Me.grdCalDay.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCalDay})
        '
        'grdvCalDay
        '
        Me.grdvCalDay.Appearance.FocusedRow.BackColor = System.Drawing.Color.Yellow
        Me.grdvCalDay.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdvCalDay.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndEmployeeInformation})
        Me.grdvCalDay.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeName, Me.colIdNumber, Me.colJobRoleName, Me.colJobRoleGroup})
        Me.grdvCalDay.GridControl = Me.grdCalDay
        Me.grdvCalDay.Name = "grdvCalDay"
        Me.grdvCalDay.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.grdvCalDay.OptionsFind.AlwaysVisible = True
        Me.grdvCalDay.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvCalDay.OptionsView.ColumnAutoWidth = False
        Me.grdvCalDay.OptionsView.ShowFooter = True
        Me.grdvCalDay.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colJobRoleName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colEmployeeName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'bndEmployeeInformation
        '
        Me.bndEmployeeInformation.Caption = "Employee Information"
        Me.bndEmployeeInformation.Columns.Add(Me.colEmployeeName)
        Me.bndEmployeeInformation.Columns.Add(Me.colIdNumber)
        Me.bndEmployeeInformation.Columns.Add(Me.colJobRoleName)
        Me.bndEmployeeInformation.Columns.Add(Me.colJobRoleGroup)
        Me.bndEmployeeInformation.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.bndEmployeeInformation.Name = "bndEmployeeInformation"
        Me.bndEmployeeInformation.VisibleIndex = 0
        Me.bndEmployeeInformation.Width = 430
        '
        'colEmployeeName
        '
        Me.colEmployeeName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeName.AppearanceCell.Options.UseFont = True
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.OptionsColumn.AllowEdit = False
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 165
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id No."
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.OptionsColumn.AllowEdit = False
        Me.colIdNumber.Visible = True
        Me.colIdNumber.Width = 90
        '
        'colJobRoleName
        '
        Me.colJobRoleName.Caption = "Job Role"
        Me.colJobRoleName.FieldName = "JobRoleName"
        Me.colJobRoleName.Name = "colJobRoleName"
        Me.colJobRoleName.OptionsColumn.AllowEdit = False
        Me.colJobRoleName.Visible = True
        Me.colJobRoleName.Width = 93
        '
        'colJobRoleGroup
        '
        Me.colJobRoleGroup.Caption = "Group"
        Me.colJobRoleGroup.FieldName = "JobRoleGroup"
        Me.colJobRoleGroup.Name = "colJobRoleGroup"
        Me.colJobRoleGroup.OptionsColumn.AllowEdit = False
        Me.colJobRoleGroup.Visible = True
        Me.colJobRoleGroup.Width = 82
        '
        'ddlAttStatus
        '
        Me.ddlAttStatus.AutoHeight = False
        Me.ddlAttStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAttStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlAttStatus.Name = "ddlAttStatus"
        Me.ddlAttStatus.NullText = ""
        Me.ddlAttStatus.ShowHeader = False
        '
        'tabMonth
        '
        Me.tabMonth.Controls.Add(Me.grdCalMonth)
        Me.tabMonth.ImageOptions.SvgImage = CType(resources.GetObject("tabMonth.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabMonth.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabMonth.Name = "tabMonth"
        Me.tabMonth.Size = New System.Drawing.Size(1095, 353)
        Me.tabMonth.Text = "Monthly Records"
        '
        'grdCalMonth
        '
        Me.grdCalMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCalMonth.Location = New System.Drawing.Point(0, 0)
        Me.grdCalMonth.MainView = Me.grdvCalMonth
        Me.grdCalMonth.Name = "grdCalMonth"
        Me.grdCalMonth.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2})
        Me.grdCalMonth.Size = New System.Drawing.Size(1095, 353)
        Me.grdCalMonth.TabIndex = 12
        Me.grdCalMonth.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCalMonth})
        '
        'grdvCalMonth
        '
        Me.grdvCalMonth.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName2, Me.colJobRole2, Me.colJobRoleGroup2, Me.colIdNumber2, Me.colAchQuantity})
        Me.grdvCalMonth.GridControl = Me.grdCalMonth
        Me.grdvCalMonth.Name = "grdvCalMonth"
        Me.grdvCalMonth.OptionsFind.AlwaysVisible = True
        Me.grdvCalMonth.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvCalMonth.OptionsView.ColumnAutoWidth = False
        Me.grdvCalMonth.OptionsView.ShowFooter = True
        Me.grdvCalMonth.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colJobRole2, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colEmployeeName2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colEmployeeName2
        '
        Me.colEmployeeName2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeName2.AppearanceCell.Options.UseFont = True
        Me.colEmployeeName2.Caption = "Employee"
        Me.colEmployeeName2.FieldName = "EmployeeName"
        Me.colEmployeeName2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colEmployeeName2.Name = "colEmployeeName2"
        Me.colEmployeeName2.OptionsColumn.AllowEdit = False
        Me.colEmployeeName2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName2.Visible = True
        Me.colEmployeeName2.VisibleIndex = 0
        Me.colEmployeeName2.Width = 150
        '
        'colJobRole2
        '
        Me.colJobRole2.Caption = "Job Role"
        Me.colJobRole2.FieldName = "JobRoleName"
        Me.colJobRole2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colJobRole2.Name = "colJobRole2"
        Me.colJobRole2.OptionsColumn.AllowEdit = False
        Me.colJobRole2.Visible = True
        Me.colJobRole2.VisibleIndex = 2
        Me.colJobRole2.Width = 85
        '
        'colJobRoleGroup2
        '
        Me.colJobRoleGroup2.Caption = "Group"
        Me.colJobRoleGroup2.FieldName = "JobRoleGroup"
        Me.colJobRoleGroup2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colJobRoleGroup2.Name = "colJobRoleGroup2"
        Me.colJobRoleGroup2.OptionsColumn.AllowEdit = False
        Me.colJobRoleGroup2.Visible = True
        Me.colJobRoleGroup2.VisibleIndex = 3
        '
        'colIdNumber2
        '
        Me.colIdNumber2.Caption = "Id No."
        Me.colIdNumber2.FieldName = "IdNumber"
        Me.colIdNumber2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colIdNumber2.Name = "colIdNumber2"
        Me.colIdNumber2.OptionsColumn.AllowEdit = False
        Me.colIdNumber2.Visible = True
        Me.colIdNumber2.VisibleIndex = 1
        Me.colIdNumber2.Width = 133
        '
        'colAchQuantity
        '
        Me.colAchQuantity.Caption = "Achievements"
        Me.colAchQuantity.FieldName = "AchQuantity"
        Me.colAchQuantity.Name = "colAchQuantity"
        Me.colAchQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AchQuantity", "SUM={0:0.##}")})
        Me.colAchQuantity.Visible = True
        Me.colAchQuantity.VisibleIndex = 4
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
        'btnExport
        '
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(752, 13)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(89, 23)
        Me.btnExport.TabIndex = 28
        Me.btnExport.Text = "Export..."
        '
        'btnImport
        '
        Me.btnImport.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnImport.Appearance.Options.UseFont = True
        Me.btnImport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnImport.ImageOptions.SvgImage = CType(resources.GetObject("btnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnImport.Location = New System.Drawing.Point(850, 13)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(89, 23)
        Me.btnImport.TabIndex = 27
        Me.btnImport.Text = "Import..."
        '
        'lblDaysCount
        '
        Me.lblDaysCount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDaysCount.Appearance.Options.UseFont = True
        Me.lblDaysCount.Location = New System.Drawing.Point(624, 16)
        Me.lblDaysCount.Name = "lblDaysCount"
        Me.lblDaysCount.Size = New System.Drawing.Size(37, 16)
        Me.lblDaysCount.TabIndex = 25
        Me.lblDaysCount.Text = "0 Day"
        '
        'lblTotalDays
        '
        Me.lblTotalDays.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTotalDays.Appearance.Options.UseFont = True
        Me.lblTotalDays.Location = New System.Drawing.Point(553, 16)
        Me.lblTotalDays.Name = "lblTotalDays"
        Me.lblTotalDays.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalDays.TabIndex = 26
        Me.lblTotalDays.Text = "Total Days:"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(682, 13)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(67, 23)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "Save"
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrevMonth.Appearance.Options.UseFont = True
        Me.btnPrevMonth.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrevMonth.ImageOptions.SvgImage = CType(resources.GetObject("btnPrevMonth.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrevMonth.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrevMonth.Location = New System.Drawing.Point(397, 11)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(24, 23)
        Me.btnPrevMonth.TabIndex = 22
        '
        'btnNexMonth
        '
        Me.btnNexMonth.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnNexMonth.Appearance.Options.UseFont = True
        Me.btnNexMonth.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNexMonth.ImageOptions.SvgImage = CType(resources.GetObject("btnNexMonth.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNexMonth.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNexMonth.Location = New System.Drawing.Point(424, 11)
        Me.btnNexMonth.Name = "btnNexMonth"
        Me.btnNexMonth.Size = New System.Drawing.Size(24, 23)
        Me.btnNexMonth.TabIndex = 23
        '
        'btnRefresh
        '
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(454, 11)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 23)
        Me.btnRefresh.TabIndex = 21
        Me.btnRefresh.Text = "Refresh"
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(11, 16)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(38, 13)
        Me.lblProject.TabIndex = 20
        Me.lblProject.Text = "Project:"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(261, 16)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblMonth.TabIndex = 19
        Me.lblMonth.Text = "Month:"
        '
        'ddlProject
        '
        Me.ddlProject.Location = New System.Drawing.Point(69, 12)
        Me.ddlProject.Name = "ddlProject"
        Me.ddlProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlProject.Properties.NullText = ""
        Me.ddlProject.Properties.ShowHeader = False
        Me.ddlProject.Size = New System.Drawing.Size(171, 20)
        Me.ddlProject.TabIndex = 18
        '
        'dtpWKMonth
        '
        Me.dtpWKMonth.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpWKMonth.Location = New System.Drawing.Point(307, 12)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.True
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.True
        Me.dtpWKMonth.Size = New System.Drawing.Size(87, 20)
        Me.dtpWKMonth.TabIndex = 17
        '
        'lnkDownload
        '
        Me.lnkDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDownload.Location = New System.Drawing.Point(945, 20)
        Me.lnkDownload.Name = "lnkDownload"
        Me.lnkDownload.Size = New System.Drawing.Size(117, 13)
        Me.lnkDownload.TabIndex = 29
        Me.lnkDownload.Text = "Download data template"
        '
        'PRProjectsSheetFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 444)
        Me.Controls.Add(Me.lnkDownload)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.lblDaysCount)
        Me.Controls.Add(Me.lblTotalDays)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnPrevMonth)
        Me.Controls.Add(Me.btnNexMonth)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.ddlProject)
        Me.Controls.Add(Me.dtpWKMonth)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "PRProjectsSheetFrm"
        Me.Text = "Projects Calendar"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabDay.ResumeLayout(False)
        CType(Me.grdCalDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCalDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMonth.ResumeLayout(False)
        CType(Me.grdCalMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCalMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabDay As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdCalDay As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCalDay As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRoleName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRoleGroup As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlAttStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents tabMonth As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdCalMonth As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCalMonth As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeName2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobRole2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobRoleGroup2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAchQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDaysCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrevMonth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNexMonth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblProject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpWKMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents bndEmployeeInformation As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents lnkDownload As DevExpress.XtraEditors.HyperlinkLabelControl
End Class
