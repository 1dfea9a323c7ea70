' Edits one fixed-asset posting profile: a name, a level chosen from a lookup, and a grid of
' items, each holding a reference plus assets, debit and credit accounts. On load the controls are
' set up first, and then the record named by _RecordId is fetched through the WCF service. The
' grid is bound straight to obj.PostProfileItems, so grid edits change the object that Save later
' sends. Deleting a row only flags it, and a row filter hides flagged rows. F1 on a grid cell
' opens a browse dialog that fills an id and name pair on the focused item.
Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class FAPostProfileFrm

    ''' <summary>
    ''' A value of -1 marks an unsaved profile. Save sends this value as PostProfileId and then
    ''' replaces it with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Holds the profile being edited. Its PostProfileItems list is the grid's data source, so the
    ''' grid and this object share one list.
    ''' </summary>
    Private obj As New FAPostProfile()

    Public lControl As ListCtl
    ''' <summary>
    ''' Cached by RefreshFocusedRow whenever focus moves or a row is started. KeyDown acts on this
    ''' item rather than on the grid.
    ''' </summary>
    Private FocusedRow As FAPostProfileItem

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)

    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblBasedOn.SetRes("BasedOn", ":")
        lblProfileName.SetRes("ProfileName", ":")
        colCrAccountName.SetRes("CrAccountName")
        colDbAccountName.SetRes("DbAccountName")
        colRefName.SetRes("Reference")

    End Sub

    Private Sub InitializeControls()

        Try
            ' The details bar is given the list control and the current id; its
            ' SelectedRecordChanged and Save events then drive this form.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlPostProfileLevel.FillLookup(LookupTypeEnum.PostProfileLevel, False, "", True, True, -1, -1, "")

            txtName.SetReqField()
            ddlPostProfileLevel.SetReqField()

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()

        Try
            ' With -1 no fetch happens and obj keeps its current instance, which on first load is
            ' the empty profile from the field initializer.
            If _RecordId <> -1 Then

                Using proxy As New WCFServiceProvider()
                    obj = proxy.channel.FAPostProfileRow(_RecordId)
                End Using

                If obj IsNot Nothing Then
                    txtName.Text = obj.PostProfileName
                    ddlPostProfileLevel.EditValue = obj.PostProfileLevelId
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.PostProfileName
                Else
                    ' The record was not found; the form continues as a new profile.
                    obj = New FAPostProfile()
                    _RecordId = -1
                    txtName.Text = ""
                    ddlPostProfileLevel.EditValue = Nothing
                    Me.Text = Res.GetRes("[New]")
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If

            ' Runs on every path, so after a fetch the grid is rebound to the list that came from
            ' the service.
            grdPostProfileItems.DataSource = obj.PostProfileItems


        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindObjItems()
        ' Refreshing re-runs CustomRowFilter, which makes a row that was just flagged as deleted
        ' disappear from view.
        grdView.RefreshData()
    End Sub

    Private Function Save() As Boolean
        Try

            If Not IsValidForm() Then
                Return False
            End If

            ' For a new profile this sends -1 as the id.
            obj.PostProfileId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId

            obj.PostProfileName = txtName.Text
            ' IsValidForm has already rejected Nothing and DBNull here, so a selected lookup value
            ' is assigned.
            obj.PostProfileLevelId = ddlPostProfileLevel.EditValue

            ' Assigns back the list that the grid was bound to, so new rows and rows flagged as
            ' deleted are both included.
            obj.PostProfileItems = grdPostProfileItems.DataSource

            Using proxy As New WCFServiceProvider
                ' Storing the returned id means a later Save on this form sends that id instead of
                ' -1.
                _RecordId = proxy.channel.FAPostProfileSave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only a completely empty name is rejected; a name made only of spaces passes.
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField"))
        If ddlPostProfileLevel.EditValue Is Nothing OrElse IsDBNull(ddlPostProfileLevel.EditValue) Then err.SetError(ddlPostProfileLevel, Res.GetRes("RequiredField"))

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Save returns False both when validation fails and when an exception is shown, so the
        ' details bar is told that the save failed in either case.
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Clearing obj's list in place and rebinding it keeps the grid tied to the same list that Save
    ''' sends. The level selection and the object's other fields are left as they are.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""

        obj.PostProfileItems.Clear()
        grdPostProfileItems.DataSource = obj.PostProfileItems
        grdPostProfileItems.RefreshDataSource()

        Me.Text = Res.GetRes("[New]")
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Maps the data-source index to its item, so the filter can check the item's IsDeleted
        ' flag.
        Dim curItem As FAPostProfileItem = CType(CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow), FAPostProfileItem)
        If curItem IsNot Nothing AndAlso curItem.IsDeleted = True Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()

        Try
            ' GetRow gives Nothing when the handle matches no data row, which leaves FocusedRow
            ' empty.
            FocusedRow = CType(grdView.GetRow(grdView.FocusedRowHandle), FAPostProfileItem)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        ' When nothing is focused, for example in an empty grid, any key press adds a blank item
        ' and then focuses it. The key can then act on that new row.
        If IsNothing(FocusedRow) Then
            CType(grdPostProfileItems.DataSource, BindingList(Of FAPostProfileItem)).Add(New FAPostProfileItem)
            RefreshFocusedRow()
        End If
        If Not FocusedRow Is Nothing Then
            If e.KeyCode = Keys.F1 Then
                ' The focused column decides which id and name pair the browse dialog fills.
                Select Case grdView.FocusedColumn.Name
                    Case colRefName.Name
                        Dim Handler As QBrowseResult = Nothing
                        ' The reference list depends on the chosen level: the FA item, category,
                        ' location or type that FAItemFrm and the depreciation match. A level
                        ' outside these four cases leaves Handler Nothing, and the row is unchanged.
                        Select Case CInt(ddlPostProfileLevel.EditValue)
                            Case CType(PostProfileLevel.[Item], Integer)
                                Handler = QBrowse.ShowListView(ListType.FAItem, -1, -1, -1, -1, True)
                            Case CType(PostProfileLevel.[Group], Integer)
                                Handler = QBrowse.ShowTreeView(ListType.FACategory, -1, -1)
                            Case CType(PostProfileLevel.Location, Integer)
                                Handler = QBrowse.ShowListView(ListType.FALocation, -1, -1, -1, -1, True)
                            Case CType(PostProfileLevel.[Type], Integer)
                                Handler = QBrowse.ShowListView(ListType.Lookup, LookupTypeEnum.FAItemType, -1, -1, -1, True)
                        End Select

                        If Not Handler Is Nothing Then
                            ' The browse result gives both the stored id and the text shown in the
                            ' grid; the refresh then redraws the row.
                            FocusedRow.RefId = Handler.QValue
                            FocusedRow.RefName = Handler.QText
                            grdView.RefreshData()
                        End If

                    Case colAssetsAccountName.Name
                        Dim Handler As QBrowseResult = Nothing
                        ' Assets, debit and credit cells all browse the same account list and
                        ' differ only in which pair they write.
                        Handler = QBrowse.ShowListView(ListType.Account, -1, -1, -1, -1, True)
                        If Not Handler Is Nothing Then
                            FocusedRow.AssetsAccountId = Handler.QValue
                            FocusedRow.AssetsAccountName = Handler.QText
                            grdView.RefreshData()
                        End If

                    Case colDbAccountName.Name
                        Dim Handler As QBrowseResult = Nothing
                        Handler = QBrowse.ShowListView(ListType.Account, -1, -1, -1, -1, True)
                        If Not Handler Is Nothing Then
                            FocusedRow.DbAccountId = Handler.QValue
                            FocusedRow.DbAccountName = Handler.QText
                            grdView.RefreshData()
                        End If

                    Case colCrAccountName.Name
                        Dim Handler As QBrowseResult = Nothing
                        Handler = QBrowse.ShowListView(ListType.Account, -1, -1, -1, -1, True)
                        If Not Handler Is Nothing Then
                            FocusedRow.CrAccountId = Handler.QValue
                            FocusedRow.CrAccountName = Handler.QText
                            grdView.RefreshData()
                        End If

                End Select

            ElseIf e.KeyCode = Keys.Delete Then
                ' This is a soft delete: the item stays in the list and is sent on Save, but the
                ' row filter hides it from the grid.
                FocusedRow.IsDeleted = True
                BindObjItems()
            End If
        End If
    End Sub

End Class
