<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailsBarCtl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailsBarCtl))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveClose = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFirst = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrev = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLast = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClose = New DevExpress.XtraBars.BarButtonItem()
        Me.btnActions = New DevExpress.XtraBars.BarSubItem()
        Me.btnPost = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUnPost = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelTrans = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuplicate = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.lblDeletedRecord = New DevExpress.XtraBars.BarStaticItem()
        Me.btnRecordInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.lblPosted = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imgList = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.SvgImageBox1 = New DevExpress.XtraEditors.SvgImageBox()
        Me.lblMsg = New DevExpress.XtraEditors.LabelControl()
        Me.pnlMessage = New DevExpress.XtraEditors.PanelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel1.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.imgList
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnSave, Me.btnSaveClose, Me.btnClose, Me.btnRecordInfo, Me.btnFirst, Me.btnPrev, Me.btnNext, Me.btnLast, Me.btnSaveNew, Me.btnPost, Me.btnPrint, Me.btnPreview, Me.lblPosted, Me.btnDuplicate, Me.btnActions, Me.btnUnPost, Me.btnCancelTrans, Me.lblDeletedRecord})
        Me.BarManager1.MaxItemId = 23
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Menu Bar"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSaveClose, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSaveNew), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFirst, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrev), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNext), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLast), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPreview), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnClose, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnActions, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Menu bar"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.Id = 0
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSaveClose
        '
        Me.btnSaveClose.Caption = "Save && Close"
        Me.btnSaveClose.Id = 1
        Me.btnSaveClose.ImageOptions.SvgImage = CType(resources.GetObject("btnSaveClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSaveClose.Name = "btnSaveClose"
        Me.btnSaveClose.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSaveNew
        '
        Me.btnSaveNew.Caption = "SaveNew"
        Me.btnSaveNew.Id = 12
        Me.btnSaveNew.ImageOptions.SvgImage = CType(resources.GetObject("btnSaveNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSaveNew.Name = "btnSaveNew"
        Me.btnSaveNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnFirst
        '
        Me.btnFirst.Caption = "First"
        Me.btnFirst.Id = 8
        Me.btnFirst.ImageOptions.SvgImage = CType(resources.GetObject("btnFirst.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFirst.Name = "btnFirst"
        '
        'btnPrev
        '
        Me.btnPrev.Caption = "Prev"
        Me.btnPrev.Id = 9
        Me.btnPrev.ImageOptions.SvgImage = CType(resources.GetObject("btnPrev.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrev.Name = "btnPrev"
        '
        'btnNext
        '
        Me.btnNext.Caption = "Next"
        Me.btnNext.Id = 10
        Me.btnNext.ImageOptions.SvgImage = CType(resources.GetObject("btnNext.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNext.Name = "btnNext"
        '
        'btnLast
        '
        Me.btnLast.Caption = "Last"
        Me.btnLast.Id = 11
        Me.btnLast.ImageOptions.SvgImage = CType(resources.GetObject("btnLast.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLast.Name = "btnLast"
        '
        'btnPrint
        '
        Me.btnPrint.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Enabled = False
        Me.btnPrint.Id = 14
        Me.btnPrint.ImageOptions.SvgImage = CType(resources.GetObject("btnPrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnPreview
        '
        Me.btnPreview.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.btnPreview.Caption = "Preview"
        Me.btnPreview.Enabled = False
        Me.btnPreview.Id = 15
        Me.btnPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnPreview.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnClose
        '
        Me.btnClose.Caption = "Close"
        Me.btnClose.Id = 2
        Me.btnClose.ImageOptions.SvgImage = CType(resources.GetObject("btnClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnClose.Name = "btnClose"
        '
        'btnActions
        '
        Me.btnActions.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnActions.Caption = "Actions"
        Me.btnActions.Id = 19
        Me.btnActions.ImageOptions.SvgImage = CType(resources.GetObject("btnActions.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPost, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUnPost), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCancelTrans), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDuplicate, True)})
        Me.btnActions.Name = "btnActions"
        Me.btnActions.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnPost
        '
        Me.btnPost.Caption = "Post"
        Me.btnPost.Id = 13
        Me.btnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnUnPost
        '
        Me.btnUnPost.Caption = "Un-Post"
        Me.btnUnPost.Id = 20
        Me.btnUnPost.Name = "btnUnPost"
        Me.btnUnPost.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnCancelTrans
        '
        Me.btnCancelTrans.Caption = "Cancel"
        Me.btnCancelTrans.Id = 21
        Me.btnCancelTrans.ImageOptions.SvgImage = CType(resources.GetObject("btnCancelTrans.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancelTrans.Name = "btnCancelTrans"
        Me.btnCancelTrans.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnDuplicate
        '
        Me.btnDuplicate.Caption = "Duplicate"
        Me.btnDuplicate.Id = 18
        Me.btnDuplicate.ImageOptions.SvgImage = CType(resources.GetObject("btnDuplicate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status Bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblDeletedRecord, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRecordInfo), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblPosted, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'lblDeletedRecord
        '
        Me.lblDeletedRecord.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblDeletedRecord.Caption = "Deleted Record"
        Me.lblDeletedRecord.Id = 22
        Me.lblDeletedRecord.ImageOptions.SvgImage = CType(resources.GetObject("lblDeletedRecord.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lblDeletedRecord.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.lblDeletedRecord.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblDeletedRecord.Name = "lblDeletedRecord"
        Me.lblDeletedRecord.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.lblDeletedRecord.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnRecordInfo
        '
        Me.btnRecordInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnRecordInfo.Caption = "Info"
        Me.btnRecordInfo.Id = 7
        Me.btnRecordInfo.ImageOptions.SvgImage = CType(resources.GetObject("btnRecordInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRecordInfo.Name = "btnRecordInfo"
        Me.btnRecordInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        SuperToolTip1.DistanceBetweenItems = 2
        ToolTipTitleItem3.Text = "Record Id:"
        ToolTipItem4.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem4.ImageOptions.ImageToTextDistance = 3
        ToolTipItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem4.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem4.Text = "<b>Created by:</b>"
        ToolTipItem5.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem5.ImageOptions.ImageToTextDistance = 3
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem5.Text = "<b>Modified by:</b>"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem4)
        SuperToolTip1.Items.Add(ToolTipItem5)
        Me.btnRecordInfo.SuperTip = SuperToolTip1
        '
        'lblPosted
        '
        Me.lblPosted.Caption = "Draft"
        Me.lblPosted.Id = 17
        Me.lblPosted.ImageOptions.ImageIndex = 0
        Me.lblPosted.ImageOptions.SvgImage = CType(resources.GetObject("lblPosted.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lblPosted.Name = "lblPosted"
        Me.lblPosted.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.lblPosted.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(727, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 407)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(727, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 376)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(727, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 376)
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgList.InsertGalleryImage("boreport_16x16.png", "images/business%20objects/boreport_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/business%20objects/boreport_16x16.png"), 0)
        Me.imgList.Images.SetKeyName(0, "boreport_16x16.png")
        Me.imgList.InsertGalleryImage("apply_16x16.png", "images/actions/apply_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/apply_16x16.png"), 1)
        Me.imgList.Images.SetKeyName(1, "apply_16x16.png")
        Me.imgList.InsertGalleryImage("delete_16x16.png", "images/edit/delete_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/edit/delete_16x16.png"), 2)
        Me.imgList.Images.SetKeyName(2, "delete_16x16.png")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(48, 376)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(10, 11)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Controls.Add(Me.FlyoutPanelControl1)
        Me.FlyoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
        Me.FlyoutPanel1.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.Slide
        Me.FlyoutPanel1.Options.CloseOnOuterClick = True
        Me.FlyoutPanel1.OptionsButtonPanel.ButtonPanelHeight = 50
        Me.FlyoutPanel1.OptionsButtonPanel.ButtonPanelLocation = DevExpress.Utils.FlyoutPanelButtonPanelLocation.Bottom
        Me.FlyoutPanel1.OwnerControl = Me.pnlMessage
        Me.FlyoutPanel1.Size = New System.Drawing.Size(202, 38)
        Me.FlyoutPanel1.TabIndex = 30
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.FlyoutPanelControl1.Appearance.Options.UseBackColor = True
        Me.FlyoutPanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FlyoutPanelControl1.Controls.Add(Me.SvgImageBox1)
        Me.FlyoutPanelControl1.Controls.Add(Me.lblMsg)
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(202, 38)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'SvgImageBox1
        '
        Me.SvgImageBox1.BackColor = System.Drawing.Color.Transparent
        Me.SvgImageBox1.ItemAppearance.Normal.FillColor = System.Drawing.Color.White
        Me.SvgImageBox1.Location = New System.Drawing.Point(7, 5)
        Me.SvgImageBox1.Name = "SvgImageBox1"
        Me.SvgImageBox1.Size = New System.Drawing.Size(22, 28)
        Me.SvgImageBox1.SizeMode = DevExpress.XtraEditors.SvgImageSizeMode.Squeeze
        Me.SvgImageBox1.SvgImage = CType(resources.GetObject("SvgImageBox1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SvgImageBox1.TabIndex = 1
        Me.SvgImageBox1.Text = "SvgImageBox1"
        '
        'lblMsg
        '
        Me.lblMsg.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMsg.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblMsg.Appearance.Options.UseFont = True
        Me.lblMsg.Appearance.Options.UseForeColor = True
        Me.lblMsg.Location = New System.Drawing.Point(34, 12)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(148, 16)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "Data save successfully"
        '
        'pnlMessage
        '
        Me.pnlMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMessage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMessage.Controls.Add(Me.FlyoutPanel1)
        Me.pnlMessage.Location = New System.Drawing.Point(515, 357)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(209, 44)
        Me.pnlMessage.TabIndex = 35
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'DetailsBarCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "DetailsBarCtl"
        Me.Size = New System.Drawing.Size(727, 434)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel1.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        Me.FlyoutPanelControl1.PerformLayout()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMessage.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSaveClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRecordInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFirst As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLast As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSaveNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imgList As DevExpress.Utils.ImageCollection
    Friend WithEvents lblPosted As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnDuplicate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnActions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnUnPost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancelTrans As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblDeletedRecord As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents SvgImageBox1 As DevExpress.XtraEditors.SvgImageBox
    Friend WithEvents lblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlMessage As DevExpress.XtraEditors.PanelControl
End Class
