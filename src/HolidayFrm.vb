' Edits one holiday record (its name, date range and the projects it applies to) and loads and
' saves it through a WCF service channel. _RecordId drives the form: -1 means a new record, and
' any other value is fetched on load or when the details bar selects another record. Load runs
' InitializeControls before BindDataRow, so the project lookup is filled before saved project ids
' are checked. Saving goes through the details bar's Save event, which validates the form, sends a
' freshly built Holiday and keeps the returned id.
Imports LORSAZO.WCFReference

Public Class HolidayFrm
    ''' <summary>
    ''' -1 marks an unsaved record; Save replaces it with the id the service returns, so a later
    ''' save updates rather than inserts.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Dim obj As LORSAZO.Model.HR.Holiday = Nothing

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblHolidayName.SetRes("HolidayName", ":")
        lblFromDate.SetRes("FromDate", ":")
        lblToDate.SetRes("ToDate", ":")

    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' The details bar gets its list control before it loads the record id.
            DetailsBarCtl1.LoadControl(_RecordId)

            txtName.SetReqField()
            dtpFrom.SetReqField()
            dtpTo.SetReqField()
            dtpFrom.FormatAsDate()
            dtpTo.FormatAsDate()
            lstProjects.FillLookup(Model.Common.LookupTypeEnum.Projects, False, "", True, -1)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then   'Not New
                Using Channel = New WCFServiceProvider
                    obj = Channel.channel.HolidayRow(_RecordId)
                End Using
                txtName.Text = obj.HolidayName
                dtpFrom.DateTime = obj.FromDate
                dtpTo.DateTime = obj.ToDate
                DetailsBarCtl1.RecordInfo = obj.RecordInfo
                Me.Text = obj.HolidayName
                ' This relies on lstProjects having been filled in InitializeControls first.
                lstProjects.CheckIds(obj.ProjectIds)
            Else
                obj = New LORSAZO.Model.HR.Holiday
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            ' This local object shadows the field, so every value sent comes from the controls,
            ' not from the loaded record.
            Dim obj As LORSAZO.Model.HR.Holiday = New LORSAZO.Model.HR.Holiday

            obj.HolidayId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.HolidayName = txtName.Text
            obj.FromDate = dtpFrom.DateTime
            obj.ToDate = dtpTo.DateTime
            obj.ProjectIds = lstProjects.GetCheckIdsList

            Using channel = New WCFServiceProvider
                ' The returned id replaces _RecordId; for example, -1 becomes the new record's id.
                _RecordId = channel.channel.HolidaySave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function


    Private Function IsValidForm() As Boolean
        ' Errors are cleared first, so marks from an earlier failed attempt don't keep the form
        ' invalid.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))
        If dtpFrom.EditValue Is Nothing Then err.SetError(dtpFrom, Res.GetRes("RequiredField", ""))
        If dtpTo.EditValue Is Nothing Then err.SetError(dtpTo, Res.GetRes("RequiredField", ""))
        IsValidForm = Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Save and New clears the form only after a successful save; Reset clears the name and id
        ' but leaves the dates and checked projects as they are.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub


End Class
