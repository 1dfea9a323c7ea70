<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavoriteCustomizeFrm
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FavoriteCustomizeFrm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.ddlSearchType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.txtSearch1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.mnuFavorite = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.lblSelectedItem = New DevExpress.XtraBars.BarStaticItem()
        Me.btnRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMoveUp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMoveDown = New DevExpress.XtraBars.BarButtonItem()
        Me.chkSmallIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.chkMediumIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.chkLargeIcons = New DevExpress.XtraBars.BarCheckItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.btnCompany = New DevExpress.XtraBars.BarButtonItem()
        Me.itmddlSearchType = New DevExpress.XtraBars.BarEditItem()
        Me.itmtxtSearch = New DevExpress.XtraBars.BarEditItem()
        Me.btnNotifications = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnUsername = New DevExpress.XtraBars.BarSubItem()
        Me.btnMyProfile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnChangePassword = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSystem = New DevExpress.XtraBars.BarSubItem()
        Me.btnClearCache = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCloseAllForms = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLanguage = New DevExpress.XtraBars.BarSubItem()
        Me.btnEnglish = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArabic = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFrench = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHide = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLogout2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddNew = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblDate = New DevExpress.XtraBars.BarStaticItem()
        Me.lblTime = New DevExpress.XtraBars.BarStaticItem()
        Me.btnVersion = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConnectionInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkin = New DevExpress.XtraBars.SkinBarSubItem()
        Me.lblMessage = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem2 = New DevExpress.XtraNavBar.NavBarItem()
        CType(Me.ddlSearchType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFavorite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlSearchType
        '
        Me.ddlSearchType.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ddlSearchType.Appearance.Options.UseFont = True
        Me.ddlSearchType.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ddlSearchType.AppearanceDropDown.Options.UseFont = True
        Me.ddlSearchType.AutoHeight = False
        Me.ddlSearchType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSearchType.DropDownItemHeight = 25
        Me.ddlSearchType.Name = "ddlSearchType"
        '
        'txtSearch1
        '
        Me.txtSearch1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSearch1.Appearance.Options.UseFont = True
        Me.txtSearch1.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSearch1.AppearanceFocused.Options.UseBackColor = True
        Me.txtSearch1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtSearch1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, Nothing)})
        Me.txtSearch1.Name = "txtSearch1"
        '
        'mnuFavorite
        '
        Me.mnuFavorite.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblSelectedItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRemove, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveUp, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMoveDown), New DevExpress.XtraBars.LinkPersistInfo(Me.chkSmallIcons, True), New DevExpress.XtraBars.LinkPersistInfo(Me.chkMediumIcons), New DevExpress.XtraBars.LinkPersistInfo(Me.chkLargeIcons)})
        Me.mnuFavorite.Manager = Me.BarManager1
        Me.mnuFavorite.Name = "mnuFavorite"
        '
        'lblSelectedItem
        '
        Me.lblSelectedItem.Caption = "[Selected Item]"
        Me.lblSelectedItem.Id = 55
        Me.lblSelectedItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedItem.ItemAppearance.Normal.Options.UseFont = True
        Me.lblSelectedItem.Name = "lblSelectedItem"
        '
        'btnRemove
        '
        Me.btnRemove.Caption = "Remove"
        Me.btnRemove.Id = 12
        Me.btnRemove.ImageOptions.SvgImage = CType(resources.GetObject("btnRemove.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemove.Name = "btnRemove"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Caption = "Move up"
        Me.btnMoveUp.Id = 13
        Me.btnMoveUp.ImageOptions.SvgImage = CType(resources.GetObject("btnMoveUp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnMoveUp.Name = "btnMoveUp"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Caption = "Move down"
        Me.btnMoveDown.Id = 14
        Me.btnMoveDown.ImageOptions.SvgImage = CType(resources.GetObject("btnMoveDown.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnMoveDown.Name = "btnMoveDown"
        '
        'chkSmallIcons
        '
        Me.chkSmallIcons.BindableChecked = True
        Me.chkSmallIcons.Caption = "Small Icons"
        Me.chkSmallIcons.Checked = True
        Me.chkSmallIcons.Id = 20
        Me.chkSmallIcons.Name = "chkSmallIcons"
        '
        'chkMediumIcons
        '
        Me.chkMediumIcons.Caption = "Medium Icons"
        Me.chkMediumIcons.Id = 49
        Me.chkMediumIcons.Name = "chkMediumIcons"
        '
        'chkLargeIcons
        '
        Me.chkLargeIcons.Caption = "Large Icons"
        Me.chkLargeIcons.Id = 22
        Me.chkLargeIcons.Name = "chkLargeIcons"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblSelectedItem, Me.btnRemove, Me.btnMoveUp, Me.btnMoveDown, Me.chkSmallIcons, Me.chkMediumIcons, Me.chkLargeIcons})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(209, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 375)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(209, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 375)
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl1.Location = New System.Drawing.Point(209, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 375)
        '
        'btnCompany
        '
        Me.btnCompany.Id = 36
        Me.btnCompany.ImageOptions.Image = CType(resources.GetObject("btnCompany.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCompany.ImageOptions.LargeImage = CType(resources.GetObject("btnCompany.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCompany.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnCompany.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCompany.Name = "btnCompany"
        Me.btnCompany.Size = New System.Drawing.Size(190, 0)
        '
        'itmddlSearchType
        '
        Me.itmddlSearchType.Caption = "Search:"
        Me.itmddlSearchType.Edit = Me.ddlSearchType
        Me.itmddlSearchType.EditHeight = 30
        Me.itmddlSearchType.EditWidth = 140
        Me.itmddlSearchType.Id = 83
        Me.itmddlSearchType.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.itmddlSearchType.ItemAppearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.itmddlSearchType.ItemAppearance.Normal.Options.UseFont = True
        Me.itmddlSearchType.ItemAppearance.Normal.Options.UseForeColor = True
        Me.itmddlSearchType.Name = "itmddlSearchType"
        Me.itmddlSearchType.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'itmtxtSearch
        '
        Me.itmtxtSearch.Edit = Me.txtSearch1
        Me.itmtxtSearch.EditHeight = 30
        Me.itmtxtSearch.EditWidth = 200
        Me.itmtxtSearch.Id = 27
        Me.itmtxtSearch.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.itmtxtSearch.ItemAppearance.Normal.Options.UseFont = True
        Me.itmtxtSearch.Name = "itmtxtSearch"
        '
        'btnNotifications
        '
        Me.btnNotifications.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnNotifications.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNotifications.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnNotifications.Id = 90
        Me.btnNotifications.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNotifications.ImageOptions.Image = CType(resources.GetObject("btnNotifications.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNotifications.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnNotifications.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.btnNotifications.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNotifications.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnNotifications.Name = "btnNotifications"
        Me.btnNotifications.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnUsername
        '
        Me.btnUsername.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnUsername.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnUsername.Caption = "Jane Doe"
        Me.btnUsername.Id = 28
        Me.btnUsername.ImageOptions.Image = CType(resources.GetObject("btnUsername.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUsername.ImageOptions.LargeImage = CType(resources.GetObject("btnUsername.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnUsername.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnUsername.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUsername.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMyProfile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChangePassword, True)})
        Me.btnUsername.Name = "btnUsername"
        '
        'btnMyProfile
        '
        Me.btnMyProfile.Caption = "My Profile"
        Me.btnMyProfile.Id = 29
        Me.btnMyProfile.Name = "btnMyProfile"
        '
        'btnChangePassword
        '
        Me.btnChangePassword.Caption = "Change password..."
        Me.btnChangePassword.Id = 30
        Me.btnChangePassword.Name = "btnChangePassword"
        '
        'btnSystem
        '
        Me.btnSystem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnSystem.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSystem.Caption = "System"
        Me.btnSystem.Id = 68
        Me.btnSystem.ImageOptions.Image = CType(resources.GetObject("btnSystem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnClearCache), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCloseAllForms), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLanguage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAbout, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExit, True)})
        Me.btnSystem.Name = "btnSystem"
        Me.btnSystem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnClearCache
        '
        Me.btnClearCache.Caption = "Clear Cache"
        Me.btnClearCache.Id = 79
        Me.btnClearCache.Name = "btnClearCache"
        '
        'btnCloseAllForms
        '
        Me.btnCloseAllForms.Caption = "Close All Forms"
        Me.btnCloseAllForms.Id = 80
        Me.btnCloseAllForms.Name = "btnCloseAllForms"
        '
        'btnLanguage
        '
        Me.btnLanguage.Caption = "Language"
        Me.btnLanguage.Id = 70
        Me.btnLanguage.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnglish), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArabic), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFrench)})
        Me.btnLanguage.Name = "btnLanguage"
        '
        'btnEnglish
        '
        Me.btnEnglish.Caption = "English"
        Me.btnEnglish.Id = 71
        Me.btnEnglish.Name = "btnEnglish"
        '
        'btnArabic
        '
        Me.btnArabic.Caption = "العربية"
        Me.btnArabic.Id = 72
        Me.btnArabic.Name = "btnArabic"
        '
        'btnFrench
        '
        Me.btnFrench.Caption = "French"
        Me.btnFrench.Id = 73
        Me.btnFrench.Name = "btnFrench"
        '
        'btnAbout
        '
        Me.btnAbout.Caption = "About..."
        Me.btnAbout.Id = 31
        Me.btnAbout.Name = "btnAbout"
        '
        'btnExit
        '
        Me.btnExit.Caption = "Exit"
        Me.btnExit.Id = 35
        Me.btnExit.Name = "btnExit"
        '
        'btnHide
        '
        Me.btnHide.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnHide.Caption = "Hide"
        Me.btnHide.Id = 81
        Me.btnHide.ImageOptions.Image = CType(resources.GetObject("btnHide.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHide.Name = "btnHide"
        ToolTipTitleItem1.Text = "Hide"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "LORSAZO stays on, forms stay open so when it wakes up, you're instantly back to wh" & _
    "ere you left off."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnHide.SuperTip = SuperToolTip1
        '
        'btnLogout2
        '
        Me.btnLogout2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnLogout2.Caption = "Logout"
        Me.btnLogout2.Id = 59
        Me.btnLogout2.ImageOptions.Image = CType(resources.GetObject("btnLogout2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLogout2.Name = "btnLogout2"
        '
        'btnAddNew
        '
        Me.btnAddNew.Caption = "Add New"
        Me.btnAddNew.Id = 93
        Me.btnAddNew.ImageOptions.Image = CType(resources.GetObject("btnAddNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddNew.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.btnAddNew.Name = "btnAddNew"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 95
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'lblDate
        '
        Me.lblDate.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblDate.Caption = "Thursday 07, Nov 1978"
        Me.lblDate.Id = 39
        Me.lblDate.Name = "lblDate"
        '
        'lblTime
        '
        Me.lblTime.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblTime.Caption = "10:10 AM"
        Me.lblTime.Id = 40
        Me.lblTime.Name = "lblTime"
        '
        'btnVersion
        '
        Me.btnVersion.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnVersion.Caption = "Ver. 1.0.0.0"
        Me.btnVersion.Id = 58
        Me.btnVersion.ImageOptions.Image = CType(resources.GetObject("btnVersion.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVersion.ImageOptions.LargeImage = CType(resources.GetObject("btnVersion.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVersion.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnVersion.ItemAppearance.Normal.Options.UseFont = True
        Me.btnVersion.Name = "btnVersion"
        Me.btnVersion.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'btnConnectionInfo
        '
        Me.btnConnectionInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnConnectionInfo.Id = 82
        Me.btnConnectionInfo.ImageOptions.Image = CType(resources.GetObject("btnConnectionInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConnectionInfo.ImageOptions.LargeImage = CType(resources.GetObject("btnConnectionInfo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConnectionInfo.Name = "btnConnectionInfo"
        '
        'btnSkin
        '
        Me.btnSkin.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnSkin.Caption = "Skin"
        Me.btnSkin.Id = 37
        Me.btnSkin.ImageOptions.Image = CType(resources.GetObject("btnSkin.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkin.ImageOptions.LargeImage = CType(resources.GetObject("btnSkin.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSkin.Name = "btnSkin"
        '
        'lblMessage
        '
        Me.lblMessage.Caption = "[Message]"
        Me.lblMessage.Id = 41
        Me.lblMessage.ItemAppearance.Normal.BackColor = System.Drawing.Color.Yellow
        Me.lblMessage.ItemAppearance.Normal.Options.UseBackColor = True
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(209, 0)
        Me.barDockControlRight.Manager = Nothing
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 375)
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition1
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1, Me.NavBarItem2})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 209
        Me.NavBarControl1.OptionsNavPane.ShowExpandButton = False
        Me.NavBarControl1.OptionsNavPane.ShowGroupImageInHeader = True
        Me.NavBarControl1.OptionsNavPane.ShowOverflowButton = False
        Me.NavBarControl1.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControl1.OptionsNavPane.ShowSplitter = False
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(209, 375)
        Me.NavBarControl1.TabIndex = 9
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Add New Shortcuts"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsList
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem2)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.NavigationPaneVisible = False
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "NavBarItem1"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "NavBarItem2"
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'FavoriteCustomizeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(209, 375)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FavoriteCustomizeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Customization"
        CType(Me.ddlSearchType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFavorite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuFavorite As DevExpress.XtraBars.PopupMenu
    Friend WithEvents lblSelectedItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMoveUp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMoveDown As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkSmallIcons As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkMediumIcons As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkLargeIcons As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnCompany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmddlSearchType As DevExpress.XtraBars.BarEditItem
    Friend WithEvents itmtxtSearch As DevExpress.XtraBars.BarEditItem
    Friend WithEvents btnNotifications As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnUsername As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMyProfile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChangePassword As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSystem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnClearCache As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCloseAllForms As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLanguage As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnEnglish As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArabic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFrench As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLogout2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddNew As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblDate As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblTime As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnVersion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConnectionInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkin As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents lblMessage As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ddlSearchType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents txtSearch1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
