' Shows one POS session's details, fetched by id through the WCF service. On load, the details bar
' gets the list control from lControl and the current id, and then the fields are filled from the
' fetched session. When the details bar reports another record, the form rebinds to that id.
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.POS
Public Class POSSessionDetailsFrm
    ''' <summary>
    ''' -1 means a new record: BindDataRow then only sets the caption and fetches nothing.
    ''' </summary>
    Public _RecordId As Integer = -1

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        Call SetRTL(tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        Call SetRes(tabGeneral, "General")
    End Sub
    Public lControl As ListCtl
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            Call DetailsBarCtl1.LoadControl(_RecordId)
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex)
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then

                Dim row As Session = Nothing
                Using WCFClient As New WCFServiceProvider
                    row = WCFClient.channel.POSSessionRow(_RecordId)
                End Using
                ' If no row comes back, the fields and caption keep their previous values.
                If row IsNot Nothing Then

                    txtOpenAmount.Value = row.OpenAmount
                    ' The timestamp is shown as day, three-letter month, year, and 12-hour time
                    ' with AM/PM.
                    txtOpenAt.EditValue = Format(row.OpenAt, "dd-MMM-yyyy hh:mm tt")
                    txtOpenNote.Text = row.OpenNote
                    txtCloseNote.Text = row.CloseNote
                    DetailsBarCtl1.RecordInfo = row.RecordInfo
                    Me.Text = row.SessionId.ToString
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex)
        End Try
    End Sub
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The details bar is wired before BindDataRow assigns its RecordInfo.
        Call InitializeControls()
        Call BindDataRow()
    End Sub


    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' The id is stored first because BindDataRow reads _RecordId.
        _RecordId = RecordId
        Call BindDataRow()
    End Sub

End Class
