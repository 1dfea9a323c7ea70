''' <summary>
''' Edits and saves one country record through a WCF service. On load the details bar gets the list
''' control and the current id, the required fields are marked, and the row for _RecordId is loaded
''' into the text boxes; -1 instead gives a "[New]" title. When the bar selects another record, the
''' id is replaced and the row is reloaded. When the bar raises Save, the three required fields are
''' checked, the form values are sent to CountrySave, and the returned id is kept. On save-and-new
''' the fields are then cleared back to a new record.
''' </summary>
Public Class CountryFrm
    ''' <summary>
    ''' -1 marks a record that is not yet saved; BindDataRow, Save and Reset all test or set this
    ''' value.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblISOCode.SetRes("ISOCode", ":")
        lblCountryName.SetRes("CountryName", ":")
        lblDialingCode.SetRes("DialingCode", ":")
        lblNationality.SetRes("Nationality", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The bar gets the list control before LoadControl so that it loads the id in the
            ' context of that list.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtISOCode.SetReqField
            txtUNCode.SetReqField
            txtCountryName.SetReqField
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim row As Model.Common.Country = Nothing
                Using proxy As New WCFReference.WCFServiceProvider
                    row = proxy.channel.CountryRow(_RecordId)
                End Using
                If Not row Is Nothing Then
                    txtISOCode.Text = row.ISOCode
                    txtUNCode.Text = row.UNCode
                    txtCountryName.Text = row.CountryName
                    txtNationality.Text = row.NationalityName
                    txtDialingCode.Text = row.DialingCode
                    DetailsBarCtl1.RecordInfo = row.RecordInfo
                    Me.Text = row.CountryName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            ' Validation runs before any service call, so a form with an empty required field
            ' never reaches CountrySave.
            If IsValidForm() = False Then Return False

            Dim row As New Model.Common.Country
            ' A new record sends -1 here; the id returned by CountrySave replaces _RecordId, so
            ' later saves from this form send that id.
            row.CountryId = _RecordId
            row.ISOCode = txtISOCode.Text
            row.UNCode = txtUNCode.Text
            row.CountryName = txtCountryName.Text
            row.NationalityName = txtNationality.Text
            row.DialingCode = txtDialingCode.Text
            Using proxy As New WCFReference.WCFServiceProvider
                _RecordId = proxy.channel.CountrySave(row, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first so fields fixed since the last attempt stop counting; for
        ' example, empty ISO and UN codes give two errors and False.
        err.ClearErrors()
        If txtISOCode.Text = "" Then err.SetError(txtISOCode, Res.GetRes("RequiredField", ""))
        If txtUNCode.Text = "" Then err.SetError(txtUNCode, Res.GetRes("RequiredField", ""))
        If txtCountryName.Text = "" Then err.SetError(txtCountryName, Res.GetRes("RequiredField", ""))

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Controls are set up first so that the bar has loaded the id before BindDataRow writes
        ' its RecordInfo.
        InitializeControls()

        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId

        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form clears only after a successful save, so a failed save-and-new keeps the user's
        ' input.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtISOCode.Text = ""
        txtUNCode.Text = ""
        txtCountryName.Text = ""
        txtNationality.Text = ""
        txtDialingCode.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class
