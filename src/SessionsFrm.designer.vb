<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SessionsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SessionsFrm))
        Me.grdDBSessions = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colIsLoggedIn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.imgIsLoggedIn = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colUserId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAllowMultiSession = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTicketNo1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobileNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSessionStart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDefaultRoleName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLicenseTypeNane = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlLicenseType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colVersionNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSuspended = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblRecords = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKill = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarToggleSwitchItem1 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarToggleSwitchItem2 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.tab = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDB = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCached = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCachedSessions = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCached = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSessionId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserId2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyId2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTicketNo2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colIdNo = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdDBSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgIsLoggedIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLicenseType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.tabDB.SuspendLayout()
        Me.tabCached.SuspendLayout()
        CType(Me.grdCachedSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCached, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDBSessions
        '
        Me.grdDBSessions.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDBSessions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDBSessions.Location = New System.Drawing.Point(0, 0)
        Me.grdDBSessions.MainView = Me.grdView
        Me.grdDBSessions.Name = "grdDBSessions"
        Me.grdDBSessions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.imgIsLoggedIn, Me.ddlLicenseType})
        Me.grdDBSessions.Size = New System.Drawing.Size(871, 301)
        Me.grdDBSessions.TabIndex = 6
        Me.grdDBSessions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIsLoggedIn, Me.colUserId, Me.colDisplayName, Me.colEmail, Me.colAllowMultiSession, Me.colTicketNo1, Me.colMobileNo, Me.colPhoneNo, Me.colSessionStart, Me.colLastAction, Me.colCompanyName, Me.colDefaultRoleName, Me.colLicenseTypeNane, Me.colVersionNo, Me.colIsSuspended, Me.colIdNo})
        Me.grdView.CustomizationFormBounds = New System.Drawing.Rectangle(612, 550, 210, 172)
        Me.grdView.GridControl = Me.grdDBSessions
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsView.AllowHtmlDrawHeaders = True
        '
        'colIsLoggedIn
        '
        Me.colIsLoggedIn.Caption = " "
        Me.colIsLoggedIn.ColumnEdit = Me.imgIsLoggedIn
        Me.colIsLoggedIn.FieldName = "IsLoggedIn"
        Me.colIsLoggedIn.Name = "colIsLoggedIn"
        Me.colIsLoggedIn.Visible = True
        Me.colIsLoggedIn.VisibleIndex = 1
        Me.colIsLoggedIn.Width = 20
        '
        'imgIsLoggedIn
        '
        Me.imgIsLoggedIn.AutoHeight = False
        Me.imgIsLoggedIn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.imgIsLoggedIn.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0)})
        Me.imgIsLoggedIn.Name = "imgIsLoggedIn"
        Me.imgIsLoggedIn.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("enableclustering_16x16.png", "images/maps/enableclustering_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/maps/enableclustering_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "enableclustering_16x16.png")
        '
        'colUserId
        '
        Me.colUserId.Caption = "Id"
        Me.colUserId.FieldName = "UserId"
        Me.colUserId.Name = "colUserId"
        Me.colUserId.Width = 61
        '
        'colDisplayName
        '
        Me.colDisplayName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDisplayName.AppearanceCell.Options.UseFont = True
        Me.colDisplayName.Caption = "User Name"
        Me.colDisplayName.FieldName = "DisplayName"
        Me.colDisplayName.Name = "colDisplayName"
        Me.colDisplayName.Visible = True
        Me.colDisplayName.VisibleIndex = 2
        Me.colDisplayName.Width = 112
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 4
        Me.colEmail.Width = 66
        '
        'colAllowMultiSession
        '
        Me.colAllowMultiSession.Caption = "Multi Session"
        Me.colAllowMultiSession.FieldName = "AllowMultiSession"
        Me.colAllowMultiSession.Name = "colAllowMultiSession"
        Me.colAllowMultiSession.Visible = True
        Me.colAllowMultiSession.VisibleIndex = 7
        Me.colAllowMultiSession.Width = 55
        '
        'colTicketNo1
        '
        Me.colTicketNo1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTicketNo1.AppearanceCell.Options.UseFont = True
        Me.colTicketNo1.AppearanceCell.Options.UseTextOptions = True
        Me.colTicketNo1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTicketNo1.Caption = "Ticket No."
        Me.colTicketNo1.FieldName = "TicketNo"
        Me.colTicketNo1.Name = "colTicketNo1"
        Me.colTicketNo1.Visible = True
        Me.colTicketNo1.VisibleIndex = 3
        Me.colTicketNo1.Width = 55
        '
        'colMobileNo
        '
        Me.colMobileNo.Caption = "Mobile #"
        Me.colMobileNo.FieldName = "MobileNo"
        Me.colMobileNo.Name = "colMobileNo"
        Me.colMobileNo.Visible = True
        Me.colMobileNo.VisibleIndex = 9
        Me.colMobileNo.Width = 48
        '
        'colPhoneNo
        '
        Me.colPhoneNo.Caption = "Phone #"
        Me.colPhoneNo.FieldName = "PhoneNo"
        Me.colPhoneNo.Name = "colPhoneNo"
        Me.colPhoneNo.Visible = True
        Me.colPhoneNo.VisibleIndex = 10
        Me.colPhoneNo.Width = 51
        '
        'colSessionStart
        '
        Me.colSessionStart.Caption = "Started"
        Me.colSessionStart.FieldName = "SessionStart"
        Me.colSessionStart.Name = "colSessionStart"
        Me.colSessionStart.Visible = True
        Me.colSessionStart.VisibleIndex = 11
        Me.colSessionStart.Width = 74
        '
        'colLastAction
        '
        Me.colLastAction.Caption = "Last Action"
        Me.colLastAction.FieldName = "LastAction"
        Me.colLastAction.Name = "colLastAction"
        Me.colLastAction.Visible = True
        Me.colLastAction.VisibleIndex = 12
        Me.colLastAction.Width = 87
        '
        'colCompanyName
        '
        Me.colCompanyName.Caption = "Company"
        Me.colCompanyName.FieldName = "CompanyName"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.Visible = True
        Me.colCompanyName.VisibleIndex = 5
        '
        'colDefaultRoleName
        '
        Me.colDefaultRoleName.Caption = "Default Role"
        Me.colDefaultRoleName.FieldName = "DefaultRoleName"
        Me.colDefaultRoleName.Name = "colDefaultRoleName"
        Me.colDefaultRoleName.Visible = True
        Me.colDefaultRoleName.VisibleIndex = 6
        Me.colDefaultRoleName.Width = 81
        '
        'colLicenseTypeNane
        '
        Me.colLicenseTypeNane.Caption = "License"
        Me.colLicenseTypeNane.ColumnEdit = Me.ddlLicenseType
        Me.colLicenseTypeNane.FieldName = "LicenseTypeId"
        Me.colLicenseTypeNane.Name = "colLicenseTypeNane"
        Me.colLicenseTypeNane.Visible = True
        Me.colLicenseTypeNane.VisibleIndex = 14
        Me.colLicenseTypeNane.Width = 48
        '
        'ddlLicenseType
        '
        Me.ddlLicenseType.AutoHeight = False
        Me.ddlLicenseType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLicenseType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlLicenseType.Name = "ddlLicenseType"
        Me.ddlLicenseType.NullText = ""
        Me.ddlLicenseType.ShowFooter = False
        Me.ddlLicenseType.ShowHeader = False
        Me.ddlLicenseType.ShowLines = False
        '
        'colVersionNo
        '
        Me.colVersionNo.Caption = "Version"
        Me.colVersionNo.FieldName = "VersionNo"
        Me.colVersionNo.Name = "colVersionNo"
        Me.colVersionNo.Visible = True
        Me.colVersionNo.VisibleIndex = 15
        Me.colVersionNo.Width = 60
        '
        'colIsSuspended
        '
        Me.colIsSuspended.Caption = "Suspended"
        Me.colIsSuspended.FieldName = "IsSuspended"
        Me.colIsSuspended.Name = "colIsSuspended"
        Me.colIsSuspended.Visible = True
        Me.colIsSuspended.VisibleIndex = 13
        Me.colIsSuspended.Width = 67
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblRecords, Me.btnKill, Me.BarCheckItem1, Me.BarToggleSwitchItem1, Me.BarCheckItem2, Me.BarCheckItem3, Me.btnHistory, Me.BarToggleSwitchItem2, Me.btnRefresh, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 10
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblRecords)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'lblRecords
        '
        Me.lblRecords.Caption = "0 record(s) found"
        Me.lblRecords.Id = 0
        Me.lblRecords.Name = "lblRecords"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 4"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHistory, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, False, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKill, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 4"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Id = 8
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnHistory
        '
        Me.btnHistory.Caption = "History"
        Me.btnHistory.Id = 6
        Me.btnHistory.ImageOptions.SvgImage = CType(resources.GetObject("btnHistory.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnHistory.Name = "btnHistory"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Send message"
        Me.BarButtonItem2.Id = 9
        Me.BarButtonItem2.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnKill
        '
        Me.btnKill.Caption = "Kill"
        Me.btnKill.Id = 1
        Me.btnKill.ImageOptions.SvgImage = CType(resources.GetObject("btnKill.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnKill.Name = "btnKill"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(877, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 360)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(877, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 329)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(877, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 329)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Show All"
        Me.BarCheckItem1.Id = 2
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarToggleSwitchItem1
        '
        Me.BarToggleSwitchItem1.Caption = "Show Active"
        Me.BarToggleSwitchItem1.Id = 3
        Me.BarToggleSwitchItem1.Name = "BarToggleSwitchItem1"
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.BindableChecked = True
        Me.BarCheckItem2.Caption = "Show Active"
        Me.BarCheckItem2.Checked = True
        Me.BarCheckItem2.Id = 4
        Me.BarCheckItem2.ImageOptions.Image = CType(resources.GetObject("BarCheckItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.Caption = "Show All"
        Me.BarCheckItem3.Id = 5
        Me.BarCheckItem3.Name = "BarCheckItem3"
        '
        'BarToggleSwitchItem2
        '
        Me.BarToggleSwitchItem2.Caption = "Show All Users"
        Me.BarToggleSwitchItem2.Id = 7
        Me.BarToggleSwitchItem2.ImageOptions.Image = CType(resources.GetObject("BarToggleSwitchItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarToggleSwitchItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarToggleSwitchItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarToggleSwitchItem2.Name = "BarToggleSwitchItem2"
        '
        'tab
        '
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Location = New System.Drawing.Point(0, 31)
        Me.tab.Name = "tab"
        Me.tab.SelectedTabPage = Me.tabDB
        Me.tab.Size = New System.Drawing.Size(877, 329)
        Me.tab.TabIndex = 11
        Me.tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDB, Me.tabCached})
        '
        'tabDB
        '
        Me.tabDB.Controls.Add(Me.grdDBSessions)
        Me.tabDB.Name = "tabDB"
        Me.tabDB.Size = New System.Drawing.Size(871, 301)
        Me.tabDB.Text = "Database Sessions"
        '
        'tabCached
        '
        Me.tabCached.Controls.Add(Me.grdCachedSessions)
        Me.tabCached.Name = "tabCached"
        Me.tabCached.Size = New System.Drawing.Size(871, 301)
        Me.tabCached.Text = "Cached Sessions"
        '
        'grdCachedSessions
        '
        Me.grdCachedSessions.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCachedSessions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCachedSessions.Location = New System.Drawing.Point(0, 0)
        Me.grdCachedSessions.MainView = Me.grdViewCached
        Me.grdCachedSessions.Name = "grdCachedSessions"
        Me.grdCachedSessions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemLookUpEdit1})
        Me.grdCachedSessions.Size = New System.Drawing.Size(871, 301)
        Me.grdCachedSessions.TabIndex = 7
        Me.grdCachedSessions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCached})
        '
        'grdViewCached
        '
        Me.grdViewCached.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSessionId, Me.colUserId2, Me.colCompanyId2, Me.colTicketNo2})
        Me.grdViewCached.CustomizationFormBounds = New System.Drawing.Rectangle(612, 550, 210, 172)
        Me.grdViewCached.GridControl = Me.grdCachedSessions
        Me.grdViewCached.Name = "grdViewCached"
        Me.grdViewCached.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewCached.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewCached.OptionsBehavior.Editable = False
        Me.grdViewCached.OptionsDetail.EnableMasterViewMode = False
        Me.grdViewCached.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.grdViewCached.OptionsSelection.MultiSelect = True
        Me.grdViewCached.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdViewCached.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdViewCached.OptionsView.AllowHtmlDrawHeaders = True
        '
        'colSessionId
        '
        Me.colSessionId.Caption = "Session Id"
        Me.colSessionId.FieldName = "SessionId"
        Me.colSessionId.Name = "colSessionId"
        Me.colSessionId.Visible = True
        Me.colSessionId.VisibleIndex = 4
        '
        'colUserId2
        '
        Me.colUserId2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colUserId2.AppearanceCell.Options.UseFont = True
        Me.colUserId2.Caption = "User Id"
        Me.colUserId2.FieldName = "UserId"
        Me.colUserId2.Name = "colUserId2"
        Me.colUserId2.Visible = True
        Me.colUserId2.VisibleIndex = 1
        '
        'colCompanyId2
        '
        Me.colCompanyId2.Caption = "Company Id"
        Me.colCompanyId2.FieldName = "CompanyId"
        Me.colCompanyId2.Name = "colCompanyId2"
        Me.colCompanyId2.Visible = True
        Me.colCompanyId2.VisibleIndex = 3
        '
        'colTicketNo2
        '
        Me.colTicketNo2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTicketNo2.AppearanceCell.Options.UseFont = True
        Me.colTicketNo2.Caption = "Ticket No"
        Me.colTicketNo2.FieldName = "TicketNo"
        Me.colTicketNo2.Name = "colTicketNo2"
        Me.colTicketNo2.Visible = True
        Me.colTicketNo2.VisibleIndex = 2
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollection1
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ShowLines = False
        '
        'colIdNo
        '
        Me.colIdNo.Caption = "Id #"
        Me.colIdNo.FieldName = "IdNo"
        Me.colIdNo.Name = "colIdNo"
        Me.colIdNo.Visible = True
        Me.colIdNo.VisibleIndex = 8
        '
        'SessionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 383)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "SessionsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sessions"
        CType(Me.grdDBSessions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgIsLoggedIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLicenseType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.tabDB.ResumeLayout(False)
        Me.tabCached.ResumeLayout(False)
        CType(Me.grdCachedSessions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCached, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdDBSessions As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDisplayName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAllowMultiSession As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTicketNo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsLoggedIn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imgIsLoggedIn As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblRecords As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarToggleSwitchItem1 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents btnHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarToggleSwitchItem2 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colPhoneNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobileNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colSessionStart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefaultRoleName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLicenseTypeNane As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlLicenseType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colIsSuspended As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabDB As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabCached As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdCachedSessions As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCached As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSessionId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserId2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyId2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTicketNo2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents colCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
