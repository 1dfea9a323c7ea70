Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility
Imports LORSAZO.WCFReference

''' <summary>
''' The main window: the drawer of the server's forms, the favourites groups, Add New, quick search, the
''' user and system menus and the status bar. Every form opens from here by its code.
''' </summary>
Partial Class SMARTMDIFrm

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        btnAddNew.SetRes("AddNew")
        itmddlSearchType.Caption = Res.GetRes("Search", ":")
        btnMyProfile.SetRes("MyProfile")
        btnChangePassword.SetRes("ChangePassword")
        btnLogout.SetRes("Logout")
        btnSystem.SetRes("System")
        btnUsers.SetRes("Users")
        btnPermissions.SetRes("Permissions")
        btnSecurity.SetRes("Security")
        btnForms.SetRes("Forms")
        btnFormsDrawer.SetRes("FormsDrawer")
        btnRefreshMenu.SetRes("RefreshMenu")
        btnClearCache.SetRes("ClearCache")
        btnCloseAllForms.SetRes("CloseAllForms")
        btnLanguage.SetRes("Language")
        btnSkin.SetRes("Skin")
        btnRowHeight.SetRes("RowHeight")
        btnConnectionInfo.SetRes("ConnectionInfo")
        btnAbout.SetRes("About")
        btnHibernate.SetRes("Hibernate")
        btnExit.SetRes("Exit")
        lblNewVersion.SetRes("NewVersionAvailable")
        btnAddToTransactions.SetRes("AddToTransactions")
        btnAddToReports.SetRes("AddToReports")
        btnAddToDefinitions.SetRes("AddToDefinitions")
        btnAddtoAddNew.SetRes("AddToAddNew")
        btnAddtoQuickSearch.SetRes("AddToQuickSearch")
        btnRefreshDrawer.SetRes("Refresh")
        btnRemove.SetRes("Remove")
        btnMoveUp.SetRes("MoveUp")
        btnMoveDown.SetRes("MoveDown")
        chkSmallIcons.SetRes("SmallIcons")
        chkMediumIcons.SetRes("MediumIcons")
        chkLargeIcons.SetRes("LargeIcons")
        btnAddSeparator.SetRes("AddSeparator")
        btnLORSAZOWebsite.SetRes("LORSAZOWebsite")
        BarWorkspaceMenuItem1.SetRes("Workspaces")
        BarWorkspaceMenuItem2.SetRes("Workspaces")
        BarButtonItem1.SetRes("CustomizeAddNew")
        BarButtonItem2.SetRes("CustomizeQuickSearch")
        btnExpandAll.SetRes("ExpandAll")
        btnCollapseAll.SetRes("CollapseAll")
        btnRefresh2.SetRes("Refresh")
        grpDrawer.Caption = Res.GetRes("Drawer")
        navBarTransactions.Caption = Res.GetRes("Transactions")
        navBarReports.Caption = Res.GetRes("Reports")
        navBarDefinitions.Caption = Res.GetRes("Definitions")
    End Sub

