' A dashboard widget that runs a quick search for records of a chosen type. BindData loads the
' user's quick-search favorites from the WCF service. It fills the type dropdown with each
' favorite's name, code and SVG icon, then selects the first one. Pressing Enter or clicking the
' edit's button sends the typed text and the selected type code to the service. The number of
' matches decides the result: a message, opening the single record directly, or a picker dialog. A
' search needs a selected type, which BindData supplies.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility
Imports LORSAZO.WCFReference

Public Class SearchBoxWdg
    Implements IWidget


    Private _DashItem As DashboardItem
    Public Property DashItem As DashboardItem Implements IWidget.DashItem
        Get
            Return _DashItem
        End Get
        Set(ByVal value As DashboardItem)
            _DashItem = value
        End Set
    End Property
    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Return Nothing
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad

    End Sub


    ''' <summary>
    ''' Fills the search-type dropdown and ignores the date range. Any service or conversion error
    ''' is reported through SMessage, and the dropdown stays as far as it was filled.
    ''' </summary>
    Public Sub BindData(FromDate As Date, ToDate As Date) Implements IWidget.BindData
        Dim lstFavorites As List(Of FormFavorite)

        Try
            Using DataSvc As New WCFServiceProvider
                lstFavorites = DataSvc.channel.FormFavoriteList(PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                                                                 PublicMdl.CurrentUser.UserId,
                                                                 PublicMdl.CurrentLanguage.LanguageId,
                                                                 FavoriteType.QuickSearch)

            End Using

            ' Icons are added in favorite order, and favorites without an image are skipped. Each
            ' combo item then points to its icon by the favorite's own ImageIndex, not by the
            ' position here.
            ClearSVGImageCollection(svgSearchType)
            Dim Svg As DevExpress.Utils.Svg.SvgImage
            For Each itm As FormFavorite In lstFavorites
                If Not itm.SVGImage Is Nothing Then
                    Svg = DrawingHelper.Byte2SVG(itm.SVGImage)
                    svgSearchType.Add(Svg)
                End If
            Next

            ddlSearchType.Properties.Items.Clear()

            ddlSearchType.Properties.SmallImages = svgSearchType
            For Each itm As FormFavorite In lstFavorites
                Dim btnForm As DevExpress.XtraEditors.Controls.ImageComboBoxItem
                btnForm = New DevExpress.XtraEditors.Controls.ImageComboBoxItem(itm.FormName, itm.FormCode, itm.ImageIndex)
                Me.ddlSearchType.Properties.Items.Add(btnForm)
            Next
            ' Preselecting the first favorite lets a search run without the user picking a type
            ' first.
            If lstFavorites.Count > 0 Then ddlSearchType.SelectedIndex = 0
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub ClearSVGImageCollection(img As DevExpress.Utils.SvgImageCollection)
        ' Walking backward keeps the indexes still to be removed from shifting. The loop stops at
        ' 1, so the first image stays in the collection. For example, with 4 images, indexes 3, 2
        ' and 1 are removed and one remains.
        For i As Integer = img.Count - 1 To 1 Step -1
            img.RemoveAt(i)
        Next
    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            QuickSearch(txtSearch.Text)
        End If
    End Sub

    Private Sub txtSearch_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSearch.ButtonClick
        QuickSearch(txtSearch.Text)
    End Sub

    Private Sub QuickSearch(SearchText As String)
        Try
            ' Empty text sends nothing. If no type is selected, focus moves to the dropdown
            ' instead of searching.
            If SearchText = "" Then Exit Sub
            If ddlSearchType.EditValue Is Nothing Then
                ddlSearchType.Focus()
                Exit Sub
            End If
            ' EditValue holds the selected item's FormCode. It is sent as the search type and
            ' later maps to the list type whose details form opens.
            Dim SearchType As String = ddlSearchType.EditValue.ToString

            Using DataSvc As New WCFServiceProvider
                Dim lstQSearchResult As List(Of QuickSearchResult) = DataSvc.channel.QuickSearch(PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                                                                                               PublicMdl.CurrentUser.UserId,
                                                                                               SearchType,
                                                                                               SearchText)
                ' The match count picks the outcome: none shows a message, one opens that record
                ' directly, 2 to 100 go to a picker dialog, and more than 100 ask for a narrower
                ' search. For example, 150 matches show the MoreThan100 message and return focus
                ' to the text box.
                Select Case lstQSearchResult.Count
                    Case 0
                        XtraMessageBox.Show(PublicMdl.Res.GetRes("NoResultFound", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        SearchSetFocus()
                    Case 1
                        ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(SearchType),
                                                    lstQSearchResult(0).RecordId)
                    Case Else
                        If lstQSearchResult.Count > 100 Then
                            XtraMessageBox.Show(PublicMdl.Res.GetRes("MoreThan100", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            SearchSetFocus()
                            Exit Sub
                        End If

                        Using d As New QuickSearchFrm
                        d.lstQuickSearch = lstQSearchResult
                        ' Only OK opens a record, using the RecordId the dialog exposes.
                        ' Cancelling returns focus to the search text.
                        If d.ShowDialog = DialogResult.OK Then
                            Dim SelectedRecordId As Integer = d.RecordId
                            ListHelper.OpenDetailsFormOutOfList(FormsHelper.GetListType(SearchType),
                                      SelectedRecordId)
                        Else
                            SearchSetFocus()
                        End If
                        End Using
                End Select
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub SearchSetFocus()
        txtSearch.Focus()
    End Sub

End Class
