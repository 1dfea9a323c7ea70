<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdhocFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdhocFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGroup = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWebEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGroup = New DevExpress.XtraEditors.TextEdit()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabColumns = New DevExpress.XtraTab.XtraTabPage()
        Me.grdColumns = New DevExpress.XtraGrid.GridControl()
        Me.grdvColumns = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFieldCaption = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomFormat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHeaderAlignment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAlignmentType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCellAlignmentTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColumnWidth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSummaryTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlSummaryType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colThemeColorTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlColumnFormat = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabParameters = New DevExpress.XtraTab.XtraTabPage()
        Me.grdParameters = New DevExpress.XtraGrid.GridControl()
        Me.grdvParameters = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colParameterInputId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlParameterInput = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabLabels = New DevExpress.XtraTab.XtraTabPage()
        Me.grdLabels = New DevExpress.XtraGrid.GridControl()
        Me.grdvLabel = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLabelText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFontSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtFontSize = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colTextColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtTextColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colXLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtXLeft = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colYHeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrintOnAllPages = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colXTop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabSQLStatement = New DevExpress.XtraTab.XtraTabPage()
        Me.txtSQLStatement = New LORSAZO.SQLTextEditor()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtRowHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.chkColumnAutoWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkGroupByCount = New DevExpress.XtraEditors.CheckEdit()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkIsScheduled = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlScheduleJobId = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFReportName = New DevExpress.XtraEditors.TextEdit()
        Me.btnRestoreDefaults = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLogoHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarginBottom = New DevExpress.XtraEditors.SpinEdit()
        Me.rdoOrientation = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarginTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarginRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarginLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLogoWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPageHeaderHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblModule = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.tabSecurity = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWebEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabColumns.SuspendLayout()
        CType(Me.grdColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAlignmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSummaryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlColumnFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabParameters.SuspendLayout()
        CType(Me.grdParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlParameterInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLabels.SuspendLayout()
        CType(Me.grdLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSQLStatement.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtRowHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkColumnAutoWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupByCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkIsScheduled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlScheduleJobId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtFReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogoHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginBottom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoOrientation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogoWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSecurity.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(1053, 631)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabSecurity})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.lblGroup)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.chkWebEnabled)
        Me.tabGeneral.Controls.Add(Me.txtGroup)
        Me.tabGeneral.Controls.Add(Me.tabAll)
        Me.tabGeneral.Controls.Add(Me.ddlModule)
        Me.tabGeneral.Controls.Add(Me.lblModule)
        Me.tabGeneral.Controls.Add(Me.txtDescription)
        Me.tabGeneral.Controls.Add(Me.lblDescription)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.ImageOptions.SvgImage = CType(resources.GetObject("tabGeneral.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabGeneral.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(1047, 600)
        Me.tabGeneral.Text = "General"
        '
        'txtSortNo
        '
        Me.txtSortNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(995, 12)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(39, 20)
        Me.txtSortNo.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(944, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "Sort #:"
        '
        'lblGroup
        '
        Me.lblGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroup.Location = New System.Drawing.Point(584, 43)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(33, 13)
        Me.lblGroup.TabIndex = 24
        Me.lblGroup.Text = "Group:"
        '
        'chkIsActive
        '
        Me.chkIsActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(813, 13)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(116, 19)
        Me.chkIsActive.TabIndex = 30
        '
        'chkWebEnabled
        '
        Me.chkWebEnabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkWebEnabled.Location = New System.Drawing.Point(813, 40)
        Me.chkWebEnabled.Name = "chkWebEnabled"
        Me.chkWebEnabled.Properties.Caption = "Web Enabled"
        Me.chkWebEnabled.Size = New System.Drawing.Size(116, 19)
        Me.chkWebEnabled.TabIndex = 29
        '
        'txtGroup
        '
        Me.txtGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGroup.Location = New System.Drawing.Point(630, 39)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(174, 20)
        Me.txtGroup.TabIndex = 2
        '
        'tabAll
        '
        Me.tabAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(6, 65)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabColumns
        Me.tabAll.Size = New System.Drawing.Size(1036, 530)
        Me.tabAll.TabIndex = 22
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabColumns, Me.tabParameters, Me.tabLabels, Me.tabSQLStatement, Me.XtraTabPage1})
        '
        'tabColumns
        '
        Me.tabColumns.Controls.Add(Me.grdColumns)
        Me.tabColumns.ImageOptions.SvgImage = CType(resources.GetObject("tabColumns.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabColumns.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabColumns.Name = "tabColumns"
        Me.tabColumns.Size = New System.Drawing.Size(1030, 499)
        Me.tabColumns.Text = "Columns"
        '
        'grdColumns
        '
        Me.grdColumns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdColumns.Location = New System.Drawing.Point(0, 0)
        Me.grdColumns.MainView = Me.grdvColumns
        Me.grdColumns.Name = "grdColumns"
        Me.grdColumns.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlColumnFormat, Me.ddlAlignmentType, Me.ddlSummaryType})
        Me.grdColumns.Size = New System.Drawing.Size(1030, 499)
        Me.grdColumns.TabIndex = 1
        Me.grdColumns.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvColumns})
        '
        'grdvColumns
        '
        Me.grdvColumns.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFieldName, Me.colFieldCaption, Me.colFormat, Me.colCustomFormat, Me.colHeaderAlignment, Me.colCellAlignmentTypeId, Me.colColumnWidth, Me.colGroupBy, Me.colSortNo, Me.colSummaryTypeId, Me.colThemeColorTypeId})
        Me.grdvColumns.GridControl = Me.grdColumns
        Me.grdvColumns.Name = "grdvColumns"
        Me.grdvColumns.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvColumns.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvColumns.OptionsNavigation.AutoFocusNewRow = True
        Me.grdvColumns.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvColumns.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvColumns.OptionsView.ShowGroupPanel = False
        '
        'colFieldName
        '
        Me.colFieldName.Caption = "Filed Name"
        Me.colFieldName.FieldName = "FieldName"
        Me.colFieldName.Name = "colFieldName"
        Me.colFieldName.Visible = True
        Me.colFieldName.VisibleIndex = 0
        Me.colFieldName.Width = 130
        '
        'colFieldCaption
        '
        Me.colFieldCaption.Caption = "Caption"
        Me.colFieldCaption.FieldName = "FieldCaption"
        Me.colFieldCaption.Name = "colFieldCaption"
        Me.colFieldCaption.Visible = True
        Me.colFieldCaption.VisibleIndex = 1
        Me.colFieldCaption.Width = 103
        '
        'colFormat
        '
        Me.colFormat.Caption = "Format"
        Me.colFormat.FieldName = "ColumnFormatTypeId"
        Me.colFormat.Name = "colFormat"
        Me.colFormat.Visible = True
        Me.colFormat.VisibleIndex = 2
        Me.colFormat.Width = 54
        '
        'colCustomFormat
        '
        Me.colCustomFormat.Caption = "Custom Format"
        Me.colCustomFormat.FieldName = "CustomFormat"
        Me.colCustomFormat.Name = "colCustomFormat"
        Me.colCustomFormat.Visible = True
        Me.colCustomFormat.VisibleIndex = 3
        Me.colCustomFormat.Width = 84
        '
        'colHeaderAlignment
        '
        Me.colHeaderAlignment.Caption = "Header Alignment"
        Me.colHeaderAlignment.ColumnEdit = Me.ddlAlignmentType
        Me.colHeaderAlignment.FieldName = "HeaderAlignmentTypeId"
        Me.colHeaderAlignment.Name = "colHeaderAlignment"
        Me.colHeaderAlignment.Visible = True
        Me.colHeaderAlignment.VisibleIndex = 5
        Me.colHeaderAlignment.Width = 96
        '
        'ddlAlignmentType
        '
        Me.ddlAlignmentType.AutoHeight = False
        Me.ddlAlignmentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAlignmentType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name3")})
        Me.ddlAlignmentType.Name = "ddlAlignmentType"
        Me.ddlAlignmentType.NullText = ""
        '
        'colCellAlignmentTypeId
        '
        Me.colCellAlignmentTypeId.Caption = "Cell Alignment"
        Me.colCellAlignmentTypeId.ColumnEdit = Me.ddlAlignmentType
        Me.colCellAlignmentTypeId.FieldName = "CellAlignmentTypeId"
        Me.colCellAlignmentTypeId.Name = "colCellAlignmentTypeId"
        Me.colCellAlignmentTypeId.Visible = True
        Me.colCellAlignmentTypeId.VisibleIndex = 6
        Me.colCellAlignmentTypeId.Width = 77
        '
        'colColumnWidth
        '
        Me.colColumnWidth.Caption = "Width"
        Me.colColumnWidth.FieldName = "ColumnWidth"
        Me.colColumnWidth.Name = "colColumnWidth"
        Me.colColumnWidth.Visible = True
        Me.colColumnWidth.VisibleIndex = 4
        Me.colColumnWidth.Width = 39
        '
        'colGroupBy
        '
        Me.colGroupBy.Caption = "Group By"
        Me.colGroupBy.FieldName = "GroupBy"
        Me.colGroupBy.Name = "colGroupBy"
        Me.colGroupBy.Visible = True
        Me.colGroupBy.VisibleIndex = 8
        '
        'colSortNo
        '
        Me.colSortNo.Caption = "Sort #"
        Me.colSortNo.FieldName = "SortNo"
        Me.colSortNo.Name = "colSortNo"
        Me.colSortNo.Visible = True
        Me.colSortNo.VisibleIndex = 9
        '
        'colSummaryTypeId
        '
        Me.colSummaryTypeId.Caption = "Summary"
        Me.colSummaryTypeId.ColumnEdit = Me.ddlSummaryType
        Me.colSummaryTypeId.FieldName = "SummaryTypeId"
        Me.colSummaryTypeId.Name = "colSummaryTypeId"
        Me.colSummaryTypeId.Visible = True
        Me.colSummaryTypeId.VisibleIndex = 10
        Me.colSummaryTypeId.Width = 85
        '
        'ddlSummaryType
        '
        Me.ddlSummaryType.AutoHeight = False
        Me.ddlSummaryType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSummaryType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlSummaryType.Name = "ddlSummaryType"
        Me.ddlSummaryType.ShowFooter = False
        Me.ddlSummaryType.ShowHeader = False
        Me.ddlSummaryType.ShowLines = False
        '
        'colThemeColorTypeId
        '
        Me.colThemeColorTypeId.Caption = "Theme"
        Me.colThemeColorTypeId.FieldName = "ThemeColorTypeId"
        Me.colThemeColorTypeId.Name = "colThemeColorTypeId"
        Me.colThemeColorTypeId.Visible = True
        Me.colThemeColorTypeId.VisibleIndex = 7
        '
        'ddlColumnFormat
        '
        Me.ddlColumnFormat.AutoHeight = False
        Me.ddlColumnFormat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlColumnFormat.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name2")})
        Me.ddlColumnFormat.Name = "ddlColumnFormat"
        Me.ddlColumnFormat.NullText = ""
        '
        'tabParameters
        '
        Me.tabParameters.Controls.Add(Me.grdParameters)
        Me.tabParameters.ImageOptions.SvgImage = CType(resources.GetObject("tabParameters.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabParameters.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabParameters.Name = "tabParameters"
        Me.tabParameters.Size = New System.Drawing.Size(1030, 499)
        Me.tabParameters.Text = "Parameters"
        '
        'grdParameters
        '
        Me.grdParameters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdParameters.Location = New System.Drawing.Point(0, 0)
        Me.grdParameters.MainView = Me.grdvParameters
        Me.grdParameters.Name = "grdParameters"
        Me.grdParameters.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlParameterInput})
        Me.grdParameters.Size = New System.Drawing.Size(1030, 499)
        Me.grdParameters.TabIndex = 0
        Me.grdParameters.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvParameters})
        '
        'grdvParameters
        '
        Me.grdvParameters.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colParameterInputId, Me.colDisplayName})
        Me.grdvParameters.GridControl = Me.grdParameters
        Me.grdvParameters.Name = "grdvParameters"
        Me.grdvParameters.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvParameters.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvParameters.OptionsNavigation.AutoFocusNewRow = True
        Me.grdvParameters.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvParameters.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvParameters.OptionsView.ShowGroupPanel = False
        '
        'colParameterInputId
        '
        Me.colParameterInputId.Caption = "Input"
        Me.colParameterInputId.ColumnEdit = Me.ddlParameterInput
        Me.colParameterInputId.FieldName = "ParameterInputId"
        Me.colParameterInputId.Name = "colParameterInputId"
        Me.colParameterInputId.UnboundDataType = GetType(Integer)
        Me.colParameterInputId.Visible = True
        Me.colParameterInputId.VisibleIndex = 0
        Me.colParameterInputId.Width = 162
        '
        'ddlParameterInput
        '
        Me.ddlParameterInput.AutoHeight = False
        Me.ddlParameterInput.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlParameterInput.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name1")})
        Me.ddlParameterInput.Name = "ddlParameterInput"
        Me.ddlParameterInput.NullText = ""
        '
        'colDisplayName
        '
        Me.colDisplayName.Caption = "Display Name"
        Me.colDisplayName.FieldName = "DisplayName"
        Me.colDisplayName.Name = "colDisplayName"
        Me.colDisplayName.Visible = True
        Me.colDisplayName.VisibleIndex = 1
        Me.colDisplayName.Width = 801
        '
        'tabLabels
        '
        Me.tabLabels.Controls.Add(Me.grdLabels)
        Me.tabLabels.ImageOptions.SvgImage = CType(resources.GetObject("tabLabels.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabLabels.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabLabels.Name = "tabLabels"
        Me.tabLabels.Size = New System.Drawing.Size(1030, 499)
        Me.tabLabels.Text = "Signatures"
        '
        'grdLabels
        '
        Me.grdLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLabels.Location = New System.Drawing.Point(0, 0)
        Me.grdLabels.MainView = Me.grdvLabel
        Me.grdLabels.Name = "grdLabels"
        Me.grdLabels.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtFontSize, Me.txtTextColor, Me.txtXLeft})
        Me.grdLabels.Size = New System.Drawing.Size(1030, 499)
        Me.grdLabels.TabIndex = 1
        Me.grdLabels.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLabel})
        '
        'grdvLabel
        '
        Me.grdvLabel.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLabelText, Me.colFontSize, Me.colTextColor, Me.colXLeft, Me.colYHeight, Me.colPrintOnAllPages, Me.colXTop})
        Me.grdvLabel.GridControl = Me.grdLabels
        Me.grdvLabel.Name = "grdvLabel"
        Me.grdvLabel.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvLabel.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvLabel.OptionsNavigation.AutoFocusNewRow = True
        Me.grdvLabel.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdvLabel.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdvLabel.OptionsView.ShowGroupPanel = False
        '
        'colLabelText
        '
        Me.colLabelText.Caption = "Signature"
        Me.colLabelText.FieldName = "LabelText"
        Me.colLabelText.Name = "colLabelText"
        Me.colLabelText.Visible = True
        Me.colLabelText.VisibleIndex = 0
        Me.colLabelText.Width = 433
        '
        'colFontSize
        '
        Me.colFontSize.Caption = "Font Size"
        Me.colFontSize.ColumnEdit = Me.txtFontSize
        Me.colFontSize.FieldName = "FontSize"
        Me.colFontSize.Name = "colFontSize"
        Me.colFontSize.Visible = True
        Me.colFontSize.VisibleIndex = 1
        Me.colFontSize.Width = 110
        '
        'txtFontSize
        '
        Me.txtFontSize.AutoHeight = False
        Me.txtFontSize.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFontSize.MaxValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.txtFontSize.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtFontSize.Name = "txtFontSize"
        '
        'colTextColor
        '
        Me.colTextColor.Caption = "Text Color"
        Me.colTextColor.ColumnEdit = Me.txtTextColor
        Me.colTextColor.FieldName = "TextColor"
        Me.colTextColor.Name = "colTextColor"
        Me.colTextColor.Visible = True
        Me.colTextColor.VisibleIndex = 2
        Me.colTextColor.Width = 98
        '
        'txtTextColor
        '
        Me.txtTextColor.AutoHeight = False
        Me.txtTextColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTextColor.Name = "txtTextColor"
        Me.txtTextColor.StoreColorAsInteger = True
        '
        'colXLeft
        '
        Me.colXLeft.Caption = "Left Space"
        Me.colXLeft.ColumnEdit = Me.txtXLeft
        Me.colXLeft.FieldName = "XLeft"
        Me.colXLeft.Name = "colXLeft"
        Me.colXLeft.Visible = True
        Me.colXLeft.VisibleIndex = 3
        Me.colXLeft.Width = 79
        '
        'txtXLeft
        '
        Me.txtXLeft.AutoHeight = False
        Me.txtXLeft.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtXLeft.Name = "txtXLeft"
        '
        'colYHeight
        '
        Me.colYHeight.Caption = "Height"
        Me.colYHeight.ColumnEdit = Me.txtXLeft
        Me.colYHeight.FieldName = "YHeight"
        Me.colYHeight.Name = "colYHeight"
        Me.colYHeight.Visible = True
        Me.colYHeight.VisibleIndex = 5
        Me.colYHeight.Width = 114
        '
        'colPrintOnAllPages
        '
        Me.colPrintOnAllPages.Caption = "Print on All Pages"
        Me.colPrintOnAllPages.FieldName = "PrintOnAllPages"
        Me.colPrintOnAllPages.Name = "colPrintOnAllPages"
        Me.colPrintOnAllPages.Visible = True
        Me.colPrintOnAllPages.VisibleIndex = 6
        Me.colPrintOnAllPages.Width = 129
        '
        'colXTop
        '
        Me.colXTop.Caption = "Top Space"
        Me.colXTop.FieldName = "XTop"
        Me.colXTop.Name = "colXTop"
        Me.colXTop.Visible = True
        Me.colXTop.VisibleIndex = 4
        '
        'tabSQLStatement
        '
        Me.tabSQLStatement.Controls.Add(Me.txtSQLStatement)
        Me.tabSQLStatement.ImageOptions.SvgImage = CType(resources.GetObject("tabSQLStatement.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabSQLStatement.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabSQLStatement.Name = "tabSQLStatement"
        Me.tabSQLStatement.Size = New System.Drawing.Size(1030, 499)
        Me.tabSQLStatement.Text = "SQL Statement"
        '
        'txtSQLStatement
        '
        Me.txtSQLStatement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLStatement.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSQLStatement.Appearance.Options.UseFont = True
        Me.txtSQLStatement.Location = New System.Drawing.Point(5, 6)
        Me.txtSQLStatement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSQLStatement.Name = "txtSQLStatement"
        Me.txtSQLStatement.Size = New System.Drawing.Size(1025, 492)
        Me.txtSQLStatement.SQLCommentColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.txtSQLStatement.SQLConditionsColor = System.Drawing.Color.Gray
        Me.txtSQLStatement.SQLFontSize = 12.0!
        Me.txtSQLStatement.SQLFunctionsColor = System.Drawing.Color.Fuchsia
        Me.txtSQLStatement.SQLKeywordColor = System.Drawing.Color.Blue
        Me.txtSQLStatement.SQLNumberColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSQLStatement.SQLSelectedText = ""
        Me.txtSQLStatement.SQLStringColor = System.Drawing.Color.Red
        Me.txtSQLStatement.SQLText = ""
        Me.txtSQLStatement.SQLTextColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtSQLStatement.TabIndex = 0
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.btnExport)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.btnImport)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.ImageOptions.SvgImage = CType(resources.GetObject("XtraTabPage1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.XtraTabPage1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1030, 499)
        Me.XtraTabPage1.Text = "Options"
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(219, 139)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(208, 27)
        Me.btnExport.TabIndex = 8
        Me.btnExport.Text = "Export..."
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.txtRowHeight)
        Me.GroupControl2.Controls.Add(Me.chkColumnAutoWidth)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.chkGroupByCount)
        Me.GroupControl2.Location = New System.Drawing.Point(5, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(208, 97)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Report Table"
        '
        'txtRowHeight
        '
        Me.txtRowHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRowHeight.EditValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.txtRowHeight.Location = New System.Drawing.Point(77, 24)
        Me.txtRowHeight.Name = "txtRowHeight"
        Me.txtRowHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRowHeight.Size = New System.Drawing.Size(119, 20)
        Me.txtRowHeight.TabIndex = 0
        '
        'chkColumnAutoWidth
        '
        Me.chkColumnAutoWidth.EditValue = True
        Me.chkColumnAutoWidth.Location = New System.Drawing.Point(77, 50)
        Me.chkColumnAutoWidth.Name = "chkColumnAutoWidth"
        Me.chkColumnAutoWidth.Properties.Caption = "Column Auto Width"
        Me.chkColumnAutoWidth.Size = New System.Drawing.Size(116, 19)
        Me.chkColumnAutoWidth.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Row Height:"
        '
        'chkGroupByCount
        '
        Me.chkGroupByCount.EditValue = True
        Me.chkGroupByCount.Location = New System.Drawing.Point(77, 75)
        Me.chkGroupByCount.Name = "chkGroupByCount"
        Me.chkGroupByCount.Properties.Caption = "Show Group Count"
        Me.chkGroupByCount.Size = New System.Drawing.Size(116, 19)
        Me.chkGroupByCount.TabIndex = 2
        '
        'btnImport
        '
        Me.btnImport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnImport.ImageOptions.SvgImage = CType(resources.GetObject("btnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnImport.Location = New System.Drawing.Point(219, 106)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(208, 27)
        Me.btnImport.TabIndex = 7
        Me.btnImport.Text = "Import..."
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.chkIsScheduled)
        Me.GroupControl3.Controls.Add(Me.ddlScheduleJobId)
        Me.GroupControl3.Location = New System.Drawing.Point(219, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(208, 97)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Scheduled Report"
        '
        'chkIsScheduled
        '
        Me.chkIsScheduled.Location = New System.Drawing.Point(5, 25)
        Me.chkIsScheduled.Name = "chkIsScheduled"
        Me.chkIsScheduled.Properties.Caption = "Scheduled"
        Me.chkIsScheduled.Size = New System.Drawing.Size(116, 19)
        Me.chkIsScheduled.TabIndex = 31
        '
        'ddlScheduleJobId
        '
        Me.ddlScheduleJobId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlScheduleJobId.Location = New System.Drawing.Point(5, 50)
        Me.ddlScheduleJobId.Name = "ddlScheduleJobId"
        Me.ddlScheduleJobId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlScheduleJobId.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlScheduleJobId.Properties.NullText = ""
        Me.ddlScheduleJobId.Properties.ShowHeader = False
        Me.ddlScheduleJobId.Size = New System.Drawing.Size(191, 20)
        Me.ddlScheduleJobId.TabIndex = 12
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtFReportName)
        Me.GroupControl1.Controls.Add(Me.btnRestoreDefaults)
        Me.GroupControl1.Controls.Add(Me.txtLogoHeight)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtMarginBottom)
        Me.GroupControl1.Controls.Add(Me.rdoOrientation)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.txtMarginTop)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.txtMarginRight)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.txtMarginLeft)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtLogoWidth)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtPageHeaderHeight)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 106)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(206, 390)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Print Preview"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 282)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl10.TabIndex = 42
        Me.LabelControl10.Text = "Custom Print Out:"
        '
        'txtFReportName
        '
        Me.txtFReportName.Location = New System.Drawing.Point(12, 301)
        Me.txtFReportName.Name = "txtFReportName"
        Me.txtFReportName.Size = New System.Drawing.Size(172, 20)
        Me.txtFReportName.TabIndex = 41
        '
        'btnRestoreDefaults
        '
        Me.btnRestoreDefaults.Location = New System.Drawing.Point(6, 240)
        Me.btnRestoreDefaults.Name = "btnRestoreDefaults"
        Me.btnRestoreDefaults.Size = New System.Drawing.Size(183, 23)
        Me.btnRestoreDefaults.TabIndex = 40
        Me.btnRestoreDefaults.Text = "Restore Default Values"
        '
        'txtLogoHeight
        '
        Me.txtLogoHeight.EditValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtLogoHeight.Location = New System.Drawing.Point(103, 110)
        Me.txtLogoHeight.Name = "txtLogoHeight"
        Me.txtLogoHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLogoHeight.Size = New System.Drawing.Size(80, 20)
        Me.txtLogoHeight.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 113)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl9.TabIndex = 39
        Me.LabelControl9.Text = "Logo Height:"
        '
        'txtMarginBottom
        '
        Me.txtMarginBottom.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMarginBottom.Location = New System.Drawing.Point(103, 214)
        Me.txtMarginBottom.Name = "txtMarginBottom"
        Me.txtMarginBottom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMarginBottom.Size = New System.Drawing.Size(80, 20)
        Me.txtMarginBottom.TabIndex = 7
        '
        'rdoOrientation
        '
        Me.rdoOrientation.Location = New System.Drawing.Point(12, 27)
        Me.rdoOrientation.Name = "rdoOrientation"
        Me.rdoOrientation.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoOrientation.Properties.Appearance.Options.UseBackColor = True
        Me.rdoOrientation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoOrientation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Landscape"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Portrait")})
        Me.rdoOrientation.Size = New System.Drawing.Size(182, 20)
        Me.rdoOrientation.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.Location = New System.Drawing.Point(8, 217)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl8.TabIndex = 37
        Me.LabelControl8.Text = "Margin Bottom:"
        '
        'txtMarginTop
        '
        Me.txtMarginTop.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMarginTop.Location = New System.Drawing.Point(103, 188)
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMarginTop.Size = New System.Drawing.Size(80, 20)
        Me.txtMarginTop.TabIndex = 6
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Location = New System.Drawing.Point(8, 191)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 35
        Me.LabelControl7.Text = "Margin Top:"
        '
        'txtMarginRight
        '
        Me.txtMarginRight.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMarginRight.Location = New System.Drawing.Point(103, 162)
        Me.txtMarginRight.Name = "txtMarginRight"
        Me.txtMarginRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMarginRight.Size = New System.Drawing.Size(80, 20)
        Me.txtMarginRight.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Location = New System.Drawing.Point(8, 165)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl6.TabIndex = 33
        Me.LabelControl6.Text = "Margin Right:"
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtMarginLeft.Location = New System.Drawing.Point(103, 136)
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMarginLeft.Size = New System.Drawing.Size(80, 20)
        Me.txtMarginLeft.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Location = New System.Drawing.Point(8, 139)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = "Margin Left:"
        '
        'txtLogoWidth
        '
        Me.txtLogoWidth.EditValue = New Decimal(New Integer() {150, 0, 0, 0})
        Me.txtLogoWidth.Location = New System.Drawing.Point(103, 84)
        Me.txtLogoWidth.Name = "txtLogoWidth"
        Me.txtLogoWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLogoWidth.Size = New System.Drawing.Size(80, 20)
        Me.txtLogoWidth.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 87)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl4.TabIndex = 29
        Me.LabelControl4.Text = "Logo Width:"
        '
        'txtPageHeaderHeight
        '
        Me.txtPageHeaderHeight.EditValue = New Decimal(New Integer() {70, 0, 0, 0})
        Me.txtPageHeaderHeight.Location = New System.Drawing.Point(103, 55)
        Me.txtPageHeaderHeight.Name = "txtPageHeaderHeight"
        Me.txtPageHeaderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPageHeaderHeight.Size = New System.Drawing.Size(80, 20)
        Me.txtPageHeaderHeight.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "Header Height:"
        '
        'ddlModule
        '
        Me.ddlModule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlModule.Location = New System.Drawing.Point(630, 12)
        Me.ddlModule.Name = "ddlModule"
        Me.ddlModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlModule.Properties.NullText = ""
        Me.ddlModule.Properties.ShowHeader = False
        Me.ddlModule.Size = New System.Drawing.Size(174, 20)
        Me.ddlModule.TabIndex = 3
        '
        'lblModule
        '
        Me.lblModule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblModule.Location = New System.Drawing.Point(584, 16)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(38, 13)
        Me.lblModule.TabIndex = 17
        Me.lblModule.Text = "Module:"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(100, 39)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(478, 20)
        Me.txtDescription.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 43)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 13)
        Me.lblDescription.TabIndex = 16
        Me.lblDescription.Text = "Description:"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(100, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(478, 20)
        Me.txtName.TabIndex = 0
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.AccessCtl1)
        Me.tabSecurity.ImageOptions.SvgImage = CType(resources.GetObject("tabSecurity.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabSecurity.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Size = New System.Drawing.Size(1047, 600)
        Me.tabSecurity.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.AccessCtl1.Appearance.Options.UseBackColor = True
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "coAdhoc"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(1047, 600)
        Me.AccessCtl1.TabIndex = 0
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = True
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(1063, 694)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'AdhocFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 694)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.MinimizeBox = False
        Me.Name = "AdhocFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adhoc Report"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWebEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabColumns.ResumeLayout(False)
        CType(Me.grdColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAlignmentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSummaryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlColumnFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabParameters.ResumeLayout(False)
        CType(Me.grdParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlParameterInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLabels.ResumeLayout(False)
        CType(Me.grdLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSQLStatement.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtRowHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkColumnAutoWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupByCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.chkIsScheduled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlScheduleJobId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtFReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogoHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginBottom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoOrientation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogoWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSecurity.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblModule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AccessCtl1 As AccessCtl
    Friend WithEvents grdParameters As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvParameters As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colParameterInputId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabSQLStatement As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabParameters As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabColumns As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdColumns As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvColumns As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFieldCaption As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlColumnFormat As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCustomFormat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeaderAlignment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlAlignmentType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCellAlignmentTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColumnWidth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlParameterInput As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colDisplayName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSortNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtRowHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkGroupByCount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colSummaryTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlSummaryType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rdoOrientation As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents colThemeColorTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabLabels As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdLabels As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLabel As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLabelText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFontSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFontSize As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colTextColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTextColor As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colXLeft As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtXLeft As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colYHeight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrintOnAllPages As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkColumnAutoWidth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMarginBottom As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarginTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarginRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarginLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLogoWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPageHeaderHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colXTop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtLogoHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRestoreDefaults As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSQLStatement As LORSAZO.SQLTextEditor
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFReportName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkWebEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkIsScheduled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddlScheduleJobId As DevExpress.XtraEditors.LookUpEdit
End Class