#Region "Load and close"

    Private Sub SMARTMDIFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoading = True
        Try
            Program.CloseSplashScreen()
            Text = GetLocalRes("ProductTitle")
            ShowSessionInfo()
            Dim v As Version = My.Application.Info.Version
            btnVersion.Caption = String.Format(GetLocalRes("Version"), v.Major, v.Minor, v.Build, v.Revision)
            ShowTime()
            LoadMenus()
            AddHandler UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
            tmrTime.Start()
            tmrNewVersion.Start()
            tmrNotifications.Start()
            CheckNotifications()
            OpenStartupWindows()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
        FormLoading = False
    End Sub

    Private Sub SMARTMDIFrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tmrTime.Stop()
        tmrNewVersion.Stop()
        tmrNotifications.Stop()
        RemoveHandler UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
    End Sub

    ''' <summary>
    ''' The user, company and licence of the session in the menu and status bar.
    ''' </summary>
    Private Sub ShowSessionInfo()
        btnUsername.Caption = CurrentUser.DisplayName
        btnCompany.Caption = CurrentUser.CurrentCompany.CompanyName
        btnLicensedTo.Caption = CurrentUser.LicensedTo
    End Sub

    ''' <summary>
    ''' The drawer, the three favourites groups, the Add New shortcuts and the quick search types.
    ''' </summary>
    Private Sub LoadMenus()
        LoadDrawer()
        FillFavorites(navBarTransactions)
        FillFavorites(navBarReports)
        FillFavorites(navBarDefinitions)
        FillAddNew()
        FillSearchTypes()
    End Sub

    Private Sub tmrTime_Tick(sender As Object, e As EventArgs) Handles tmrTime.Tick
        ShowTime()
    End Sub

    ''' <summary>
    ''' The clock shows the server's time (this machine's plus the offset read at login).
    ''' </summary>
    Private Sub ShowTime()
        Dim t As Date = Now.AddHours(ServerTimeOffset)
        lblDate.Caption = t.ToString("dddd dd, MMM yyyy")
        lblTime.Caption = t.ToString("hh:mm tt")
    End Sub

#End Region

#Region "Drawer"

    ''' <summary>
    ''' The drawer entries, each with its form's icon at the size kept by RowHeightFrm (DrawerIconSize).
    ''' </summary>
    Private Sub LoadDrawer()
        Using wcf As New WCFServiceProvider
            lstDrawerForms = wcf.channel.FormDrawerMenu(CurrentLanguage.LanguageId, 1, False)
        End Using
        For i As Integer = svgDrawer.Count - 1 To 0 Step -1
            svgDrawer.RemoveAt(i)
        Next
        For Each f As utForm In lstDrawerForms.Where(Function(x) x.SVGImage IsNot Nothing)
            svgDrawer.Add(DrawingHelper.Byte2SVG(f.SVGImage))
        Next
        Dim IconSize As Integer = CInt(Reg.Get("DrawerIconSize", "16"))
        svgDrawer.ImageSize = New Size(IconSize, IconSize)
        trvDrawer.DataSource = lstDrawerForms
        If txtFindDrawer.Text <> "" Then FindInDrawer()
    End Sub

    ''' <summary>
    ''' The drawer row of the focused node; Nothing when no node is focused.
    ''' </summary>
    Private Function FocusedDrawerForm() As utForm
        If trvDrawer.FocusedNode Is Nothing Then Return Nothing
        Return TryCast(trvDrawer.GetDataRecordByNode(trvDrawer.FocusedNode), utForm)
    End Function

    ''' <summary>
    ''' Folders of the drawer carry no form code, so only form entries open.
    ''' </summary>
    Private Sub OpenByCode(FormCode As String, FormName As String)
        If String.IsNullOrEmpty(FormCode) Then Exit Sub
        FormsHelper.OpenForm(FormCode, FormName)
    End Sub

    Private Sub trvDrawer_GetSelectImage(sender As Object, e As DevExpress.XtraTreeList.GetSelectImageEventArgs) Handles trvDrawer.GetSelectImage
        Dim frm As utForm = TryCast(trvDrawer.GetDataRecordByNode(e.Node), utForm)
        e.NodeImageIndex = If(frm Is Nothing OrElse frm.SVGImage Is Nothing, -1, lstDrawerForms.Where(Function(x) x.SVGImage IsNot Nothing).ToList().IndexOf(frm))
    End Sub

    Private Sub OpenDrawerForm()
        Dim frm As utForm = FocusedDrawerForm()
        If frm IsNot Nothing Then OpenByCode(frm.FormCode, frm.FormName)
    End Sub

    Private Sub trvDrawer_MouseClick(sender As Object, e As MouseEventArgs) Handles trvDrawer.MouseClick
        If e.Button = MouseButtons.Right Then
            mnuDrawer.ShowPopup(Control.MousePosition)
        ElseIf e.Button = MouseButtons.Left Then
            OpenDrawerForm()
        End If
    End Sub

    Private Sub trvDrawer_KeyDown(sender As Object, e As KeyEventArgs) Handles trvDrawer.KeyDown
        If e.KeyCode = Keys.Enter Then
            OpenDrawerForm()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only a form entry can be added to the favourites, and to Add New or quick search only when its form allows it.
    ''' </summary>
    Private Sub mnuDrawer_Popup(sender As Object, e As EventArgs) Handles mnuDrawer.Popup
        Dim frm As utForm = FocusedDrawerForm()
        Dim IsForm As Boolean = frm IsNot Nothing AndAlso Not String.IsNullOrEmpty(frm.FormCode)
        btnAddToTransactions.Enabled = IsForm
        btnAddToReports.Enabled = IsForm
        btnAddToDefinitions.Enabled = IsForm
        btnAddtoAddNew.Enabled = IsForm AndAlso frm.HasAddNew
        btnAddtoQuickSearch.Enabled = IsForm AndAlso frm.HasQuickSearch
    End Sub

    Private Sub FindInDrawer()
        trvDrawer.ApplyFindFilter(txtFindDrawer.Text)
        If txtFindDrawer.Text <> "" Then trvDrawer.ExpandAll()
    End Sub

    Private Sub txtFindDrawer_EditValueChanged(sender As Object, e As EventArgs) Handles txtFindDrawer.EditValueChanged
        FindInDrawer()
    End Sub

    ''' <summary>
    ''' Enter opens the focused entry, Down moves into the drawer, Escape clears the search.
    ''' </summary>
    Private Sub txtFindDrawer_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFindDrawer.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                OpenDrawerForm()
            Case Keys.Down
                trvDrawer.Focus()
            Case Keys.Escape
                txtFindDrawer.EditValue = Nothing
            Case Else
                Exit Sub
        End Select
        e.Handled = True
    End Sub

    Private Sub txtFindDrawer_DoubleClick(sender As Object, e As EventArgs) Handles txtFindDrawer.DoubleClick
        txtFindDrawer.EditValue = Nothing
    End Sub

    Private Sub btnExpandAll_Click(sender As Object, e As EventArgs) Handles btnExpandAll.Click
        trvDrawer.ExpandAll()
    End Sub

    Private Sub btnCollapseAll_Click(sender As Object, e As EventArgs) Handles btnCollapseAll.Click
        trvDrawer.CollapseAll()
    End Sub

    Private Sub btnRefresh2_Click(sender As Object, e As EventArgs) Handles btnRefresh2.Click
        RefreshDrawer()
    End Sub

    Private Sub btnRefreshDrawer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefreshDrawer.ItemClick
        RefreshDrawer()
    End Sub

    Private Sub RefreshDrawer()
        Try
            LoadDrawer()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnRefreshMenu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefreshMenu.ItemClick
        Try
            LoadMenus()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

