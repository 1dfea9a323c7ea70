Partial Class VoucherFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VoucherFrm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpVhrDate = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFind = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveClose = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFirst = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrevious = New DevExpress.XtraBars.BarButtonItem()
        Me.lblVhrName = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLast = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPost = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUnPost = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnActions = New DevExpress.XtraBars.BarSubItem()
        Me.btnPaymentSchedule = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSettlement = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeferredRevenueTerms = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReverse = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuplicate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblSecured = New DevExpress.XtraBars.BarStaticItem()
        Me.lblPosted = New DevExpress.XtraBars.BarButtonItem()
        Me.lblFiscalPeriod = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecordInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imgVoucher = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblRecordInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem7 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem8 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem9 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarStaticItem6 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem11 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblSystemId = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSavePost = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.BarStaticItem10 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.grdVhrItem = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAccountType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colRefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAccountNo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrencyId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLCRateTrns = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLAccountNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddlVhrType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblDebit = New DevExpress.XtraEditors.LabelControl()
        Me.lblCredit = New DevExpress.XtraEditors.LabelControl()
        Me.lblBalance = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccountName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAccountName = New DevExpress.XtraEditors.TextEdit()
        Me.lblVhrNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtVhrNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblCry1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCry2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCry3 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabLines = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.txtSourceNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSource = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.chkIsSecured = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSourceDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDebit = New DevExpress.XtraEditors.SpinEdit()
        Me.txtCredit = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBalance = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVhrDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVhrDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVhrItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAccountType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlVhrType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVhrNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabLines.SuspendLayout()
        Me.tabDocuments.SuspendLayout()
        CType(Me.txtSourceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSourceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSourceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDebit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(7, 82)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(27, 13)
        Me.lblDate.TabIndex = 23
        Me.lblDate.Text = "Date:"
        '
        'dtpVhrDate
        '
        Me.dtpVhrDate.EditValue = Nothing
        Me.dtpVhrDate.Location = New System.Drawing.Point(61, 79)
        Me.dtpVhrDate.Name = "dtpVhrDate"
        Me.dtpVhrDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpVhrDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVhrDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVhrDate.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpVhrDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpVhrDate.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpVhrDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpVhrDate.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpVhrDate.Size = New System.Drawing.Size(180, 20)
        Me.dtpVhrDate.TabIndex = 1
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.imgVoucher
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNew, Me.BarStaticItem1, Me.BarStaticItem2, Me.lblRecordInfo, Me.BarStaticItem3, Me.btnPost, Me.BarButtonItem5, Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnLast, Me.BarStaticItem4, Me.BarButtonItem10, Me.BarStaticItem5, Me.BarStaticItem7, Me.BarStaticItem8, Me.BarStaticItem9, Me.BarEditItem1, Me.BarHeaderItem1, Me.lblVhrName, Me.BarStaticItem6, Me.lblPosted, Me.BarStaticItem11, Me.lblSystemId, Me.lblFiscalPeriod, Me.btnSave, Me.btnSavePost, Me.btnSaveClose, Me.btnPrint, Me.btnPrintPreview, Me.btnFind, Me.BarEditItem2, Me.BarEditItem3, Me.BarStaticItem10, Me.btnActions, Me.btnPaymentSchedule, Me.btnSettlement, Me.btnDeferredRevenueTerms, Me.btnUnPost, Me.btnSaveNew, Me.btnReverse, Me.btnDuplicate, Me.lblSecured, Me.btnExportToExcel, Me.btnRecordInfo})
        Me.BarManager1.MaxItemId = 49
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemPictureEdit1})
        Me.BarManager1.SharedImageCollectionImageSizeMode = DevExpress.Utils.SharedImageCollectionImageSizeMode.UseImageSize
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(64, 167)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNew), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFind), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSaveClose), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSaveNew, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFirst), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrevious), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.lblVhrName, "", False, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNext), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLast), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPost, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUnPost, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPreview, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnActions, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.Id = 0
        Me.btnNew.ImageOptions.SvgImage = CType(resources.GetObject("btnNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNew.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnFind
        '
        Me.btnFind.Caption = "Find"
        Me.btnFind.Id = 34
        Me.btnFind.ImageOptions.SvgImage = CType(resources.GetObject("btnFind.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFind.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.Id = 27
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSaveClose
        '
        Me.btnSaveClose.Caption = "Save && Close"
        Me.btnSaveClose.Id = 30
        Me.btnSaveClose.ImageOptions.SvgImage = CType(resources.GetObject("btnSaveClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSaveClose.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnSaveClose.Name = "btnSaveClose"
        Me.btnSaveClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSaveNew
        '
        Me.btnSaveNew.Caption = "Save && New"
        Me.btnSaveNew.Id = 43
        Me.btnSaveNew.ImageOptions.SvgImage = CType(resources.GetObject("btnSaveNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSaveNew.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnSaveNew.Name = "btnSaveNew"
        '
        'btnFirst
        '
        Me.btnFirst.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFirst.Caption = "First"
        Me.btnFirst.Id = 8
        Me.btnFirst.ImageOptions.LargeImageIndex = 1
        Me.btnFirst.ImageOptions.SvgImage = CType(resources.GetObject("btnFirst.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFirst.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnFirst.Name = "btnFirst"
        '
        'btnPrevious
        '
        Me.btnPrevious.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnPrevious.Caption = "Previous"
        Me.btnPrevious.Id = 9
        Me.btnPrevious.ImageOptions.LargeImageIndex = 1
        Me.btnPrevious.ImageOptions.SvgImage = CType(resources.GetObject("btnPrevious.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrevious.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrevious.Name = "btnPrevious"
        '
        'lblVhrName
        '
        Me.lblVhrName.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblVhrName.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblVhrName.Caption = "JOURNAL VOUCHER"
        Me.lblVhrName.Id = 21
        Me.lblVhrName.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblVhrName.ItemAppearance.Normal.Options.UseFont = True
        Me.lblVhrName.Name = "lblVhrName"
        '
        'btnNext
        '
        Me.btnNext.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnNext.Caption = "Next"
        Me.btnNext.Id = 10
        Me.btnNext.ImageOptions.LargeImageIndex = 2
        Me.btnNext.ImageOptions.SvgImage = CType(resources.GetObject("btnNext.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNext.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnNext.Name = "btnNext"
        '
        'btnLast
        '
        Me.btnLast.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnLast.Caption = "Last"
        Me.btnLast.Id = 11
        Me.btnLast.ImageOptions.LargeImageIndex = 3
        Me.btnLast.ImageOptions.SvgImage = CType(resources.GetObject("btnLast.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLast.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnLast.Name = "btnLast"
        '
        'btnPost
        '
        Me.btnPost.Caption = "Post"
        Me.btnPost.Id = 6
        Me.btnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPost.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnPost.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPost.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPost.Name = "btnPost"
        Me.btnPost.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnPost.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnUnPost
        '
        Me.btnUnPost.Caption = "Un-Post"
        Me.btnUnPost.Id = 42
        Me.btnUnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnUnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUnPost.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnUnPost.Name = "btnUnPost"
        Me.btnUnPost.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Caption = "Preview"
        Me.btnPrintPreview.Id = 32
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Id = 31
        Me.btnPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnPrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrint.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrint.Name = "btnPrint"
        '
        'btnActions
        '
        Me.btnActions.Caption = "Action"
        Me.btnActions.Id = 38
        Me.btnActions.ImageOptions.SvgImage = CType(resources.GetObject("btnActions.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActions.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPaymentSchedule), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSettlement), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDeferredRevenueTerms), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReverse), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDuplicate), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnExportToExcel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.btnActions.Name = "btnActions"
        '
        'btnPaymentSchedule
        '
        Me.btnPaymentSchedule.Caption = "Payment Schedule"
        Me.btnPaymentSchedule.Id = 39
        Me.btnPaymentSchedule.ImageOptions.SvgImage = CType(resources.GetObject("btnPaymentSchedule.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPaymentSchedule.Name = "btnPaymentSchedule"
        Me.btnPaymentSchedule.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSettlement
        '
        Me.btnSettlement.Caption = "Settlement"
        Me.btnSettlement.Id = 40
        Me.btnSettlement.ImageOptions.SvgImage = CType(resources.GetObject("btnSettlement.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSettlement.Name = "btnSettlement"
        Me.btnSettlement.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnDeferredRevenueTerms
        '
        Me.btnDeferredRevenueTerms.Caption = "Deferred Revenue Terms"
        Me.btnDeferredRevenueTerms.Id = 41
        Me.btnDeferredRevenueTerms.ImageOptions.SvgImage = CType(resources.GetObject("btnDeferredRevenueTerms.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDeferredRevenueTerms.Name = "btnDeferredRevenueTerms"
        Me.btnDeferredRevenueTerms.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnReverse
        '
        Me.btnReverse.Caption = "Reverse"
        Me.btnReverse.Id = 44
        Me.btnReverse.ImageOptions.SvgImage = CType(resources.GetObject("btnReverse.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReverse.Name = "btnReverse"
        '
        'btnDuplicate
        '
        Me.btnDuplicate.Caption = "Duplicate"
        Me.btnDuplicate.Id = 45
        Me.btnDuplicate.ImageOptions.SvgImage = CType(resources.GetObject("btnDuplicate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDuplicate.Name = "btnDuplicate"
        '
        'btnExportToExcel
        '
        Me.btnExportToExcel.Caption = "Export..."
        Me.btnExportToExcel.Id = 47
        Me.btnExportToExcel.ImageOptions.Image = CType(resources.GetObject("btnExportToExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExportToExcel.ImageOptions.LargeImage = CType(resources.GetObject("btnExportToExcel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblSecured, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.lblPosted), New DevExpress.XtraBars.LinkPersistInfo(Me.lblFiscalPeriod), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRecordInfo, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'lblSecured
        '
        Me.lblSecured.Caption = "Secured"
        Me.lblSecured.Id = 46
        Me.lblSecured.ImageOptions.Image = CType(resources.GetObject("lblSecured.ImageOptions.Image"), System.Drawing.Image)
        Me.lblSecured.ImageOptions.LargeImage = CType(resources.GetObject("lblSecured.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblSecured.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecured.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.lblSecured.ItemAppearance.Normal.Options.UseFont = True
        Me.lblSecured.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblSecured.Name = "lblSecured"
        Me.lblSecured.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.lblSecured.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lblPosted
        '
        Me.lblPosted.Caption = "Draft"
        Me.lblPosted.Id = 23
        Me.lblPosted.ImageOptions.ImageIndex = 0
        Me.lblPosted.Name = "lblPosted"
        Me.lblPosted.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'lblFiscalPeriod
        '
        Me.lblFiscalPeriod.Id = 26
        Me.lblFiscalPeriod.ImageOptions.ImageIndex = 3
        Me.lblFiscalPeriod.Name = "lblFiscalPeriod"
        Me.lblFiscalPeriod.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.lblFiscalPeriod.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnRecordInfo
        '
        Me.btnRecordInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnRecordInfo.Caption = "Info"
        Me.btnRecordInfo.Id = 48
        Me.btnRecordInfo.ImageOptions.SvgImage = CType(resources.GetObject("btnRecordInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRecordInfo.Name = "btnRecordInfo"
        SuperToolTip1.DistanceBetweenItems = 2
        ToolTipTitleItem1.Text = "Record Id:"
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.ImageOptions.ImageToTextDistance = 3
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem1.Text = "Created by:"
        ToolTipItem2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem2.ImageOptions.ImageToTextDistance = 3
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem2.Text = "Modified by:"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnRecordInfo.SuperTip = SuperToolTip1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(943, 39)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 503)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(943, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 464)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(943, 39)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 464)
        '
        'imgVoucher
        '
        Me.imgVoucher.ImageStream = CType(resources.GetObject("imgVoucher.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgVoucher.InsertGalleryImage("boreport_16x16.png", "images/business%20objects/boreport_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/business%20objects/boreport_16x16.png"), 0)
        Me.imgVoucher.Images.SetKeyName(0, "boreport_16x16.png")
        Me.imgVoucher.InsertGalleryImage("apply_16x16.png", "images/actions/apply_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/apply_16x16.png"), 1)
        Me.imgVoucher.Images.SetKeyName(1, "apply_16x16.png")
        Me.imgVoucher.InsertGalleryImage("selectdatamember_16x16.png", "images/data/selectdatamember_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/data/selectdatamember_16x16.png"), 2)
        Me.imgVoucher.Images.SetKeyName(2, "selectdatamember_16x16.png")
        Me.imgVoucher.InsertGalleryImage("switchtimescalesto_16x16.png", "images/scheduling/switchtimescalesto_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/scheduling/switchtimescalesto_16x16.png"), 3)
        Me.imgVoucher.Images.SetKeyName(3, "switchtimescalesto_16x16.png")
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Caption = "Fiscal Period:"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Caption = "NOV / 2015"
        Me.BarStaticItem2.Id = 3
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'lblRecordInfo
        '
        Me.lblRecordInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblRecordInfo.Caption = "Created by:"
        Me.lblRecordInfo.Id = 4
        Me.lblRecordInfo.ImageOptions.Image = CType(resources.GetObject("lblRecordInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.lblRecordInfo.ImageOptions.LargeImage = CType(resources.GetObject("lblRecordInfo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblRecordInfo.Name = "lblRecordInfo"
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "Last modified by Jane Doe on 25, Nov, 2015 02:00 PM"
        Me.BarStaticItem3.Id = 5
        Me.BarStaticItem3.Name = "BarStaticItem3"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Posted on: 05 Nov, 2015 02:30 PM"
        Me.BarButtonItem5.Id = 7
        Me.BarButtonItem5.ImageOptions.ImageIndex = 1
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.Caption = "JOURNAL VOUCHER"
        Me.BarStaticItem4.Id = 12
        Me.BarStaticItem4.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BarStaticItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "JOURNAL VOUCHER"
        Me.BarButtonItem10.Id = 13
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem5.Caption = "JOURNAL VOUCHER"
        Me.BarStaticItem5.Id = 14
        Me.BarStaticItem5.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BarStaticItem5.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem5.Name = "BarStaticItem5"
        '
        'BarStaticItem7
        '
        Me.BarStaticItem7.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.BarStaticItem7.Caption = "16544"
        Me.BarStaticItem7.Id = 16
        Me.BarStaticItem7.Name = "BarStaticItem7"
        '
        'BarStaticItem8
        '
        Me.BarStaticItem8.Caption = "Posted on: 05 Nov, 2015 02:30 PM"
        Me.BarStaticItem8.Id = 17
        Me.BarStaticItem8.Name = "BarStaticItem8"
        '
        'BarStaticItem9
        '
        Me.BarStaticItem9.Border = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BarStaticItem9.Caption = "[Draft]"
        Me.BarStaticItem9.Id = 18
        Me.BarStaticItem9.Name = "BarStaticItem9"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.Id = 19
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "JOURNAL VOUCHER"
        Me.BarHeaderItem1.Id = 20
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarStaticItem6
        '
        Me.BarStaticItem6.Caption = "Posted on: 05 Nov, 2015 02:30 PM"
        Me.BarStaticItem6.Id = 22
        Me.BarStaticItem6.ImageOptions.ImageIndex = 1
        Me.BarStaticItem6.Name = "BarStaticItem6"
        Me.BarStaticItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem11
        '
        Me.BarStaticItem11.Caption = "System Id: 12456"
        Me.BarStaticItem11.Id = 24
        Me.BarStaticItem11.Name = "BarStaticItem11"
        '
        'lblSystemId
        '
        Me.lblSystemId.Caption = "System Id: 12456"
        Me.lblSystemId.Id = 25
        Me.lblSystemId.ImageOptions.ImageIndex = 2
        Me.lblSystemId.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSystemId.ItemAppearance.Normal.Options.UseFont = True
        Me.lblSystemId.Name = "lblSystemId"
        Me.lblSystemId.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSavePost
        '
        Me.btnSavePost.Caption = "Save && Post"
        Me.btnSavePost.Id = 28
        Me.btnSavePost.ImageOptions.Image = CType(resources.GetObject("btnSavePost.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSavePost.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnSavePost.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSavePost.Name = "btnSavePost"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "BarEditItem2"
        Me.BarEditItem2.Edit = Me.RepositoryItemTextEdit2
        Me.BarEditItem2.Id = 35
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Edit = Me.RepositoryItemPictureEdit1
        Me.BarEditItem3.Id = 36
        Me.BarEditItem3.ImageOptions.Image = CType(resources.GetObject("BarEditItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarEditItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarEditItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarEditItem3.Name = "BarEditItem3"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'BarStaticItem10
        '
        Me.BarStaticItem10.Caption = "BarStaticItem10"
        Me.BarStaticItem10.Id = 37
        Me.BarStaticItem10.ImageOptions.Image = CType(resources.GetObject("BarStaticItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarStaticItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarStaticItem10.Name = "BarStaticItem10"
        Me.BarStaticItem10.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipItem3.Text = "asdf"
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.BarStaticItem10.SuperTip = SuperToolTip2
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'grdVhrItem
        '
        Me.grdVhrItem.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdVhrItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdVhrItem.Location = New System.Drawing.Point(0, 0)
        Me.grdVhrItem.MainView = Me.grdView
        Me.grdVhrItem.Name = "grdVhrItem"
        Me.grdVhrItem.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlCurrency, Me.btnDelete, Me.ddlAccountType, Me.txtAmount, Me.txtAccountNo})
        Me.grdVhrItem.Size = New System.Drawing.Size(937, 307)
        Me.grdVhrItem.TabIndex = 0
        Me.grdVhrItem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdView.Appearance.TopNewRow.Options.UseFont = True
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSortNo, Me.colAccountTypeId, Me.colRefName, Me.colDescription, Me.colCurrencyId, Me.colLCRateTrns, Me.colDebit, Me.colCredit, Me.colLCDebit, Me.colLCCredit, Me.colDocNo, Me.colGLAccountNo})
        Me.grdView.GridControl = Me.grdVhrItem
        Me.grdView.IndicatorWidth = 30
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.KeepFocusedRowOnUpdate = False
        Me.grdView.OptionsCustomization.AllowSort = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colSortNo
        '
        Me.colSortNo.Caption = "SortNo"
        Me.colSortNo.FieldName = "SortNo"
        Me.colSortNo.Name = "colSortNo"
        Me.colSortNo.OptionsColumn.AllowEdit = False
        '
        'colAccountTypeId
        '
        Me.colAccountTypeId.Caption = "Type"
        Me.colAccountTypeId.ColumnEdit = Me.ddlAccountType
        Me.colAccountTypeId.FieldName = "AccountTypeId"
        Me.colAccountTypeId.Name = "colAccountTypeId"
        Me.colAccountTypeId.OptionsColumn.FixedWidth = True
        Me.colAccountTypeId.Visible = True
        Me.colAccountTypeId.VisibleIndex = 0
        Me.colAccountTypeId.Width = 90
        '
        'ddlAccountType
        '
        Me.ddlAccountType.AutoHeight = False
        Me.ddlAccountType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAccountType.Name = "ddlAccountType"
        '
        'colRefName
        '
        Me.colRefName.Caption = "Account Name"
        Me.colRefName.ColumnEdit = Me.txtAccountNo
        Me.colRefName.FieldName = "AccountName"
        Me.colRefName.Name = "colRefName"
        Me.colRefName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "AccountName", "{0}")})
        Me.colRefName.Visible = True
        Me.colRefName.VisibleIndex = 1
        Me.colRefName.Width = 80
        '
        'txtAccountNo
        '
        Me.txtAccountNo.AutoHeight = False
        Me.txtAccountNo.Name = "txtAccountNo"
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 3
        Me.colDescription.Width = 167
        '
        'colCurrencyId
        '
        Me.colCurrencyId.Caption = "Cur"
        Me.colCurrencyId.ColumnEdit = Me.ddlCurrency
        Me.colCurrencyId.FieldName = "CurrencyId"
        Me.colCurrencyId.Name = "colCurrencyId"
        Me.colCurrencyId.OptionsColumn.FixedWidth = True
        Me.colCurrencyId.Visible = True
        Me.colCurrencyId.VisibleIndex = 7
        Me.colCurrencyId.Width = 40
        '
        'ddlCurrency
        '
        Me.ddlCurrency.AutoHeight = False
        Me.ddlCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Product")})
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.NullText = ""
        Me.ddlCurrency.ShowHeader = False
        '
        'colLCRateTrns
        '
        Me.colLCRateTrns.Caption = "Rate"
        Me.colLCRateTrns.FieldName = "LCRateTrns"
        Me.colLCRateTrns.Name = "colLCRateTrns"
        Me.colLCRateTrns.OptionsColumn.FixedWidth = True
        Me.colLCRateTrns.Visible = True
        Me.colLCRateTrns.VisibleIndex = 8
        Me.colLCRateTrns.Width = 70
        '
        'colDebit
        '
        Me.colDebit.Caption = "Debit"
        Me.colDebit.ColumnEdit = Me.txtAmount
        Me.colDebit.FieldName = "Debit"
        Me.colDebit.Name = "colDebit"
        Me.colDebit.OptionsColumn.FixedWidth = True
        Me.colDebit.Visible = True
        Me.colDebit.VisibleIndex = 5
        Me.colDebit.Width = 80
        '
        'txtAmount
        '
        Me.txtAmount.AutoHeight = False
        Me.txtAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Name = "txtAmount"
        '
        'colCredit
        '
        Me.colCredit.Caption = "Credit"
        Me.colCredit.ColumnEdit = Me.txtAmount
        Me.colCredit.FieldName = "Credit"
        Me.colCredit.Name = "colCredit"
        Me.colCredit.OptionsColumn.FixedWidth = True
        Me.colCredit.Visible = True
        Me.colCredit.VisibleIndex = 6
        Me.colCredit.Width = 80
        '
        'colLCDebit
        '
        Me.colLCDebit.Caption = "Debit (KWD)"
        Me.colLCDebit.ColumnEdit = Me.txtAmount
        Me.colLCDebit.FieldName = "LCDebit"
        Me.colLCDebit.Name = "colLCDebit"
        Me.colLCDebit.OptionsColumn.FixedWidth = True
        Me.colLCDebit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LCDebit", "SUM={0:0.##}")})
        Me.colLCDebit.Visible = True
        Me.colLCDebit.VisibleIndex = 9
        '
        'colLCCredit
        '
        Me.colLCCredit.Caption = "Credit (KWD)"
        Me.colLCCredit.ColumnEdit = Me.txtAmount
        Me.colLCCredit.FieldName = "LCCredit"
        Me.colLCCredit.Name = "colLCCredit"
        Me.colLCCredit.OptionsColumn.FixedWidth = True
        Me.colLCCredit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LCCredit", "SUM={0:0.##}")})
        Me.colLCCredit.Visible = True
        Me.colLCCredit.VisibleIndex = 10
        '
        'colDocNo
        '
        Me.colDocNo.Caption = "Ref."
        Me.colDocNo.FieldName = "DocNo"
        Me.colDocNo.Name = "colDocNo"
        Me.colDocNo.Visible = True
        Me.colDocNo.VisibleIndex = 4
        Me.colDocNo.Width = 68
        '
        'colGLAccountNo
        '
        Me.colGLAccountNo.Caption = "G.L Account"
        Me.colGLAccountNo.FieldName = "GLAccountNameFull"
        Me.colGLAccountNo.Name = "colGLAccountNo"
        Me.colGLAccountNo.OptionsColumn.AllowEdit = False
        Me.colGLAccountNo.Visible = True
        Me.colGLAccountNo.VisibleIndex = 2
        Me.colGLAccountNo.Width = 80
        '
        'btnDelete
        '
        Me.btnDelete.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.btnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Delete", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ddlVhrType
        '
        Me.ddlVhrType.Location = New System.Drawing.Point(61, 53)
        Me.ddlVhrType.Name = "ddlVhrType"
        Me.ddlVhrType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlVhrType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlVhrType.Properties.NullText = ""
        Me.ddlVhrType.Properties.ShowHeader = False
        Me.ddlVhrType.Size = New System.Drawing.Size(180, 20)
        Me.ddlVhrType.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(7, 57)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 31
        Me.lblType.Text = "Type:"
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(254, 57)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(27, 13)
        Me.lblNote.TabIndex = 34
        Me.lblNote.Text = "Note:"
        '
        'lblDebit
        '
        Me.lblDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDebit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDebit.Location = New System.Drawing.Point(737, 444)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(47, 13)
        Me.lblDebit.TabIndex = 35
        Me.lblDebit.Text = "Debit:"
        '
        'lblCredit
        '
        Me.lblCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCredit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCredit.Location = New System.Drawing.Point(737, 463)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(47, 13)
        Me.lblCredit.TabIndex = 37
        Me.lblCredit.Text = "Credit:"
        '
        'lblBalance
        '
        Me.lblBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBalance.Location = New System.Drawing.Point(737, 483)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(47, 13)
        Me.lblBalance.TabIndex = 39
        Me.lblBalance.Text = "Balance:"
        '
        'lblAccountName
        '
        Me.lblAccountName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAccountName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAccountName.Location = New System.Drawing.Point(6, 450)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(81, 13)
        Me.lblAccountName.TabIndex = 43
        Me.lblAccountName.Text = "Account Name:"
        '
        'txtAccountName
        '
        Me.txtAccountName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAccountName.Location = New System.Drawing.Point(106, 446)
        Me.txtAccountName.MenuManager = Me.BarManager1
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Properties.ReadOnly = True
        Me.txtAccountName.Size = New System.Drawing.Size(525, 20)
        Me.txtAccountName.TabIndex = 44
        '
        'lblVhrNo
        '
        Me.lblVhrNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVhrNo.Location = New System.Drawing.Point(734, 57)
        Me.lblVhrNo.Name = "lblVhrNo"
        Me.lblVhrNo.Size = New System.Drawing.Size(27, 13)
        Me.lblVhrNo.TabIndex = 50
        Me.lblVhrNo.Text = "GL #:"
        '
        'txtVhrNo
        '
        Me.txtVhrNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVhrNo.Location = New System.Drawing.Point(790, 53)
        Me.txtVhrNo.MenuManager = Me.BarManager1
        Me.txtVhrNo.Name = "txtVhrNo"
        Me.txtVhrNo.Properties.ReadOnly = True
        Me.txtVhrNo.Size = New System.Drawing.Size(147, 20)
        Me.txtVhrNo.TabIndex = 3
        '
        'lblCry1
        '
        Me.lblCry1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCry1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCry1.Appearance.Options.UseFont = True
        Me.lblCry1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCry1.Location = New System.Drawing.Point(908, 443)
        Me.lblCry1.Name = "lblCry1"
        Me.lblCry1.Size = New System.Drawing.Size(29, 13)
        Me.lblCry1.TabIndex = 55
        Me.lblCry1.Text = "KWD"
        '
        'lblCry2
        '
        Me.lblCry2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCry2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCry2.Appearance.Options.UseFont = True
        Me.lblCry2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCry2.Location = New System.Drawing.Point(908, 463)
        Me.lblCry2.Name = "lblCry2"
        Me.lblCry2.Size = New System.Drawing.Size(29, 13)
        Me.lblCry2.TabIndex = 56
        Me.lblCry2.Text = "KWD"
        '
        'lblCry3
        '
        Me.lblCry3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCry3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCry3.Appearance.Options.UseFont = True
        Me.lblCry3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCry3.Location = New System.Drawing.Point(908, 482)
        Me.lblCry3.Name = "lblCry3"
        Me.lblCry3.Size = New System.Drawing.Size(29, 13)
        Me.lblCry3.TabIndex = 57
        Me.lblCry3.Text = "KWD"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 105)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabLines
        Me.XtraTabControl1.Size = New System.Drawing.Size(943, 335)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabLines, Me.tabDocuments})
        '
        'tabLines
        '
        Me.tabLines.Controls.Add(Me.grdVhrItem)
        Me.tabLines.Name = "tabLines"
        Me.tabLines.Size = New System.Drawing.Size(937, 307)
        Me.tabLines.Text = "Lines"
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(937, 307)
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1._CompanyId = -1
        Me.DocumentsCtrl1.DMSDocumentId = ""
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.DocumentsReadOnly = False
        Me.DocumentsCtrl1.FolderId = -1
        Me.DocumentsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentsCtrl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "fnVoucher"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(937, 307)
        Me.DocumentsCtrl1.TabIndex = 0
        '
        'txtSourceNo
        '
        Me.txtSourceNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSourceNo.Location = New System.Drawing.Point(106, 472)
        Me.txtSourceNo.MenuManager = Me.BarManager1
        Me.txtSourceNo.Name = "txtSourceNo"
        Me.txtSourceNo.Properties.ReadOnly = True
        Me.txtSourceNo.Size = New System.Drawing.Size(146, 20)
        Me.txtSourceNo.TabIndex = 4
        '
        'lblSource
        '
        Me.lblSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSource.Location = New System.Drawing.Point(7, 475)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(48, 13)
        Me.lblSource.TabIndex = 62
        Me.lblSource.Text = "Source #:"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(287, 53)
        Me.txtNote.MenuManager = Me.BarManager1
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(411, 46)
        Me.txtNote.TabIndex = 2
        '
        'chkIsSecured
        '
        Me.chkIsSecured.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIsSecured.Location = New System.Drawing.Point(790, 80)
        Me.chkIsSecured.MenuManager = Me.BarManager1
        Me.chkIsSecured.Name = "chkIsSecured"
        Me.chkIsSecured.Properties.Caption = "Secured"
        Me.chkIsSecured.Size = New System.Drawing.Size(75, 19)
        Me.chkIsSecured.TabIndex = 67
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(273, 475)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl1.TabIndex = 72
        Me.LabelControl1.Text = "Source Date:"
        '
        'dtpSourceDate
        '
        Me.dtpSourceDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpSourceDate.EditValue = Nothing
        Me.dtpSourceDate.Location = New System.Drawing.Point(342, 472)
        Me.dtpSourceDate.Name = "dtpSourceDate"
        Me.dtpSourceDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpSourceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSourceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSourceDate.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpSourceDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpSourceDate.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpSourceDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpSourceDate.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpSourceDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpSourceDate.TabIndex = 73
        '
        'txtDebit
        '
        Me.txtDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDebit.EditValue = New Decimal(New Integer() {987654123, 0, 0, 196608})
        Me.txtDebit.Location = New System.Drawing.Point(789, 440)
        Me.txtDebit.MenuManager = Me.BarManager1
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDebit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDebit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDebit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtDebit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtDebit.Properties.ReadOnly = True
        Me.txtDebit.Size = New System.Drawing.Size(117, 20)
        Me.txtDebit.TabIndex = 40
        '
        'txtCredit
        '
        Me.txtCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCredit.EditValue = New Decimal(New Integer() {987654123, 0, 0, 196608})
        Me.txtCredit.Location = New System.Drawing.Point(789, 459)
        Me.txtCredit.MenuManager = Me.BarManager1
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtCredit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtCredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtCredit.Properties.ReadOnly = True
        Me.txtCredit.Size = New System.Drawing.Size(117, 20)
        Me.txtCredit.TabIndex = 41
        '
        'txtBalance
        '
        Me.txtBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalance.Location = New System.Drawing.Point(789, 479)
        Me.txtBalance.MenuManager = Me.BarManager1
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBalance.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtBalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtBalance.Properties.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(117, 20)
        Me.txtBalance.TabIndex = 42
        '
        'VoucherFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 530)
        Me.Controls.Add(Me.dtpSourceDate)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.chkIsSecured)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.txtSourceNo)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.lblCry3)
        Me.Controls.Add(Me.lblCry2)
        Me.Controls.Add(Me.lblCry1)
        Me.Controls.Add(Me.lblVhrNo)
        Me.Controls.Add(Me.txtVhrNo)
        Me.Controls.Add(Me.txtAccountName)
        Me.Controls.Add(Me.lblAccountName)
        Me.Controls.Add(Me.lblBalance)
        Me.Controls.Add(Me.lblCredit)
        Me.Controls.Add(Me.lblDebit)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.ddlVhrType)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpVhrDate)
        Me.Controls.Add(Me.txtDebit)
        Me.Controls.Add(Me.txtCredit)
        Me.Controls.Add(Me.txtBalance)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "VoucherFrm"
        Me.Text = "Voucher"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVhrDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVhrDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVhrItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAccountType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlVhrType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVhrNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabLines.ResumeLayout(False)
        Me.tabDocuments.ResumeLayout(False)
        CType(Me.txtSourceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSourceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSourceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDebit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
