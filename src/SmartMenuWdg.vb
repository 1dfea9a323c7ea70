''' <summary>
''' A dashboard widget that shows a tile grid of forms and opens the chosen form when a tile is
''' clicked. What the grid holds depends on the widget type of DashItem: the general drawer menu, or
''' the current user's favourites of one matching favourite type. ControlLoad applies tile sizes and
''' colours from DashItem, and BindData fetches rows through the WCF service. DashItem must be set
''' before either call, since both read it. The click handler picks how to open a form from the
''' runtime type of the focused row.
''' </summary>
Public Class SmartMenuWdg
    Implements IWidget

    Public Property DashItem As Model.Common.DashboardItem Implements IWidget.DashItem

    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Return Me.grdMenu
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad
        ControlPropertiesChanged()
    End Sub

    Public Sub BindData(FromDate As Date, ToDate As Date) Implements IWidget.BindData
        ' -1 means "no favourite type"; SmartMenu and any widget type not listed below keep it and
        ' so get the drawer menu.
        Dim FavType As Model.Utility.FavoriteType = -1
        Select Case DashItem.WidgetTypeId
            Case Model.Common.WidgetType.Dashboard
                FavType = Model.Utility.FavoriteType.Dashboard
            Case Model.Common.WidgetType.Scheduler
                FavType = Model.Utility.FavoriteType.Scheduler
            Case Model.Common.WidgetType.Module
                FavType = Model.Utility.FavoriteType.Module
            Case Model.Common.WidgetType.List
                FavType = Model.Utility.FavoriteType.List
            Case Model.Common.WidgetType.SmartMenu
                FavType = -1
        End Select

        If FavType = -1 Then
            Dim lst As List(Of Model.Utility.utForm)
            Using ws As New WCFReference.WCFServiceProvider
                lst = ws.channel.FormDrawerMenu(PublicMdl.CurrentLanguage.LanguageId, 1, False)
            End Using
            ' Rows with FormId -1 are dropped here, so they never become tiles.
            grdMenu.DataSource = (From l In lst Where l.FormId <> -1).ToList
        Else
            Dim lst As List(Of Model.Utility.FormFavorite)
            Using ws As New WCFReference.WCFServiceProvider
                ' Favourites are scoped to the current company, user and language as well as the
                ' mapped favourite type.
                lst = ws.channel.FormFavoriteList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, PublicMdl.CurrentLanguage.LanguageId, FavType)
            End Using
            grdMenu.DataSource = lst
        End If
    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged
        Dim iWidth As Integer = DashItem.ButtonWidth
        Dim iHeight As Integer = DashItem.ButtonHeight
        Dim iIcon As Integer = DashItem.IconSize
        grdvMenuTile.OptionsTiles.ItemSize = New Size(iWidth, iHeight)
        ' Assumes the tile template has at least two elements: index 0 takes the icon size, index
        ' 1 the form-name background.
        grdvMenuTile.TileTemplate(0).ImageOptions.SvgImageSize = New Size(iIcon, iIcon)
        grdvMenuTile.TileTemplate(1).Appearance.Normal.BackColor = Color.FromArgb(DashItem.FormNameBG)
    End Sub

    Private Sub grdvTile_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdvMenuTile.ItemClick
        ' With no focused row, a click does nothing.
        If grdvMenuTile.GetFocusedRow() IsNot Nothing Then
            ' The row cast must match what BindData bound: utForm for SmartMenu and unlisted types,
            ' FormFavorite for the favourite types.
            Select Case True
                Case TypeOf grdvMenuTile.GetFocusedRow() Is Model.Utility.utForm
                    Dim form As Model.Utility.utForm
                    form = grdvMenuTile.GetFocusedRow
                    FormsHelper.OpenForm(form.FormCode, form.FormName)
                Case Else
                    Dim fav As Model.Utility.FormFavorite
                    fav = grdvMenuTile.GetFocusedRow
                    ' List favourites open through ListHelper with the list type derived from
                    ' FormCode and -1, rather than by form code.
                    If fav.FavoriteTypeId = Model.Utility.FavoriteType.List Then
                        ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(fav.FormCode), -1)
                    Else
                        FormsHelper.OpenForm(fav.FormCode, fav.FormName)
                    End If
            End Select
        End If

    End Sub

    Private Sub grdvMenuTile_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdvMenuTile.ItemCustomize
        ' Only items that have elements get the icon background; other items keep the default
        ' colour.
        If e.Item IsNot Nothing AndAlso e.Item.Elements.Count <> 0 Then
            e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(DashItem.IconBG)
        End If
    End Sub
End Class
