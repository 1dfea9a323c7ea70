' Edits one appointment week record: its name, its active flag and its days, each day holding a
' list of time slots. On load the form formats and themes its controls, then fetches the record
' for _RecordId from the WCF service and binds its days to one grid. Focusing a day shows that
' day's slots in a second grid. Slots are added and removed in memory on the loaded object. Saving
' copies the header fields onto that same object and sends it, slots included, back to the
' service.
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model.Common

Public Class AppointmentWeekFrm

    ''' <summary>
    ''' A value of -1 stands for a new record; Reset sets it back to -1 and Save replaces it with
    ''' the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Filled by BindDataRow; Save writes into this same instance, so it relies on BindDataRow
    ''' having run first.
    ''' </summary>
    Private obj As AppointmentWeek

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General")
        Me.lblName.SetRes("Name", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            'Format
            colFromTime.FormatAsTime
            colToTime.FormatAsTime
            tmFrom.FormatAsTime
            tmTo.FormatAsTime
            'Required Fields
            Me.txtName.SetReqField

            'Init
            ddlWeekday.FillLookup(LookupTypeEnum.Weekdays)
            colFromTime.SetColor(ThemeColorType.Max)
            colToTime.SetColor(ThemeColorType.Max)
            colSlotName.SetColor(ThemeColorType.Shift)
            colMax.SetColor(ThemeColorType.Recurring)
            colWeekDayId.SetColor(ThemeColorType.Shift)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            Using p As New WCFReference.WCFServiceProvider
                obj = p.channel.AppointmentWeekRow(_RecordId)
            End Using
            ' When the service returns Nothing, the controls keep whatever values they already
            ' showed.
            If obj Is Nothing = False Then
                txtName.Text = obj.WeekName
                chkIsActive.Checked = obj.IsActive
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = obj.WeekName
                grdDays.DataSource = obj.lstDays
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when validation fails and also after an exception, because the Catch block
    ''' falls through to the function's default value.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            obj.AppointmentWeekId = _RecordId
            obj.IsActive = chkIsActive.Checked
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId

            obj.WeekName = txtName.Text

            Using p As New WCFReference.WCFServiceProvider
                ' The returned id becomes _RecordId, so a later save passes it as
                ' AppointmentWeekId.
                _RecordId = p.channel.AppointmentWeekSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

#Region "Events"

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared for a new entry only when the save succeeded.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        ' Loads whatever the service returns for id -1 before the name and title are cleared.
        BindDataRow()
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]")
    End Sub

    ''' <summary>
    ''' Set by the focus handler below; btnAdd does nothing while it is Nothing.
    ''' </summary>
    Dim FocusedDay As AppointmentDay = Nothing
    Private Sub grdvDays_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvDays.FocusedRowChanged
        grdSlots.DataSource = Nothing
        If grdvDays.GetFocusedRow() Is Nothing = False Then
            FocusedDay = grdvDays.GetFocusedRow()
            grdSlots.DataSource = FocusedDay.lstSlots
            grdSlots.RefreshDataSource()
        Else
            FocusedDay = Nothing
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If FocusedDay Is Nothing = False Then
            ' A new slot starts with id -1 and capacity 1, so a 09:30 to 10:30 choice gives
            ' FromTime 09:30:00 and ToTime 10:30:00.
            FocusedDay.lstSlots.Add(New AppointmentSlot() With {.AppointmentDayId = FocusedDay.AppointmentDayId, .AppointmentSlotId = -1, .IsDeleted = False, .MaxCapacity = 1,
                                                                .FromTime = ToTimeSpan(tmFrom.Time), .ToTime = ToTimeSpan(tmTo.Time), .SlotName = $"{tmFrom.Time.FormatAsTime} - {tmTo.Time.FormatAsTime}"})
            grdvSlots.RefreshData()
        End If
    End Sub

    Private Function ToTimeSpan(dt As Date) As TimeSpan
        ' Drops the date and seconds, so 14:45:30 on any day becomes 14:45:00.
        Return New TimeSpan(dt.Hour, dt.Minute, 0)
    End Function

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If grdvSlots.GetFocusedRow() Is Nothing = False Then
            ' The row is only flagged, so it stays in lstSlots and is still sent with the save,
            ' while the row filter hides it.
            CType(grdvSlots.GetFocusedRow(), AppointmentSlot).IsDeleted = True
            grdvSlots.RefreshData()
        End If
    End Sub

    Private Sub grdvSlots_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvSlots.CustomRowFilter
        Dim dc As AppointmentSlot = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If dc Is Nothing = False Then
            ' Only flagged rows are hidden; Handled stays False for the other rows, so the grid's
            ' own filtering still applies to them.
            If dc.IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub

#End Region

    Private Sub tmFrom_EditValueChanged(sender As Object, e As EventArgs) Handles tmFrom.EditValueChanged
        ' Keeps a default one-hour span, so choosing 08:15 sets the end to 09:15.
        tmTo.Time = tmFrom.Time.AddHours(1)
    End Sub
End Class
