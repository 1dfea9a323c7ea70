<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRProjectsSheetTempFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRProjectsSheetTempFrm))
        Me.grdCalDay = New DevExpress.XtraGrid.GridControl()
        Me.grdvCalDay = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndEmployeeInformation = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRoleName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRoleGroup = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlAttStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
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
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdCalDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCalDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdCalDay
        '
        Me.grdCalDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCalDay.Location = New System.Drawing.Point(6, 41)
        Me.grdCalDay.MainView = Me.grdvCalDay
        Me.grdCalDay.Name = "grdCalDay"
        Me.grdCalDay.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttStatus})
        Me.grdCalDay.Size = New System.Drawing.Size(1164, 540)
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
        'btnExport
        '
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(752, 12)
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
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.ImageOptions.SvgImage = CType(resources.GetObject("btnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnImport.Location = New System.Drawing.Point(850, 12)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(89, 23)
        Me.btnImport.TabIndex = 27
        Me.btnImport.Text = "Import..."
        '
        'lblDaysCount
        '
        Me.lblDaysCount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDaysCount.Appearance.Options.UseFont = True
        Me.lblDaysCount.Location = New System.Drawing.Point(624, 15)
        Me.lblDaysCount.Name = "lblDaysCount"
        Me.lblDaysCount.Size = New System.Drawing.Size(37, 16)
        Me.lblDaysCount.TabIndex = 25
        Me.lblDaysCount.Text = "0 Day"
        '
        'lblTotalDays
        '
        Me.lblTotalDays.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTotalDays.Appearance.Options.UseFont = True
        Me.lblTotalDays.Location = New System.Drawing.Point(553, 15)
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
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(682, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(67, 23)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "Save"
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrevMonth.Appearance.Options.UseFont = True
        Me.btnPrevMonth.ImageOptions.SvgImage = CType(resources.GetObject("btnPrevMonth.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrevMonth.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrevMonth.Location = New System.Drawing.Point(397, 12)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(24, 23)
        Me.btnPrevMonth.TabIndex = 22
        '
        'btnNexMonth
        '
        Me.btnNexMonth.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnNexMonth.Appearance.Options.UseFont = True
        Me.btnNexMonth.ImageOptions.SvgImage = CType(resources.GetObject("btnNexMonth.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNexMonth.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNexMonth.Location = New System.Drawing.Point(424, 12)
        Me.btnNexMonth.Name = "btnNexMonth"
        Me.btnNexMonth.Size = New System.Drawing.Size(24, 23)
        Me.btnNexMonth.TabIndex = 23
        '
        'btnRefresh
        '
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(454, 12)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 23)
        Me.btnRefresh.TabIndex = 21
        Me.btnRefresh.Text = "Refresh"
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(11, 17)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(38, 13)
        Me.lblProject.TabIndex = 20
        Me.lblProject.Text = "Project:"
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(261, 17)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblMonth.TabIndex = 19
        Me.lblMonth.Text = "Month:"
        '
        'ddlProject
        '
        Me.ddlProject.Location = New System.Drawing.Point(69, 13)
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
        Me.dtpWKMonth.Location = New System.Drawing.Point(307, 13)
        Me.dtpWKMonth.Name = "dtpWKMonth"
        Me.dtpWKMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpWKMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKMonth.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpWKMonth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpWKMonth.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpWKMonth.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpWKMonth.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Properties.ShowToday = False
        Me.dtpWKMonth.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpWKMonth.Size = New System.Drawing.Size(87, 20)
        Me.dtpWKMonth.TabIndex = 17
        '
        'lnkDownload
        '
        Me.lnkDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDownload.Location = New System.Drawing.Point(1012, 17)
        Me.lnkDownload.Name = "lnkDownload"
        Me.lnkDownload.Size = New System.Drawing.Size(117, 13)
        Me.lnkDownload.TabIndex = 29
        Me.lnkDownload.Text = "Download data template"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.ImageOptions.SvgImage = CType(resources.GetObject("btnDelete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDelete.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDelete.Location = New System.Drawing.Point(945, 12)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(76, 23)
        Me.btnDelete.TabIndex = 30
        Me.btnDelete.Text = "Reset"
        '
        'PRProjectsSheetTempFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 586)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.grdCalDay)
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
        Me.Name = "PRProjectsSheetTempFrm"
        Me.Text = "Projects Calendar"
        CType(Me.grdCalDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCalDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdCalDay As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCalDay As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRoleName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRoleGroup As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlAttStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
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
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
End Class
