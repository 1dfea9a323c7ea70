' Edits one area group record, where _RecordId of -1 means a new record. On load it points the
' details bar at the list control, fills the country lookup, then fetches the record from the WCF
' service and shows its fields. After that the details bar drives the flow. Picking another record
' rebinds the form. Its save event validates the form, sends the fields to the service and keeps
' the id the service returns, and save-and-new then resets the form.
Imports LORSAZO.Model

Public Class AreaGroupFrm
    ''' <summary>
    ''' The value -1 marks an unsaved record; BindDataRow, Save and Reset all rely on it.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()
        InitializeComponent()
        Me.LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        'Content
        lblGroupName.SetRes("GroupName", ":")
    End Sub



    Private Sub InitializeControls()
        Try
            ' The caller sets lControl and _RecordId before the form loads, since load runs this
            ' method first.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            'Init cntrls
            Me.ddlCountry.FillLookup(Common.LookupTypeEnum.Country, False, "", True, True, -1, -1, "")

            txtName.SetReqField()
        Catch ex As Exception
            ex.Show("")
        End Try

    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim gr As Common.AreaGroup = Nothing

                Using ws As New WCFReference.WCFServiceProvider
                    gr = ws.channel.AreaGroupRow(_RecordId)
                End Using

                ' If the service finds no row, the controls keep whatever they showed before.
                If gr IsNot Nothing Then
                    Me.txtName.Text = gr.GroupName
                    Me.txtAltGroupName.Text = gr.AltGroupName
                    Me.ddlCountry.EditValue = gr.CountryId

                    DetailsBarCtl1.RecordInfo = gr.RecordInfo
                    Me.Text = gr.GroupName
                End If

            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            ex.Show("")
        End Try

    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            Dim gr As New Common.AreaGroup()
            ' A new record sends -1 here; the id returned below replaces it, so the next save
            ' sends the saved id.
            gr.GroupId = _RecordId
            gr.GroupName = txtName.Text
            gr.AltGroupName = txtAltGroupName.Text
            gr.CountryId = CInt(Me.ddlCountry.EditValue)

            Using ws As New WCFReference.WCFServiceProvider
                _RecordId = ws.channel.AreaGroupSave(gr, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            ex.Show("")
            Return False
        End Try

    End Function

    Private Function IsValidForm() As Boolean
        ' Old error marks are cleared first, so only the current check decides HasErrors.
        err.ClearErrors()

        'Required Fields
        If Me.txtName.Text = "" Then
            err.SetError(Me.txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

#Region "Control Events"
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId

        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The reset runs only when the save succeeded and the bar asked for save-and-new.
        If e.Succeded = True And e.SaveAndNew = True Then Reset()
    End Sub

    Private Sub Reset()
        ' Going back to -1 makes the next save send a new record.
        _RecordId = -1
        Me.txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub
#End Region

End Class
