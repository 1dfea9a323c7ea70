''' <summary>
''' A form to Add/Edit ViolationType records.
''' </summary>
Public Class ViolationTypeFrm

#Region " Members Declarations "

    ''' <summary>
    ''' Contains the Record Id.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' List control handed to the details bar in InitializeControls, so it must be set before the
    ''' form loads.
    ''' </summary>
    Public lControl As ListCtl

    ''' <summary>
    ''' Contains the ViolationType object.
    ''' </summary>
    Dim obj As Model.HR.ViolationType = Nothing

    ''' <summary>
    ''' Counter for temporary ids of penalties added on this form. Each new penalty takes the next
    ''' lower value: the first gets -2, then -3, so every one differs from the -1 "add" mark kept in
    ''' txtPenaltyName.Tag.
    ''' </summary>
    Dim ItemId As Integer = -1

#End Region 'Members Declarations

#Region " Private Methods "


    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Runs after InitializeComponent because the captions and right-to-left settings apply to
        ' controls that must already exist.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)

    End Sub
    ''' <summary>
    ''' Localize the language of the form.
    ''' </summary>
    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
        Me.lblName.SetRes("Name", ":")
    End Sub

    ''' <summary>
    ''' Initialize the controls on the form.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            'Fill lookups in DropDown
            ddlImage.FillLookup(LORSAZO.Model.Common.LookupTypeEnum.ImageList, False, True, "", True, -1, -1, "")

            ' The list control is assigned before LoadControl so the details bar can use it while
            ' loading the record.
            DetailsBarCtl1.CurrentListControl = lControl

            DetailsBarCtl1.LoadControl(_RecordId)


            txtName.SetReqField()

            'Colors
            txtPenaltySortNo.SetColor(LORSAZO.Model.Common.ThemeColorType.MainColor)
            txtPenaltyName.SetColor(LORSAZO.Model.Common.ThemeColorType.SecondColor)
            txtAltPenaltyName.SetColor(LORSAZO.Model.Common.ThemeColorType.SecondColor)

            colSortNo.SetColor(LORSAZO.Model.Common.ThemeColorType.MainColor)
            colPenaltyName.SetColor(LORSAZO.Model.Common.ThemeColorType.SecondColor)
            colAltPenaltyName.SetColor(LORSAZO.Model.Common.ThemeColorType.SecondColor)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fill the form with the record to be used.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            ' A _RecordId of -1 means a new record; any other value is fetched from the service.
            If _RecordId <> -1 Then
                Using ws As New WCFReference.WCFServiceProvider
                    obj = ws.channel.ViolationTypeRow(_RecordId)
                End Using

                ' When the service returns Nothing, the controls keep their previous values.
                If Not obj Is Nothing Then
                    txtName.Text = obj.TypeName
                    txtAltName.Text = obj.AltTypeName
                    txtSortNo.EditValue = obj.SortNo
                    ddlImage.EditValue = obj.ImageIndex

                    chkIsActive.Checked = obj.IsActive
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo

                    Me.Text = obj.TypeName

                End If
            Else
                ' A new empty object gives the penalty grid and the penalty editor an object to
                ' work on for a new record.
                obj = New Model.HR.ViolationType
                Me.Text = Res.GetRes("[New]", "")
            End If

            ' The grid is bound directly to obj.Penalties, so penalty adds, edits and deletes
            ' change this list, and Save reads the same list back from DataSource.
            grdPenalties.DataSource = obj.Penalties

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Save the record that is on the screen.
    ''' </summary>
    ''' <returns>True if saved and False if not.</returns>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            ' A fresh object is filled from the controls rather than changing obj; only the
            ' penalty list is shared with obj.
            Dim _obj As New Model.HR.ViolationType

            ' Sends -1 for a new record, otherwise the id of the record being edited.
            _obj.TypeId = _RecordId
            _obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            _obj.TypeName = txtName.Text
            _obj.AltTypeName = txtAltName.Text
            _obj.SortNo = CIntSafe(txtSortNo.EditValue)
            _obj.ImageIndex = CIntSafe(ddlImage.EditValue)
            _obj.IsActive = chkIsActive.Checked
            _obj.Penalties = grdPenalties.DataSource

            Using ws As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so a new record becomes an edit of the saved
                ' one on the next save.
                _RecordId = ws.channel.ViolationTypeSave(_obj, CurrentUser.UserId)
            End Using
            ' Reloads the saved record, replacing obj and the penalty list with what the service
            ' returns.
            BindDataRow()

            Return True

        Catch ex As Exception
            SMessage.Show(ex)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Check if the form is valid for saving.
    ''' </summary>
    ''' <returns>Return True if the form is valid and False if it is not valid</returns>
    Private Function IsValidForm() As Boolean

        ' Clears earlier marks so HasErrors reflects only this check.
        err.ClearErrors()

        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors

    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lookups are filled and the details bar loaded before binding, so ddlImage.EditValue is
        ' set against a filled list.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Moving to another record in the details bar reloads the form for that id.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        ' The result is passed back to the details bar through e.
        e.Succeded = Save()
        'In case SaveAndNew = True then
        'this mean that the caller want a blank form to add a new record
        If e.Succeded = True And e.SaveAndNew = True Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' With -1, BindDataRow creates a new empty object and an empty penalty list.
        _RecordId = -1
        BindDataRow()
        txtName.Text = ""
        txtAltName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Tag -1 means add mode; any other value is the PenaltyId of the row loaded by a
        ' double-click.
        If CInt(txtPenaltyName.Tag) = -1 Then
            ItemId -= 1
            obj.Penalties.Add(New Model.HR.ViolationPenalty With
                                     {.PenaltyId = ItemId, .PenaltyName = txtPenaltyName.Text,
                                     .AltPenaltyName = txtAltPenaltyName.Text, .SortNo = CInt(txtPenaltySortNo.EditValue)})
        Else
            ' The matching penalty is changed in place in the bound list.
            Dim item = obj.Penalties.Find(Function(x) x.PenaltyId = CInt(txtPenaltyName.Tag))
            item.PenaltyName = txtPenaltyName.Text
            item.AltPenaltyName = txtAltPenaltyName.Text
            item.SortNo = CInt(txtPenaltySortNo.EditValue)
        End If

        ' Clears the editor and puts it back into add mode.
        txtPenaltyName.Text = ""
        txtAltPenaltyName.Text = ""
        txtPenaltyName.Tag = -1
        txtPenaltySortNo.EditValue = 0

        grdPenalties.RefreshDataSource()
        ' Reopens grid groups after the refresh.
        grdvPenalties.ExpandAllGroups()
    End Sub

    Private Sub txtItemName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAltPenaltyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the last penalty field commits the penalty like the save button.
            btnSave_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub grdItems_DoubleClick(sender As Object, e As EventArgs) Handles grdPenalties.DoubleClick
        If Not grdvPenalties.GetFocusedRow() Is Nothing Then
            ' Group rows hold no penalty, so the cast below is skipped for them.
            If grdvPenalties.IsGroupRow(grdvPenalties.FocusedRowHandle) Then Exit Sub
            ' Loads the penalty into the editor fields so the next save edits it instead of
            ' adding.
            Dim Item = DirectCast(grdvPenalties.GetFocusedRow(), Model.HR.ViolationPenalty)
            txtAltPenaltyName.Text = Item.AltPenaltyName
            txtPenaltyName.Text = Item.PenaltyName
            txtPenaltyName.Tag = Item.PenaltyId 'We use this hidden field to know if we will add row to list or modify it
            txtPenaltySortNo.EditValue = Item.SortNo
        End If
    End Sub

    Private Sub grdItems_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPenalties.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not grdvPenalties.GetFocusedRow() Is Nothing Then
                If grdvPenalties.IsGroupRow(grdvPenalties.FocusedRowHandle) Then Exit Sub
                Dim Item = DirectCast(grdvPenalties.GetFocusedRow(), Model.HR.ViolationPenalty)
                ' The penalty is only flagged, not removed, so it stays in the list sent by Save;
                ' the row filter hides it.
                Item.IsDeleted = True
                grdPenalties.RefreshDataSource()
            End If
        End If
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvPenalties.CustomRowFilter
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        ' Maps the grid row to its penalty in the bound list.
        Dim row As Model.HR.ViolationPenalty = View.DataController.GetListSourceRow(e.ListSourceRow)
        If row IsNot Nothing Then
            If row.IsDeleted Then
                e.Visible = False
                ' Handled makes the grid use this hidden state; rows not flagged as deleted are
                ' left to the normal filter.
                e.Handled = True
            End If
        End If

    End Sub

#End Region 'Private Methods 

End Class