#Region "Favourites"

    Private Function GroupFavoriteType(navGrp As NavBarGroup) As FavoriteType
        If navGrp Is navBarReports Then Return FavoriteType.Reports
        If navGrp Is navBarDefinitions Then Return FavoriteType.Definitions
        Return FavoriteType.Transactions
    End Function

    ''' <summary>
    ''' Each group keeps its icon size in the registry under its own name.
    ''' </summary>
    Private Function GroupIconSize(navGrp As NavBarGroup) As IconSize
        Return CType(CInt(Reg.Get(navGrp.Name & "IconSize", CStr(CInt(IconSize.Small)))), IconSize)
    End Function

    ''' <summary>
    ''' Reloads a favourites group. The FormFavoriteId is kept in each item's name after the "btnForm" prefix
    ''' (Remove and MoveUpDown read it back), its form code in the Tag. A favourite without a form is a separator.
    ''' </summary>
    Private Sub FillFavorites(navGrp As NavBarGroup)
        Dim formFavorites As List(Of FormFavorite)
        Dim GrpSize As IconSize = GroupIconSize(navGrp)
        Dim btnSize As Size = DrawingHelper.IconSizeToSize(GrpSize)
        navGrp.Tag = CInt(GrpSize)
        navGrp.ItemLinks.Clear()
        Using svcProvider As New WCFServiceProvider
            formFavorites = svcProvider.channel.FormFavoriteList _
            (CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, CurrentLanguage.LanguageId, GroupFavoriteType(navGrp))
        End Using
        For Each f As FormFavorite In formFavorites
            Dim navItem As NavBarItem = If(String.IsNullOrEmpty(f.FormCode), New NavBarSeparatorItem, New NavBarItem)
            navItem.Caption = f.FormName
            navItem.Name = "btnForm" & f.FormFavoriteId
            navItem.Tag = f.FormCode
            If f.SVGImage IsNot Nothing Then navItem.ImageOptions.SvgImage = DrawingHelper.Byte2SVG(f.SVGImage)
            navItem.ImageOptions.SmallImageSize = btnSize
            navGrp.ItemLinks.Add(navItem)
        Next
    End Sub

    ''' <summary>
    ''' Left click on a favourite opens its form; right click on a favourites group shows its menu.
    ''' </summary>
    Private Sub NavBarControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles NavBarControl1.MouseClick
        If e Is Nothing OrElse Control.ModifierKeys <> Keys.None Then Return
        Dim info As NavBarHitInfo = NavBarControl1.CalcHitInfo(e.Location)
        If e.Button = MouseButtons.Left Then
            If info.InLink Then OpenByCode(CStr(info.Link.Item.Tag), info.Link.Caption)
            Return
        End If
        If e.Button <> MouseButtons.Right OrElse info.Group Is Nothing OrElse info.Group Is grpDrawer Then Return
        FocusedNavBarGroup = info.Group
        ' The check handlers are detached while the checks are set to match the group, so showing the
        ' menu does not reload the group.
        RemoveHandler chkSmallIcons.CheckedChanged, AddressOf chkSmallIcons_CheckedChanged
        RemoveHandler chkMediumIcons.CheckedChanged, AddressOf chkMediumIcons_CheckedChanged
        RemoveHandler chkLargeIcons.CheckedChanged, AddressOf chkLargeIcons_CheckedChanged
        ISize = CType(CInt(FocusedNavBarGroup.Tag), IconSize)
        chkSmallIcons.Checked = ISize = IconSize.Small
        chkMediumIcons.Checked = ISize = IconSize.Medium
        chkLargeIcons.Checked = ISize = IconSize.Large
        AddHandler chkSmallIcons.CheckedChanged, AddressOf chkSmallIcons_CheckedChanged
        AddHandler chkMediumIcons.CheckedChanged, AddressOf chkMediumIcons_CheckedChanged
        AddHandler chkLargeIcons.CheckedChanged, AddressOf chkLargeIcons_CheckedChanged

        btnRemove.Enabled = info.InLink
        btnMoveDown.Enabled = info.InLink
        btnMoveUp.Enabled = info.InLink
        If info.InLink Then
            lblSelectedItem.Caption = info.Link.Caption
            lblSelectedItem.Visibility = BarItemVisibility.Always
            FocusedItem = info.Link.Item
        Else
            lblSelectedItem.Visibility = BarItemVisibility.Never
            FocusedItem = Nothing
        End If
        mnuFavorite.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub btnRemove_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRemove.ItemClick
        If FocusedItem Is Nothing Then Exit Sub
        Try
            Using svcProvider As New WCFServiceProvider
                ' A removal is sent as a save with IsDeleted set.
                svcProvider.channel.FormFavoriteSave(New FormFavorite With {
                    .FormFavoriteId = CInt(FocusedItem.Name.Replace("btnForm", "")),
                    .IsDeleted = True,
                    .UserId = CurrentUser.UserId}, CurrentUser.UserId)
            End Using
            FillFavorites(FocusedNavBarGroup)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnMoveUp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMoveUp.ItemClick
        MoveUpDown(-1)
    End Sub

    Private Sub btnMoveDown_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMoveDown.ItemClick
        MoveUpDown(1)
    End Sub

    ''' <summary>
    ''' Direction is -1 for up and 1 for down; the service reorders, then the group is reloaded.
    ''' </summary>
    Private Sub MoveUpDown(Direction As Integer)
        If FocusedItem Is Nothing Then Exit Sub
        Try
            Using svcProvider As New WCFServiceProvider
                svcProvider.channel.FormFavoriteMoveUpDown(CInt(FocusedItem.Name.Replace("btnForm", "")), Direction, CurrentUser.UserId)
            End Using
            FillFavorites(FocusedNavBarGroup)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub chkSmallIcons_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles chkSmallIcons.CheckedChanged
        SetIconSize(chkSmallIcons, IconSize.Small)
    End Sub

    Private Sub chkMediumIcons_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles chkMediumIcons.CheckedChanged
        SetIconSize(chkMediumIcons, IconSize.Medium)
    End Sub

    Private Sub chkLargeIcons_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles chkLargeIcons.CheckedChanged
        SetIconSize(chkLargeIcons, IconSize.Large)
    End Sub

    ''' <summary>
    ''' Only the item being checked acts: unchecking the other two re-enters here and leaves at the first
    ''' check, so exactly one size stays checked. The size is kept for the group last right-clicked.
    ''' </summary>
    Private Sub SetIconSize(chk As BarCheckItem, Size As IconSize)
        If Not chk.Checked Then Exit Sub
        ISize = Size
        chkSmallIcons.Checked = chk Is chkSmallIcons
        chkMediumIcons.Checked = chk Is chkMediumIcons
        chkLargeIcons.Checked = chk Is chkLargeIcons
        If FormLoading OrElse FocusedNavBarGroup Is Nothing Then Exit Sub
        Reg.Set(FocusedNavBarGroup.Name & "IconSize", CStr(CInt(ISize)))
        Try
            FillFavorites(FocusedNavBarGroup)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the focused drawer form as a favourite of the given type; the server fills in its names and icon.
    ''' </summary>
    Private Function AddFavorite(fType As FavoriteType) As Boolean
        Dim frm As utForm = FocusedDrawerForm()
        If frm Is Nothing OrElse String.IsNullOrEmpty(frm.FormCode) Then Return False
        Return SaveFavorite(fType, frm.FormCode)
    End Function

    ''' <summary>
    ''' A new favourite at the end of its group; an empty form code makes it a separator.
    ''' </summary>
    Private Function SaveFavorite(fType As FavoriteType, FormCode As String) As Boolean
        Try
            Using svcProvider As New WCFServiceProvider
                svcProvider.channel.FormFavoriteSave(New FormFavorite With {
                    .FormFavoriteId = -1,
                    .FavoriteTypeId = fType,
                    .FormCode = FormCode,
                    .UserId = CurrentUser.UserId}, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds the focused drawer form to the group, or a separator.
    ''' </summary>
    Private Sub AddToGroup(navGrp As NavBarGroup, Optional Separator As Boolean = False)
        If Not If(Separator, SaveFavorite(GroupFavoriteType(navGrp), ""), AddFavorite(GroupFavoriteType(navGrp))) Then Exit Sub
        Try
            FillFavorites(navGrp)
            NavBarControl1.ActiveGroup = navGrp
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnAddSeparator_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddSeparator.ItemClick
        If FocusedNavBarGroup IsNot Nothing Then AddToGroup(FocusedNavBarGroup, True)
    End Sub

    Private Sub btnAddToTransactions_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddToTransactions.ItemClick
        AddToGroup(navBarTransactions)
    End Sub

    Private Sub btnAddToReports_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddToReports.ItemClick
        AddToGroup(navBarReports)
    End Sub

    Private Sub btnAddToDefinitions_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddToDefinitions.ItemClick
        AddToGroup(navBarDefinitions)
    End Sub

    Private Sub btnAddtoAddNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddtoAddNew.ItemClick
        If Not AddFavorite(FavoriteType.AddNew) Then Exit Sub
        Try
            FillAddNew()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnAddtoQuickSearch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddtoQuickSearch.ItemClick
        If Not AddFavorite(FavoriteType.QuickSearch) Then Exit Sub
        Try
            FillSearchTypes()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The Add New shortcuts or the quick search types are removed, ordered and sized in FavoriteCustomizeFrm,
    ''' then shown again here.
    ''' </summary>
    Private Sub CustomizeFavorites(fType As FavoriteType)
        Try
            Using frm As New FavoriteCustomizeFrm With {.FavoriteTypeId = fType}
                frm.ShowDialog(Me)
            End Using
            If fType = FavoriteType.AddNew Then FillAddNew() Else FillSearchTypes()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CustomizeFavorites(FavoriteType.AddNew)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        CustomizeFavorites(FavoriteType.QuickSearch)
    End Sub

