Partial Class SMARTMDIFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.barStatus = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnAddNew = New DevExpress.XtraBars.BarSubItem()
        Me.itmddlSearchType = New DevExpress.XtraBars.BarEditItem()
        Me.ddlSearchType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.itmtxtSearch = New DevExpress.XtraBars.BarEditItem()
        Me.txtSearch1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnNotifications = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnUsername = New DevExpress.XtraBars.BarSubItem()
        Me.btnMyProfile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnChangePassword = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLogout = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSystem = New DevExpress.XtraBars.BarSubItem()
        Me.btnUsers = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPermissions = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSecurity = New DevExpress.XtraBars.BarButtonItem()
        Me.btnForms = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFormsDrawer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRefreshMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClearCache = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCloseAllForms = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLanguage = New DevExpress.XtraBars.BarSubItem()
        Me.btnEnglish = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArabic = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFrench = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkin = New DevExpress.XtraBars.SkinBarSubItem()
        Me.btnRowHeight = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConnectionInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHibernate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCompany = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLicensedTo = New DevExpress.XtraBars.BarButtonItem()
        Me.lblMessage = New DevExpress.XtraBars.BarStaticItem()
        Me.lblNewVersion = New DevExpress.XtraBars.BarStaticItem()
        Me.btnRating = New DevExpress.XtraBars.BarEditItem()
        Me.itmRating = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl()
        Me.btnVersion = New DevExpress.XtraBars.BarButtonItem()
        Me.lblDate = New DevExpress.XtraBars.BarStaticItem()
        Me.lblTime = New DevExpress.XtraBars.BarStaticItem()
        Me.mnuDrawer = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnAddToTransactions = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddToReports = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddToDefinitions = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddtoAddNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddtoQuickSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRefreshDrawer = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuFavorite = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.lblSelectedItem = New DevExpress.XtraBars.BarStaticItem()
        Me.btnRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMoveUp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMoveDown = New DevExpress.XtraBars.BarButtonItem()
        Me.chkSmallIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.chkMediumIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.chkLargeIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.btnAddSeparator = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLORSAZOWebsite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarWorkspaceMenuItem1 = New DevExpress.XtraBars.BarWorkspaceMenuItem()
        Me.BarWorkspaceMenuItem2 = New DevExpress.XtraBars.BarWorkspaceMenuItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.grpDrawer = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navBarTransactions = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navBarReports = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navBarDefinitions = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.trvDrawer = New DevExpress.XtraTreeList.TreeList()
        Me.colFormName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colFormCode = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnExpandAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCollapseAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFindDrawer = New DevExpress.XtraEditors.ButtonEdit()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNewVersion = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNotifications = New System.Windows.Forms.Timer(Me.components)
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.svgSearchType = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.svgDrawer = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSearchType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuDrawer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFavorite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvDrawer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu, Me.barStatus})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAddNew, Me.itmddlSearchType, Me.itmtxtSearch, Me.btnNotifications, Me.btnUsername, Me.btnMyProfile, Me.btnChangePassword, Me.btnLogout, Me.btnSystem, Me.btnUsers, Me.btnPermissions, Me.btnSecurity, Me.btnForms, Me.btnFormsDrawer, Me.btnRefreshMenu, Me.btnClearCache, Me.btnCloseAllForms, Me.btnLanguage, Me.btnEnglish, Me.btnArabic, Me.btnFrench, Me.btnSkin, Me.btnRowHeight, Me.btnConnectionInfo, Me.btnAbout, Me.btnHibernate, Me.btnExit, Me.btnCompany, Me.btnLicensedTo, Me.lblMessage, Me.lblNewVersion, Me.btnRating, Me.btnVersion, Me.lblDate, Me.lblTime, Me.btnAddToTransactions, Me.btnAddToReports, Me.btnAddToDefinitions, Me.btnAddtoAddNew, Me.btnAddtoQuickSearch, Me.btnRefreshDrawer, Me.lblSelectedItem, Me.btnRemove, Me.btnMoveUp, Me.btnMoveDown, Me.chkSmallIcons, Me.chkMediumIcons, Me.chkLargeIcons, Me.btnAddSeparator, Me.btnLORSAZOWebsite, Me.BarWorkspaceMenuItem1, Me.BarWorkspaceMenuItem2, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MainMenu = Me.barMenu
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlSearchType, Me.txtSearch1, Me.itmRating})
        Me.BarManager1.StatusBar = Me.barStatus
        '
        'barMenu
        '
        Me.barMenu.BarName = "Main menu"
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddNew), New DevExpress.XtraBars.LinkPersistInfo(Me.itmddlSearchType, True), New DevExpress.XtraBars.LinkPersistInfo(Me.itmtxtSearch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarWorkspaceMenuItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNotifications), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUsername), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSystem)})
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Main menu"
        '
        'barStatus
        '
        Me.barStatus.BarName = "Status bar"
        Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.barStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCompany), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLicensedTo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.lblMessage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.lblNewVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRating), New DevExpress.XtraBars.LinkPersistInfo(Me.btnVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.lblDate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.lblTime)})
        Me.barStatus.OptionsBar.UseWholeRow = True
        Me.barStatus.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 600)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 600)
        '
        'btnAddNew
        '
        Me.btnAddNew.Caption = "Add New"
        Me.btnAddNew.Id = 1
        Me.btnAddNew.Name = "btnAddNew"
        '
        'itmddlSearchType
        '
        Me.itmddlSearchType.Caption = "Search:"
        Me.itmddlSearchType.Edit = Me.ddlSearchType
        Me.itmddlSearchType.EditWidth = 140
        Me.itmddlSearchType.Id = 2
        Me.itmddlSearchType.Name = "itmddlSearchType"
        '
        'ddlSearchType
        '
        Me.ddlSearchType.AutoHeight = False
        Me.ddlSearchType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSearchType.Name = "ddlSearchType"
        Me.ddlSearchType.SmallImages = Me.svgSearchType
        '
        'itmtxtSearch
        '
        Me.itmtxtSearch.Edit = Me.txtSearch1
        Me.itmtxtSearch.EditWidth = 200
        Me.itmtxtSearch.Id = 3
        Me.itmtxtSearch.Name = "itmtxtSearch"
        '
        'txtSearch1
        '
        Me.txtSearch1.AutoHeight = False
        Me.txtSearch1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtSearch1.Name = "txtSearch1"
        '
        'btnNotifications
        '
        Me.btnNotifications.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnNotifications.Caption = "0"
        Me.btnNotifications.Id = 4
        Me.btnNotifications.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.btnNotifications.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnNotifications.Name = "btnNotifications"
        '
        'btnUsername
        '
        Me.btnUsername.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnUsername.Caption = "[User]"
        Me.btnUsername.Id = 5
        Me.btnUsername.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMyProfile), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChangePassword), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLogout, True)})
        Me.btnUsername.Name = "btnUsername"
        '
        'btnMyProfile
        '
        Me.btnMyProfile.Caption = "My Profile"
        Me.btnMyProfile.Id = 6
        Me.btnMyProfile.Name = "btnMyProfile"
        '
        'btnChangePassword
        '
        Me.btnChangePassword.Caption = "Change password..."
        Me.btnChangePassword.Id = 7
        Me.btnChangePassword.Name = "btnChangePassword"
        '
        'btnLogout
        '
        Me.btnLogout.Caption = "Logout"
        Me.btnLogout.Id = 8
        Me.btnLogout.Name = "btnLogout"
        '
        'btnSystem
        '
        Me.btnSystem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnSystem.Caption = "System"
        Me.btnSystem.Id = 9
        Me.btnSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUsers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPermissions), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSecurity), New DevExpress.XtraBars.LinkPersistInfo(Me.btnForms, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFormsDrawer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefreshMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnClearCache, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCloseAllForms), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLanguage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkin), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRowHeight), New DevExpress.XtraBars.LinkPersistInfo(Me.BarWorkspaceMenuItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConnectionInfo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAbout), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLORSAZOWebsite), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHibernate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExit)})
        Me.btnSystem.Name = "btnSystem"
        '
        'btnUsers
        '
        Me.btnUsers.Caption = "Users"
        Me.btnUsers.Id = 10
        Me.btnUsers.Name = "btnUsers"
        '
        'btnPermissions
        '
        Me.btnPermissions.Caption = "Permissions"
        Me.btnPermissions.Id = 11
        Me.btnPermissions.Name = "btnPermissions"
        '
        'btnSecurity
        '
        Me.btnSecurity.Caption = "Security"
        Me.btnSecurity.Id = 12
        Me.btnSecurity.Name = "btnSecurity"
        '
        'btnForms
        '
        Me.btnForms.Caption = "Forms"
        Me.btnForms.Id = 13
        Me.btnForms.Name = "btnForms"
        '
        'btnFormsDrawer
        '
        Me.btnFormsDrawer.Caption = "Forms Drawer"
        Me.btnFormsDrawer.Id = 14
        Me.btnFormsDrawer.Name = "btnFormsDrawer"
        '
        'btnRefreshMenu
        '
        Me.btnRefreshMenu.Caption = "Refresh Menu"
        Me.btnRefreshMenu.Id = 15
        Me.btnRefreshMenu.Name = "btnRefreshMenu"
        '
        'btnClearCache
        '
        Me.btnClearCache.Caption = "Clear Cache"
        Me.btnClearCache.Id = 16
        Me.btnClearCache.Name = "btnClearCache"
        '
        'btnCloseAllForms
        '
        Me.btnCloseAllForms.Caption = "Close All Forms"
        Me.btnCloseAllForms.Id = 17
        Me.btnCloseAllForms.Name = "btnCloseAllForms"
        '
        'btnLanguage
        '
        Me.btnLanguage.Caption = "Language"
        Me.btnLanguage.Id = 18
        Me.btnLanguage.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnglish), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArabic), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFrench)})
        Me.btnLanguage.Name = "btnLanguage"
        '
        'btnEnglish
        '
        Me.btnEnglish.Caption = "English"
        Me.btnEnglish.Id = 19
        Me.btnEnglish.Name = "btnEnglish"
        '
        'btnArabic
        '
        Me.btnArabic.Caption = "العربية"
        Me.btnArabic.Id = 20
        Me.btnArabic.Name = "btnArabic"
        '
        'btnFrench
        '
        Me.btnFrench.Caption = "Français"
        Me.btnFrench.Id = 21
        Me.btnFrench.Name = "btnFrench"
        '
        'btnSkin
        '
        Me.btnSkin.Caption = "Skin"
        Me.btnSkin.Id = 22
        Me.btnSkin.Name = "btnSkin"
        '
        'btnRowHeight
        '
        Me.btnRowHeight.Caption = "Row Height..."
        Me.btnRowHeight.Id = 23
        Me.btnRowHeight.Name = "btnRowHeight"
        '
        'btnConnectionInfo
        '
        Me.btnConnectionInfo.Caption = "Connection Info"
        Me.btnConnectionInfo.Id = 24
        Me.btnConnectionInfo.Name = "btnConnectionInfo"
        '
        'btnAbout
        '
        Me.btnAbout.Caption = "About..."
        Me.btnAbout.Id = 25
        Me.btnAbout.Name = "btnAbout"
        '
        'btnHibernate
        '
        Me.btnHibernate.Caption = "Hibernate"
        Me.btnHibernate.Id = 26
        Me.btnHibernate.Name = "btnHibernate"
        '
        'btnExit
        '
        Me.btnExit.Caption = "Exit"
        Me.btnExit.Id = 27
        Me.btnExit.Name = "btnExit"
        '
        'btnCompany
        '
        Me.btnCompany.Caption = "[Company]"
        Me.btnCompany.Id = 28
        Me.btnCompany.Name = "btnCompany"
        '
        'btnLicensedTo
        '
        Me.btnLicensedTo.Caption = "[Licensed to]"
        Me.btnLicensedTo.Id = 29
        Me.btnLicensedTo.Name = "btnLicensedTo"
        '
        'lblMessage
        '
        Me.lblMessage.Caption = "[Message]"
        Me.lblMessage.Id = 30
        Me.lblMessage.ItemAppearance.Normal.BackColor = System.Drawing.Color.Yellow
        Me.lblMessage.ItemAppearance.Normal.Options.UseBackColor = True
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Caption = "A new version is available"
        Me.lblNewVersion.Id = 31
        Me.lblNewVersion.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.lblNewVersion.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnRating
        '
        Me.btnRating.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnRating.Edit = Me.itmRating
        Me.btnRating.EditWidth = 90
        Me.btnRating.Id = 32
        Me.btnRating.Name = "btnRating"
        '
        'itmRating
        '
        Me.itmRating.ItemCount = 5
        Me.itmRating.Name = "itmRating"
        '
        'btnVersion
        '
        Me.btnVersion.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnVersion.Caption = "Ver. 1.0.0.0"
        Me.btnVersion.Id = 33
        Me.btnVersion.Name = "btnVersion"
        '
        'lblDate
        '
        Me.lblDate.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblDate.Caption = "[Date]"
        Me.lblDate.Id = 34
        Me.lblDate.Name = "lblDate"
        '
        'lblTime
        '
        Me.lblTime.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblTime.Caption = "[Time]"
        Me.lblTime.Id = 35
        Me.lblTime.Name = "lblTime"
        '
        'mnuDrawer
        '
        Me.mnuDrawer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddToTransactions), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddToReports), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddToDefinitions), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddtoAddNew, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddtoQuickSearch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefreshDrawer, True)})
        Me.mnuDrawer.Manager = Me.BarManager1
        Me.mnuDrawer.Name = "mnuDrawer"
        '
        'btnAddToTransactions
        '
        Me.btnAddToTransactions.Caption = "Add to Transactions"
        Me.btnAddToTransactions.Id = 36
        Me.btnAddToTransactions.Name = "btnAddToTransactions"
        '
        'btnAddToReports
        '
        Me.btnAddToReports.Caption = "Add to Reports"
        Me.btnAddToReports.Id = 37
        Me.btnAddToReports.Name = "btnAddToReports"
        '
        'btnAddToDefinitions
        '
        Me.btnAddToDefinitions.Caption = "Add to Definitions"
        Me.btnAddToDefinitions.Id = 38
        Me.btnAddToDefinitions.Name = "btnAddToDefinitions"
        '
        'btnAddtoAddNew
        '
        Me.btnAddtoAddNew.Caption = "Add to Add New"
        Me.btnAddtoAddNew.Id = 39
        Me.btnAddtoAddNew.Name = "btnAddtoAddNew"
        '
        'btnAddtoQuickSearch
        '
        Me.btnAddtoQuickSearch.Caption = "Add to Quick Search"
        Me.btnAddtoQuickSearch.Id = 40
        Me.btnAddtoQuickSearch.Name = "btnAddtoQuickSearch"
        '
        'btnRefreshDrawer
        '
        Me.btnRefreshDrawer.Caption = "Refresh"
        Me.btnRefreshDrawer.Id = 41
        Me.btnRefreshDrawer.Name = "btnRefreshDrawer"
        '
        'mnuFavorite
        '
        Me.mnuFavorite.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblSelectedItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRemove, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveUp, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveDown), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddSeparator), New DevExpress.XtraBars.LinkPersistInfo(Me.chkSmallIcons, True), New DevExpress.XtraBars.LinkPersistInfo(Me.chkMediumIcons), New DevExpress.XtraBars.LinkPersistInfo(Me.chkLargeIcons)})
        Me.mnuFavorite.Manager = Me.BarManager1
        Me.mnuFavorite.Name = "mnuFavorite"
        '
        'lblSelectedItem
        '
        Me.lblSelectedItem.Caption = "[Selected Item]"
        Me.lblSelectedItem.Id = 42
        Me.lblSelectedItem.Name = "lblSelectedItem"
        '
        'btnRemove
        '
        Me.btnRemove.Caption = "Remove"
        Me.btnRemove.Id = 43
        Me.btnRemove.Name = "btnRemove"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Caption = "Move up"
        Me.btnMoveUp.Id = 44
        Me.btnMoveUp.Name = "btnMoveUp"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Caption = "Move down"
        Me.btnMoveDown.Id = 45
        Me.btnMoveDown.Name = "btnMoveDown"
        '
        'chkSmallIcons
        '
        Me.chkSmallIcons.Caption = "Small Icons"
        Me.chkSmallIcons.Id = 46
        Me.chkSmallIcons.Name = "chkSmallIcons"
        '
        'chkMediumIcons
        '
        Me.chkMediumIcons.Caption = "Medium Icons"
        Me.chkMediumIcons.Id = 47
        Me.chkMediumIcons.Name = "chkMediumIcons"
        '
        'chkLargeIcons
        '
        Me.chkLargeIcons.Caption = "Large Icons"
        Me.chkLargeIcons.Id = 48
        Me.chkLargeIcons.Name = "chkLargeIcons"
        '
        'btnAddSeparator
        '
        Me.btnAddSeparator.Caption = "Add separator"
        Me.btnAddSeparator.Id = 49
        Me.btnAddSeparator.Name = "btnAddSeparator"
        '
        'btnLORSAZOWebsite
        '
        Me.btnLORSAZOWebsite.Caption = "LORSAZO Website"
        Me.btnLORSAZOWebsite.Id = 50
        Me.btnLORSAZOWebsite.Name = "btnLORSAZOWebsite"
        '
        'BarWorkspaceMenuItem1
        '
        Me.BarWorkspaceMenuItem1.Caption = "Workspaces"
        Me.BarWorkspaceMenuItem1.Id = 51
        Me.BarWorkspaceMenuItem1.Name = "BarWorkspaceMenuItem1"
        Me.BarWorkspaceMenuItem1.WorkspaceManager = Me.WorkspaceManager1
        '
        'BarWorkspaceMenuItem2
        '
        Me.BarWorkspaceMenuItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarWorkspaceMenuItem2.Caption = "Workspaces"
        Me.BarWorkspaceMenuItem2.Id = 52
        Me.BarWorkspaceMenuItem2.Name = "BarWorkspaceMenuItem2"
        Me.BarWorkspaceMenuItem2.WorkspaceManager = Me.WorkspaceManager1
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Customize Add New..."
        Me.BarButtonItem1.Id = 53
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Customize Quick Search..."
        Me.BarButtonItem2.Id = 54
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.grpDrawer
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.grpDrawer, Me.navBarTransactions, Me.navBarReports, Me.navBarDefinitions})
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 260
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(260, 600)
        Me.NavBarControl1.TabIndex = 0
        '
        'grpDrawer
        '
        Me.grpDrawer.Caption = "Drawer"
        Me.grpDrawer.ControlContainer = Me.NavBarGroupControlContainer1
        Me.grpDrawer.Expanded = True
        Me.grpDrawer.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.grpDrawer.Name = "grpDrawer"
        '
        'navBarTransactions
        '
        Me.navBarTransactions.Caption = "Transactions"
        Me.navBarTransactions.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.navBarTransactions.Name = "navBarTransactions"
        '
        'navBarReports
        '
        Me.navBarReports.Caption = "Reports"
        Me.navBarReports.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.navBarReports.Name = "navBarReports"
        '
        'navBarDefinitions
        '
        Me.navBarDefinitions.Caption = "Definitions"
        Me.navBarDefinitions.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.navBarDefinitions.Name = "navBarDefinitions"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.trvDrawer)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.TableLayoutPanel2)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtFindDrawer)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(260, 480)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'trvDrawer
        '
        Me.trvDrawer.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colFormName, Me.colFormCode})
        Me.trvDrawer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvDrawer.KeyFieldName = "FormDrawerId"
        Me.trvDrawer.Name = "trvDrawer"
        Me.trvDrawer.OptionsBehavior.Editable = False
        Me.trvDrawer.OptionsView.ShowColumns = False
        Me.trvDrawer.OptionsView.ShowHorzLines = False
        Me.trvDrawer.OptionsView.ShowVertLines = False
        Me.trvDrawer.ParentFieldName = "ParentId"
        Me.trvDrawer.SelectImageList = Me.svgDrawer
        Me.trvDrawer.TabIndex = 2
        '
        'colFormName
        '
        Me.colFormName.Caption = "Form"
        Me.colFormName.FieldName = "FormName"
        Me.colFormName.Name = "colFormName"
        Me.colFormName.Visible = True
        Me.colFormName.VisibleIndex = 0
        '
        'colFormCode
        '
        Me.colFormCode.Caption = "Code"
        Me.colFormCode.FieldName = "FormCode"
        Me.colFormCode.Name = "colFormCode"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.4!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnExpandAll, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCollapseAll, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRefresh2, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(260, 30)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.TabIndex = 0
        Me.btnExpandAll.Text = "Expand"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.TabIndex = 1
        Me.btnCollapseAll.Text = "Collapse"
        '
        'btnRefresh2
        '
        Me.btnRefresh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefresh2.Name = "btnRefresh2"
        Me.btnRefresh2.TabIndex = 2
        Me.btnRefresh2.Text = "Refresh"
        '
        'txtFindDrawer
        '
        Me.txtFindDrawer.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFindDrawer.Name = "txtFindDrawer"
        Me.txtFindDrawer.TabIndex = 0
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(5, 600)
        Me.SplitterControl1.TabStop = False
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'tmrTime
        '
        Me.tmrTime.Interval = 1000
        '
        'tmrNewVersion
        '
        Me.tmrNewVersion.Interval = 1800000
        '
        'tmrNotifications
        '
        Me.tmrNotifications.Interval = 300000
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        '
        'SMARTMDIFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.Name = "SMARTMDIFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LORSAZO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSearchType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuDrawer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFavorite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvDrawer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
