' A dialog lists the current user's form favorites of one kind, either add-new or quick-search, as
' links in a nav bar group. A right-click menu on that group lets the user remove or reorder a
' favorite and pick its icon size. The caller sets FavoriteTypeId before the form loads. Load then
' chooses the kind, the registry key and the starting icon size, and fills the group through
' FillFavorites. Remove and move call the WCF service and then call FillFavorites again, while a
' size change only calls FillFavorites again.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports LORSAZO.Model
Imports LORSAZO.Model.Utility
Public Class FavoriteCustomizeFrm

    ''' <summary>
    ''' Must be set before Load; a value matching neither case in Load leaves fType and RegName
    ''' unset.
    ''' </summary>
    Public FavoriteTypeId As Integer
    Dim fType As FavoriteType
    ''' <summary>
    ''' Stays True until the first fill is done, so the checkbox handlers fired by FillFavorites
    ''' during Load only record ISize and do not fill the group a second time.
    ''' </summary>
    Dim FormLoading As Boolean = True
    Dim RegName As String
    Dim ISize As IconSize = IconSize.Small
    Dim btnSize As Size

    ''' <summary>
    ''' Set by the right-click handler; the remove, move and size actions later work on this item
    ''' and group.
    ''' </summary>
    Dim FocusedItem As DevExpress.XtraNavBar.NavBarItem = Nothing
    Dim FocusedNavBarGroup As DevExpress.XtraNavBar.NavBarGroup = Nothing
    Private Sub NewButtonCustomizeFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Select Case FavoriteTypeId
            Case FavoriteType.AddNew
                RegName = "AddNewIconSize"
                ' The stored text is the ISizeInt that FillFavorites writes, 1 to 3, converted
                ' straight to the enum; with no stored value it starts at "1".
                ISize = CInt(Reg.Get(RegName, "1"))
                fType = FavoriteType.AddNew
                Text = "Add New Customization"
            Case FavoriteType.QuickSearch
                ' An empty RegName makes FillFavorites skip saving the size, and quick search
                ' stays at small icons because the other two choices are disabled.
                RegName = ""
                ISize = IconSize.Small
                fType = FavoriteType.QuickSearch
                Text = "Quick Search Customization"
                chkLargeIcons.Enabled = False
                chkMediumIcons.Enabled = False
        End Select
        FillFavorites(NavBarGroup1)
        FormLoading = False
    End Sub
    Private Sub NavBarControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles NavBarControl1.MouseClick
        ' Only a plain right-click with no modifier keys opens the menu.
        If e Is Nothing OrElse e.Button <> MouseButtons.Right OrElse Control.ModifierKeys <> Keys.None Then Return
        ' The item buttons are turned off first, so a click on a group header or on empty space
        ' leaves them disabled.
        btnRemove.Enabled = False
        btnMoveDown.Enabled = False
        btnMoveUp.Enabled = False
        Dim info As DevExpress.XtraNavBar.NavBarHitInfo = NavBarControl1.CalcHitInfo(e.Location)
        If info.Group Is Nothing Then Return
        FocusedNavBarGroup = info.Group
        ' The handlers are detached while the checkboxes are matched to the group's Tag (1 small,
        ' 2 medium, 3 large), so setting Checked here does not fill the group again.
        RemoveHandler chkSmallIcons.CheckedChanged, AddressOf chkSmallIcons_CheckedChanged
        RemoveHandler chkMediumIcons.CheckedChanged, AddressOf chkMediumIcons_CheckedChanged
        RemoveHandler chkLargeIcons.CheckedChanged, AddressOf chkLargeIcons_CheckedChanged
        chkSmallIcons.Checked = False
        chkMediumIcons.Checked = False
        chkLargeIcons.Checked = False
        Select Case CInt(FocusedNavBarGroup.Tag)
            Case 1
                chkSmallIcons.Checked = True
            Case 2
                chkMediumIcons.Checked = True
            Case 3
                chkLargeIcons.Checked = True
        End Select
        AddHandler chkSmallIcons.CheckedChanged, AddressOf chkSmallIcons_CheckedChanged
        AddHandler chkMediumIcons.CheckedChanged, AddressOf chkMediumIcons_CheckedChanged
        AddHandler chkLargeIcons.CheckedChanged, AddressOf chkLargeIcons_CheckedChanged

        If info.InLink Then
            lblSelectedItem.Caption = info.Link.Caption
            lblSelectedItem.Visibility = BarItemVisibility.Always
            FocusedItem = info.Link.Item
            btnRemove.Enabled = True
            btnMoveDown.Enabled = True
            btnMoveUp.Enabled = True
        Else
            lblSelectedItem.Visibility = BarItemVisibility.Never
            FocusedItem = Nothing
        End If

        mnuFavorite.ShowPopup(Control.MousePosition)
    End Sub
    Private Sub FillFavorites(navGrp As DevExpress.XtraNavBar.NavBarGroup)
        Dim ISizeInt As Integer

        Dim navItem As DevExpress.XtraNavBar.NavBarItem
        Dim formFavorites As List(Of FormFavorite)
        Try
            ' Maps the size to its checkbox and to a number from 1 to 3; for example, Medium
            ' checks chkMediumIcons and saves "2" to the registry.
            Select Case ISize
                Case IconSize.Small
                    chkSmallIcons.Checked = True
                    ISizeInt = 1
                Case IconSize.Medium
                    chkMediumIcons.Checked = True
                    ISizeInt = 2
                Case IconSize.Large
                    chkLargeIcons.Checked = True
                    ISizeInt = 3
            End Select
            btnSize = DrawingHelper.IconSizeToSize(ISize)
            ' Read back by the right-click handler to show which size the group currently uses.
            navGrp.Tag = CInt(ISize)
            ' The links are cleared before the list is fetched again, so the group shows the
            ' server's current set and order.
            navGrp.ItemLinks.Clear()
            If RegName <> "" Then
                Reg.Set(RegName, ISizeInt.ToString)
            End If
            Using svcProvider As New LORSAZO.WCFReference.WCFServiceProvider
                formFavorites = svcProvider.channel.FormFavoriteList _
                (CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, CurrentLanguage.LanguageId, fType)
            End Using
            For Each f As FormFavorite In formFavorites
                navItem = New DevExpress.XtraNavBar.NavBarItem
                ' Add-new favorites show the singular form name; quick-search favorites show the
                ' plain form name.
                navItem.Caption = IIf(FavoriteTypeId = FavoriteType.AddNew, f.FormNameSingular, f.FormName).ToString
                ' Holds the favorite id behind a fixed prefix, for example id 42 becomes
                ' "btnForm42"; remove and move take the id back out by stripping that prefix.
                navItem.Name = "btnForm" & f.FormFavoriteId
                navItem.Tag = f.FormCode
                With navItem
                    If f.SVGImage IsNot Nothing Then .ImageOptions.SvgImage = DrawingHelper.Byte2SVG(f.SVGImage)
                    .ImageOptions.SmallImageSize = btnSize
                End With
                navGrp.ItemLinks.Add(navItem)
            Next
        Catch ex As Exception
            ' Any failure in the fill is shown to the user, and the group may stay empty after the
            ' clear above.
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub btnRemove_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemove.ItemClick
        Using svcProvider As New LORSAZO.WCFReference.WCFServiceProvider
            ' Deletion is sent as a save of the favorite with IsDeleted set, keyed only by the id
            ' taken from the focused item's name.
            Dim frmFavorite = New FormFavorite With {
                .FormFavoriteId = CInt(FocusedItem.Name.Replace("btnForm", "")),
                .IsDeleted = True,
                .UserId = CurrentUser.UserId
                }
            svcProvider.channel.FormFavoriteSave(frmFavorite, CurrentUser.UserId)
        End Using

        FillFavorites(FocusedNavBarGroup)
    End Sub


    Private Sub chkSmallIcons_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkSmallIcons.CheckedChanged
        ' Unchecking is ignored. Checking one box unchecks the other two, and their handlers
        ' return at once because they are now unchecked, so only one box stays checked.
        If Not chkSmallIcons.Checked Then Exit Sub
        chkLargeIcons.Checked = Not chkSmallIcons.Checked
        chkMediumIcons.Checked = Not chkSmallIcons.Checked
        ISize = IconSize.Small
        ' During Load only ISize changes; Load itself fills the group afterwards.
        If FormLoading Then
            Exit Sub
        End If
        FillFavorites(FocusedNavBarGroup)
    End Sub

    Private Sub chkMediumIcons_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkMediumIcons.CheckedChanged
        If Not chkMediumIcons.Checked Then Exit Sub
        chkSmallIcons.Checked = Not chkMediumIcons.Checked
        chkLargeIcons.Checked = Not chkMediumIcons.Checked
        ISize = IconSize.Medium
        If FormLoading Then
            Exit Sub
        End If
        FillFavorites(FocusedNavBarGroup)
    End Sub

    Private Sub chkLargeIcons_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkLargeIcons.CheckedChanged
        If Not chkLargeIcons.Checked Then Exit Sub
        chkSmallIcons.Checked = Not chkLargeIcons.Checked
        chkMediumIcons.Checked = Not chkLargeIcons.Checked
        ISize = IconSize.Large
        If FormLoading Then
            Exit Sub
        End If
        FillFavorites(FocusedNavBarGroup)
    End Sub


    Private Sub btnMoveUp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMoveUp.ItemClick
        ' -1 moves the focused favorite up and +1 moves it down; the server does the reordering.
        MoveUpDown(-1)
    End Sub

    Private Sub btnMoveDown_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMoveDown.ItemClick
        MoveUpDown(1)
    End Sub

    Private Sub MoveUpDown(Direction As Integer)
        Dim ItemId As Integer = -1

        ItemId = CInt(FocusedItem.Name.Replace("btnForm", ""))
        If ItemId <> -1 Then
            Using svcProvider As New LORSAZO.WCFReference.WCFServiceProvider
                svcProvider.channel.FormFavoriteMoveUpDown(ItemId, Direction, CurrentUser.UserId)
            End Using
            ' The group is filled again so it shows the order the server now holds.
            FillFavorites(FocusedNavBarGroup)
        End If
    End Sub
End Class