#End Region

#Region "Add New and quick search"

    ''' <summary>
    ''' One item per Add New shortcut (singular form name, icon at the size set in FavoriteCustomizeFrm), each
    ''' opening a new record of its list.
    ''' </summary>
    Private Sub FillAddNew()
        Dim lst As List(Of FormFavorite)
        Using svcProvider As New WCFServiceProvider
            lst = svcProvider.channel.FormFavoriteList(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, CurrentLanguage.LanguageId, FavoriteType.AddNew)
        End Using
        For Each l As LinkPersistInfo In btnAddNew.LinksPersistInfo
            BarManager1.Items.Remove(l.Item)
        Next
        btnAddNew.LinksPersistInfo.Clear()
        For Each f As FormFavorite In lst
            Dim itm As New BarButtonItem With {.Caption = f.FormNameSingular, .Name = "btnForm" & f.FormFavoriteId, .Tag = f.FormCode}
            If f.SVGImage IsNot Nothing Then itm.ImageOptions.SvgImage = DrawingHelper.Byte2SVG(f.SVGImage)
            itm.ImageOptions.SvgImageSize = DrawingHelper.IconSizeToSize(CType(CInt(Reg.Get("AddNewIconSize", "1")), IconSize))
            AddHandler itm.ItemClick, AddressOf AddNewItem_ItemClick
            BarManager1.Items.Add(itm)
            btnAddNew.AddItem(itm)
        Next
    End Sub

    Private Sub AddNewItem_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(CStr(e.Item.Tag)), -1)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The quick search types; each item's value is its form code. The last type chosen is selected again.
    ''' </summary>
    Private Sub FillSearchTypes()
        Dim lst As List(Of FormFavorite)
        Using svcProvider As New WCFServiceProvider
            lst = svcProvider.channel.FormFavoriteList(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, CurrentLanguage.LanguageId, FavoriteType.QuickSearch)
        End Using
        For i As Integer = svgSearchType.Count - 1 To 0 Step -1
            svgSearchType.RemoveAt(i)
        Next
        ddlSearchType.Items.Clear()
        For Each f As FormFavorite In lst
            Dim ImageIndex As Integer = -1
            If f.SVGImage IsNot Nothing Then
                svgSearchType.Add(DrawingHelper.Byte2SVG(f.SVGImage))
                ImageIndex = svgSearchType.Count - 1
            End If
            ddlSearchType.Items.Add(New ImageComboBoxItem(f.FormName, f.FormCode, ImageIndex))
        Next
        Dim LastType As String = Reg.Get("SearchType", "")
        If lst.Exists(Function(f) f.FormCode = LastType) Then
            itmddlSearchType.EditValue = LastType
        ElseIf lst.Count > 0 Then
            itmddlSearchType.EditValue = lst(0).FormCode
        Else
            itmddlSearchType.EditValue = Nothing
        End If
    End Sub

    Private Sub ddlSearchType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlSearchType.EditValueChanged
        Dim SearchType As Object = CType(sender, BaseEdit).EditValue
        If FormLoading OrElse SearchType Is Nothing Then Exit Sub
        Reg.Set("SearchType", SearchType.ToString)
        itmtxtSearch.EditValue = Nothing
    End Sub

    Private Sub itmtxtSearch_ShownEditor(sender As Object, e As ItemClickEventArgs) Handles itmtxtSearch.ShownEditor
        Dim ed As TextEdit = TryCast(BarManager1.ActiveEditor, TextEdit)
        If ed IsNot Nothing Then ed.SelectAll()
    End Sub

    Private Sub txtSearch1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then QuickSearch(CType(sender, BaseEdit).Text)
    End Sub

    Private Sub txtSearch1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtSearch1.ButtonClick
        QuickSearch(CType(sender, BaseEdit).Text)
    End Sub

    ''' <summary>
    ''' Zero results show a notice, one opens its record, 2 to 100 open the picker, more than 100 ask for a
    ''' narrower search.
    ''' </summary>
    Private Sub QuickSearch(SearchText As String)
        Try
            If SearchText = "" OrElse itmddlSearchType.EditValue Is Nothing Then Exit Sub
            Dim SearchType As String = itmddlSearchType.EditValue.ToString
            Dim lstQSearchResult As List(Of QuickSearchResult)
            Using DataSvc As New WCFServiceProvider
                lstQSearchResult = DataSvc.channel.QuickSearch(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, SearchType, SearchText)
            End Using
            Select Case lstQSearchResult.Count
                Case 0
                    XtraMessageBox.Show(Res.GetRes("NoResultFound", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 1
                    ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(SearchType), lstQSearchResult(0).RecordId)
                Case Is > 100
                    XtraMessageBox.Show(Res.GetRes("MoreThan100", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    Using d As New QuickSearchFrm
                        d.lstQuickSearch = lstQSearchResult
                        If d.ShowDialog(Me) = DialogResult.OK Then
                            ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(SearchType), d.RecordId)
                        End If
                    End Using
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

#Region "User and session"

    Private Sub btnMyProfile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMyProfile.ItemClick
        Try
            ListHelper.OpenDetailsFormOutOfList(ListType.User, CurrentUser.UserId)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnChangePassword_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnChangePassword.ItemClick
        Using frm As New ChangePasswordFrm
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Another company of the user becomes the session's: its forms are closed, its permissions and the
    ''' favourites reloaded, and it is kept for the next login.
    ''' </summary>
    Private Sub btnCompany_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCompany.ItemClick
        Try
            Dim NewCompany As CompanyMini
            Using frm As New ChangeCompanyFrm
                If frm.ShowDialog(Me) <> DialogResult.OK OrElse frm.CompanyId = CurrentUser.CurrentCompany.CompanyId Then Exit Sub
                Using wcf As New WCFServiceProvider
                    NewCompany = wcf.channel.CompanyListByUser(CurrentUser.UserId).Find(Function(c) c.CompanyId = frm.CompanyId)
                End Using
            End Using
            If NewCompany Is Nothing OrElse Not CloseAllForms() Then Exit Sub
            CurrentUser.CurrentCompany = NewCompany
            Reg.Set("CompanyId", CStr(NewCompany.CompanyId))
            GetAllPermissions()
            Lookups.ClearCache()
            ShowSessionInfo()
            LoadMenus()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Closes every open form; False when one of them refused to close.
    ''' </summary>
    Private Function CloseAllForms() As Boolean
        For Each frm As Form In MdiChildren
            frm.Close()
        Next
        Return MdiChildren.Length = 0
    End Function

    Private Sub btnCloseAllForms_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCloseAllForms.ItemClick
        CloseAllForms()
    End Sub

    ''' <summary>
    ''' Hands the session over to another window (a login or a new main window): this one closes its forms,
    ''' hides, and closes when that window closes, so the application's message loop lives on until then.
    ''' </summary>
    Private Sub HandOver(NextForm As Form)
        If Not CloseAllForms() Then Exit Sub
        tmrTime.Stop()
        tmrNewVersion.Stop()
        tmrNotifications.Stop()
        Hide()
        AddHandler NextForm.FormClosed, Sub() Close()
        NextForm.Show()
    End Sub

    ''' <summary>
    ''' Back to the login window; the saved password is cleared so that the next start asks for it too.
    ''' </summary>
    Private Sub btnLogout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLogout.ItemClick
        Reg.Set("Password", "")
        _IsLogout = True
        HandOver(New LoginFrm)
    End Sub

    Private Sub btnExit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExit.ItemClick
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The application stays on with its forms open; it only goes out of sight until restored.
    ''' </summary>
    Private Sub btnHibernate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHibernate.ItemClick
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Lookups, theme colours, permissions and resources are read again from the server and the registry.
    ''' </summary>
    Private Sub btnClearCache_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClearCache.ItemClick
        Try
            Lookups.ClearCache()
            CachedThemeColors.Clear()
            BuildThemeColors()
            GetAllPermissions()
            Res.GetAllResources()
            XtraMessageBox.Show(Res.GetRes("CacheCleared", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

#Region "Language, skin and row height"

    Private Sub btnEnglish_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEnglish.ItemClick
        ChangeLanguage(1)
    End Sub

    Private Sub btnArabic_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnArabic.ItemClick
        ChangeLanguage(2)
    End Sub

    Private Sub btnFrench_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFrench.ItemClick
        ChangeLanguage(3)
    End Sub

    ''' <summary>
    ''' The session takes the language as the login does (language, resources, DevExpress texts), keeps it for
    ''' the next login, and a new main window is built in it (right to left for Arabic).
    ''' </summary>
    Private Sub ChangeLanguage(LangId As Integer)
        Dim OldLangId As Integer = CurrentLanguage.LanguageId
        If LangId = OldLangId OrElse Not CloseAllForms() Then Exit Sub
        Try
            SResources.SetCurrentLanguage(LangId)
            If CurrentLanguage Is Nothing Then Throw New ApplicationException(String.Format("Language {0} is not available.", LangId))
            Res.GetAllResources()
        Catch ex As Exception
            SResources.SetCurrentLanguage(OldLangId)
            SMessage.Show(ex, "")
            Exit Sub
        End Try
        Reg.Set("LangId", CStr(LangId))
        If LocalMdl.LanguageId <> 1 Then
            Localizer.Active = New SLocalizer
        Else
            Localizer.Active = Localizer.CreateDefaultLocalizer()
        End If
        MDIForm = New SMARTMDIFrm
        HandOver(MDIForm)
    End Sub

    ''' <summary>
    ''' The skin picked from btnSkin is kept for the next start (Program.LoadLastUsedSkin).
    ''' </summary>
    Private Sub SkinChanged(sender As Object, e As EventArgs)
        Reg.Set("SkinName", UserLookAndFeel.Default.SkinName)
    End Sub

    Private Sub btnRowHeight_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRowHeight.ItemClick
        Using frm As New RowHeightFrm With {.WithIconSize = True}
            ' Lists opened from now on take the row height; the drawer shows its icons at the new size now.
            If frm.ShowDialog(Me) = DialogResult.OK Then RefreshDrawer()
        End Using
    End Sub

