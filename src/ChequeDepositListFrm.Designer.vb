<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequeDepositListFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequeDepositListFrm))
        Me.colIsPosted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsDeposited = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlIsDeposited = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colDocNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocBankName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeposit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReverse = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarToggleSwitchItem1 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.grpDatePeriod = New DevExpress.XtraEditors.GroupControl()
        Me.grpOptions = New DevExpress.XtraEditors.GroupControl()
        Me.chkShowDeposited = New DevExpress.XtraEditors.CheckEdit()
        Me.qbBank = New LORSAZO.QBrowseFieldCtrl()
        Me.lblBank = New DevExpress.XtraEditors.LabelControl()
        Me.lblLines = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIsDeposited, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDatePeriod.SuspendLayout()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptions.SuspendLayout()
        CType(Me.chkShowDeposited.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colIsPosted
        '
        Me.colIsPosted.Caption = "Posted"
        Me.colIsPosted.FieldName = "IsPosted"
        Me.colIsPosted.Name = "colIsPosted"
        '
        'colPaymentNo
        '
        Me.colPaymentNo.Caption = "PaymentNo"
        Me.colPaymentNo.FieldName = "PaymentNo"
        Me.colPaymentNo.Name = "colPaymentNo"
        Me.colPaymentNo.OptionsColumn.AllowEdit = False
        Me.colPaymentNo.Visible = True
        Me.colPaymentNo.VisibleIndex = 2
        Me.colPaymentNo.Width = 68
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdData.Location = New System.Drawing.Point(4, 124)
        Me.grdData.MainView = Me.grdView
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlIsDeposited})
        Me.grdData.Size = New System.Drawing.Size(909, 264)
        Me.grdData.TabIndex = 4
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdView.Appearance.TopNewRow.Options.UseFont = True
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentDate, Me.colPaymentNo, Me.colCustomerName, Me.colNote, Me.colAmount, Me.colLCAmount, Me.colIsPosted, Me.colIsDeposited, Me.colDocNo, Me.colDocBankName, Me.colDocDate})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colIsPosted
        GridFormatRule1.Name = "Non Posted Vouchers Formatting"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colPaymentNo
        GridFormatRule2.Name = "BBF Formatting"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = ""
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.FormatRules.Add(GridFormatRule2)
        Me.grdView.GridControl = Me.grdData
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.KeepFocusedRowOnUpdate = False
        Me.grdView.OptionsCustomization.AllowSort = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colPaymentDate
        '
        Me.colPaymentDate.Caption = "Payment Date"
        Me.colPaymentDate.FieldName = "PaymentDate"
        Me.colPaymentDate.Name = "colPaymentDate"
        Me.colPaymentDate.OptionsColumn.AllowEdit = False
        Me.colPaymentDate.Visible = True
        Me.colPaymentDate.VisibleIndex = 3
        Me.colPaymentDate.Width = 73
        '
        'colCustomerName
        '
        Me.colCustomerName.Caption = "Customer"
        Me.colCustomerName.FieldName = "CustomerName"
        Me.colCustomerName.Name = "colCustomerName"
        Me.colCustomerName.OptionsColumn.AllowEdit = False
        Me.colCustomerName.Visible = True
        Me.colCustomerName.VisibleIndex = 4
        Me.colCustomerName.Width = 142
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "PaymentNote"
        Me.colNote.Name = "colNote"
        Me.colNote.OptionsColumn.AllowEdit = False
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 5
        Me.colNote.Width = 169
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 6
        '
        'colLCAmount
        '
        Me.colLCAmount.Caption = "LCAmount"
        Me.colLCAmount.FieldName = "LCAmount"
        Me.colLCAmount.Name = "colLCAmount"
        Me.colLCAmount.OptionsColumn.AllowEdit = False
        Me.colLCAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LCAmount", "SUM={0:0.##}")})
        Me.colLCAmount.Visible = True
        Me.colLCAmount.VisibleIndex = 7
        Me.colLCAmount.Width = 112
        '
        'colIsDeposited
        '
        Me.colIsDeposited.Caption = "Deposited"
        Me.colIsDeposited.ColumnEdit = Me.ddlIsDeposited
        Me.colIsDeposited.FieldName = "IsDeposited"
        Me.colIsDeposited.Name = "colIsDeposited"
        Me.colIsDeposited.OptionsColumn.AllowEdit = False
        Me.colIsDeposited.Visible = True
        Me.colIsDeposited.VisibleIndex = 1
        Me.colIsDeposited.Width = 45
        '
        'ddlIsDeposited
        '
        Me.ddlIsDeposited.AutoHeight = False
        Me.ddlIsDeposited.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIsDeposited.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.ddlIsDeposited.Name = "ddlIsDeposited"
        Me.ddlIsDeposited.SmallImages = Me.SvgImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("time2_16x16.png", "images/number%20formats/time2_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/number%20formats/time2_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "time2_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("checkbox_16x16.png", "images/content/checkbox_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/content/checkbox_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "checkbox_16x16.png")
        '
        'colDocNo
        '
        Me.colDocNo.Caption = "Cheque #"
        Me.colDocNo.FieldName = "DocNo"
        Me.colDocNo.Name = "colDocNo"
        Me.colDocNo.OptionsColumn.AllowEdit = False
        Me.colDocNo.Visible = True
        Me.colDocNo.VisibleIndex = 8
        Me.colDocNo.Width = 59
        '
        'colDocBankName
        '
        Me.colDocBankName.Caption = "Bank"
        Me.colDocBankName.FieldName = "DocBankName"
        Me.colDocBankName.Name = "colDocBankName"
        Me.colDocBankName.OptionsColumn.AllowEdit = False
        Me.colDocBankName.Visible = True
        Me.colDocBankName.VisibleIndex = 9
        Me.colDocBankName.Width = 52
        '
        'colDocDate
        '
        Me.colDocDate.Caption = "Due Date"
        Me.colDocDate.FieldName = "DocDate"
        Me.colDocDate.Name = "colDocDate"
        Me.colDocDate.OptionsColumn.AllowEdit = False
        Me.colDocDate.Visible = True
        Me.colDocDate.VisibleIndex = 10
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(6, 32)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(48, 13)
        Me.lblCurrency.TabIndex = 67
        Me.lblCurrency.Text = "Currency:"
        '
        'ddlCurrency
        '
        Me.ddlCurrency.Location = New System.Drawing.Point(60, 28)
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCurrency.Properties.NullText = ""
        Me.ddlCurrency.Properties.ShowHeader = False
        Me.ddlCurrency.Size = New System.Drawing.Size(220, 20)
        Me.ddlCurrency.TabIndex = 2
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(10, 33)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 73
        Me.lblFrom.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(44, 29)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 0
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(10, 59)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 75
        Me.lblTo.Text = "To:"
        '
        'dtpTo
        '
        Me.dtpTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(44, 55)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTo.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 1
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnRefresh, Me.btnPreview, Me.btnPrint, Me.BarButtonItem4, Me.BarToggleSwitchItem1, Me.btnToExcel, Me.btnDeposit, Me.btnReverse})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefresh), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDeposit, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReverse, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnToExcel, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Id = 0
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDeposit
        '
        Me.btnDeposit.Caption = "Deposit"
        Me.btnDeposit.Id = 6
        Me.btnDeposit.ImageOptions.SvgImage = CType(resources.GetObject("btnDeposit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDeposit.Name = "btnDeposit"
        '
        'btnReverse
        '
        Me.btnReverse.Caption = "Reverse"
        Me.btnReverse.Id = 7
        Me.btnReverse.ImageOptions.SvgImage = CType(resources.GetObject("btnReverse.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReverse.Name = "btnReverse"
        '
        'btnToExcel
        '
        Me.btnToExcel.Caption = "Export to Excel"
        Me.btnToExcel.Id = 5
        Me.btnToExcel.ImageOptions.SvgImage = CType(resources.GetObject("btnToExcel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnToExcel.Name = "btnToExcel"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(917, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 393)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(917, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 362)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(917, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 362)
        '
        'btnPreview
        '
        Me.btnPreview.Caption = "Preview"
        Me.btnPreview.Id = 1
        Me.btnPreview.ImageOptions.Image = CType(resources.GetObject("btnPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPreview.ImageOptions.LargeImage = CType(resources.GetObject("btnPreview.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Id = 2
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.LargeImage = CType(resources.GetObject("btnPrint.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarToggleSwitchItem1
        '
        Me.BarToggleSwitchItem1.Caption = "Local Currency"
        Me.BarToggleSwitchItem1.Id = 4
        Me.BarToggleSwitchItem1.Name = "BarToggleSwitchItem1"
        '
        'grpDatePeriod
        '
        Me.grpDatePeriod.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDatePeriod.AppearanceCaption.Options.UseFont = True
        Me.grpDatePeriod.Controls.Add(Me.lblFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpFrom)
        Me.grpDatePeriod.Controls.Add(Me.dtpTo)
        Me.grpDatePeriod.Controls.Add(Me.lblTo)
        Me.grpDatePeriod.Location = New System.Drawing.Point(4, 37)
        Me.grpDatePeriod.Name = "grpDatePeriod"
        Me.grpDatePeriod.Size = New System.Drawing.Size(137, 84)
        Me.grpDatePeriod.TabIndex = 1
        Me.grpDatePeriod.Text = "Date Period"
        '
        'grpOptions
        '
        Me.grpOptions.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpOptions.AppearanceCaption.Options.UseFont = True
        Me.grpOptions.Controls.Add(Me.lblCurrency)
        Me.grpOptions.Controls.Add(Me.chkShowDeposited)
        Me.grpOptions.Controls.Add(Me.ddlCurrency)
        Me.grpOptions.Location = New System.Drawing.Point(146, 37)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(286, 84)
        Me.grpOptions.TabIndex = 3
        Me.grpOptions.Text = "Options"
        '
        'chkShowDeposited
        '
        Me.chkShowDeposited.Location = New System.Drawing.Point(60, 54)
        Me.chkShowDeposited.MenuManager = Me.BarManager1
        Me.chkShowDeposited.Name = "chkShowDeposited"
        Me.chkShowDeposited.Properties.Caption = "Show Deposited"
        Me.chkShowDeposited.Size = New System.Drawing.Size(100, 19)
        Me.chkShowDeposited.TabIndex = 2
        '
        'qbBank
        '
        Me.qbBank.EditValue = -1
        Me.qbBank.Location = New System.Drawing.Point(493, 37)
        Me.qbBank.Name = "qbBank"
        Me.qbBank.QBActiveOnly = True
        Me.qbBank.QBEnabled = True
        Me.qbBank.QBParam1 = -1
        Me.qbBank.QBParam2 = -1
        Me.qbBank.QBText = ""
        Me.qbBank.QBType = LORSAZO.Model.Common.ListType.Banks
        Me.qbBank.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbBank.Size = New System.Drawing.Size(255, 20)
        Me.qbBank.TabIndex = 9
        Me.qbBank.TextFontSize = 8.25!
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(441, 40)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(27, 13)
        Me.lblBank.TabIndex = 67
        Me.lblBank.Text = "Bank:"
        '
        'lblLines
        '
        Me.lblLines.Location = New System.Drawing.Point(441, 67)
        Me.lblLines.Name = "lblLines"
        Me.lblLines.Size = New System.Drawing.Size(28, 13)
        Me.lblLines.TabIndex = 72
        Me.lblLines.Text = "Lines:"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(441, 93)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(28, 13)
        Me.lblTotal.TabIndex = 73
        Me.lblTotal.Text = "Total:"
        '
        'txtQuantity
        '
        Me.txtQuantity.EditValue = "0"
        Me.txtQuantity.Location = New System.Drawing.Point(493, 63)
        Me.txtQuantity.MenuManager = Me.BarManager1
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Properties.ReadOnly = True
        Me.txtQuantity.Size = New System.Drawing.Size(90, 20)
        Me.txtQuantity.TabIndex = 74
        '
        'txtAmount
        '
        Me.txtAmount.EditValue = "0"
        Me.txtAmount.Location = New System.Drawing.Point(493, 89)
        Me.txtAmount.MenuManager = Me.BarManager1
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(90, 20)
        Me.txtAmount.TabIndex = 75
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("time", "image://svgimages/spreadsheet/time.svg")
        Me.SvgImageCollection1.Add("markcomplete", "image://svgimages/outlook inspired/markcomplete.svg")
        '
        'ChequeDepositListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 393)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblLines)
        Me.Controls.Add(Me.lblBank)
        Me.Controls.Add(Me.qbBank)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.grpDatePeriod)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ChequeDepositListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque Deposit List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIsDeposited, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDatePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDatePeriod.ResumeLayout(False)
        Me.grpDatePeriod.PerformLayout()
        CType(Me.grpOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        CType(Me.chkShowDeposited.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpDatePeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarToggleSwitchItem1 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents grpOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colIsPosted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnToExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkShowDeposited As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnDeposit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colIsDeposited As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlIsDeposited As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnReverse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents lblBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbBank As QBrowseFieldCtrl
    Friend WithEvents colDocNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocBankName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLines As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
End Class