#End Region

#Region "Administration"

    Private Sub btnUsers_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUsers.ItemClick
        OpenByCode("User", btnUsers.Caption)
    End Sub

    Private Sub btnPermissions_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPermissions.ItemClick
        OpenByCode("Permission", btnPermissions.Caption)
    End Sub

    Private Sub btnSecurity_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSecurity.ItemClick
        OpenByCode("SecurityFrm", btnSecurity.Caption)
    End Sub

    Private Sub btnForms_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnForms.ItemClick
        OpenByCode("Form", btnForms.Caption)
    End Sub

    Private Sub btnFormsDrawer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFormsDrawer.ItemClick
        OpenByCode("FormDrawer", btnFormsDrawer.Caption)
    End Sub

    Private Sub btnConnectionInfo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConnectionInfo.ItemClick
        Using frm As New ConnectionInfoFrm
            frm.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region "Notifications"

    Private Sub tmrNotifications_Tick(sender As Object, e As EventArgs) Handles tmrNotifications.Tick
        CheckNotifications()
    End Sub

    ''' <summary>
    ''' The count of today's notifications on btnNotifications, and an alert the first time there are any.
    ''' A server without notifications stops the timer and hides the button.
    ''' </summary>
    Private Sub CheckNotifications()
        Try
            Using wcf As New WCFServiceProvider
                NotificationsCount = wcf.channel.NotificationReport(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, Today).Count
            End Using
        Catch ex As Exception
            tmrNotifications.Stop()
            btnNotifications.Visibility = BarItemVisibility.Never
            Exit Sub
        End Try
        btnNotifications.Caption = NotificationsCount.ToString
        If NotificationsCount > 0 AndAlso Not IsAlertShowed Then
            AlertControl1.Show(Me, Res.GetRes("Notifications"), String.Format(Res.GetRes("YouHaveXNotifications", " ({0})"), NotificationsCount))
            IsAlertShowed = True
        End If
    End Sub

    ''' <summary>
    ''' The user's dashboards marked Show on startup, opened as the dashboard selection opens one, and the notifications
    ''' when the user chose to see them at start.
    ''' </summary>
    Private Sub OpenStartupWindows()
        Using wcf As New WCFServiceProvider
            For Each d In wcf.channel.DashboardList(CurrentUser.UserId, False).Where(Function(x) x.OnStartup)
                Dim frm As New DashboardFrm With {.Tag = "coDashboard", .MdiParent = Me, .DashboardId = d.DashboardId}
                frm.Show()
            Next
        End Using
        If Reg.Get("ShowNotificationsOnStarup", "0") = "1" Then OpenByCode("NotificationReportFrm", Res.GetRes("Notifications"))
    End Sub

    Private Sub btnNotifications_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNotifications.ItemClick
        OpenByCode("NotificationReportFrm", Res.GetRes("Notifications"))
    End Sub

    Private Sub AlertControl1_AlertClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl1.AlertClick
        OpenByCode("NotificationReportFrm", Res.GetRes("Notifications"))
    End Sub

#End Region

#Region "Version and about"

    ''' <summary>
    ''' When the server has a newer version the user may update now (the updater starts and this client
    ''' exits) or later; the notice stays in the status bar.
    ''' </summary>
    Private Sub tmrNewVersion_Tick(sender As Object, e As EventArgs) Handles tmrNewVersion.Tick
        Dim ret As String
        Dim UpdateInfo As String = ""
        Try
            Using wcf As New WCFServiceProvider
                ret = wcf.channel.CheckForUpdates(FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion, UpdateInfo)
            End Using
        Catch ex As Exception
            ' Asked again at the next tick.
            Exit Sub
        End Try
        If ret <> "NEW_VERSION" Then Exit Sub
        tmrNewVersion.Stop()
        lblNewVersion.Visibility = BarItemVisibility.Always
        ShowNewVersion()
    End Sub

    ''' <summary>
    ''' The notice in the status bar offers the update again.
    ''' </summary>
    Private Sub lblNewVersion_ItemClick(sender As Object, e As ItemClickEventArgs) Handles lblNewVersion.ItemClick
        ShowNewVersion()
    End Sub

    Private Sub ShowNewVersion()
        Using frm As New NewVersionFrm
            If frm.ShowDialog(Me) = DialogResult.OK Then Program.CheckForUpdates()
        End Using
    End Sub

    Private Sub btnVersion_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVersion.ItemClick
        XtraMessageBox.Show(String.Format("{0}{1}{2}: {3}{1}{4}: {5}", btnVersion.Caption, vbNewLine,
                                          Res.GetRes("ClientVersion"), CurrentUser.ClientVersion,
                                          Res.GetRes("ServerVersion"), CurrentUser.ServerVersion),
                            ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnLORSAZOWebsite_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLORSAZOWebsite.ItemClick
        Try
            Process.Start("http://www.lorsazo.example")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnAbout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAbout.ItemClick
        Using frm As New XtraForm With {.Text = btnAbout.Caption.Replace("...", ""), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                        .StartPosition = FormStartPosition.CenterParent, .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False}
            Dim ctl As New CopyrightFooterCtrl With {.Dock = DockStyle.Fill}
            frm.ClientSize = ctl.Size
            frm.Controls.Add(ctl)
            frm.SetRTL()
            ctl.LoadInfo(True)
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' The rating picked in the status bar opens the feedback form with it.
    ''' </summary>
    Private Sub btnRating_EditValueChanged(sender As Object, e As EventArgs) Handles btnRating.EditValueChanged
        If btnRating.EditValue Is Nothing OrElse CDec(btnRating.EditValue) = 0 Then Exit Sub
        Using frm As New RatingFrm With {.Rating = CDec(btnRating.EditValue)}
            frm.ShowDialog(Me)
        End Using
        btnRating.EditValue = 0D
    End Sub

#End Region

End Class
