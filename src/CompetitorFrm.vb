' Shows, edits and creates one competitor record (name and website) through the WCF service.
' _RecordId drives everything: -1 means a new, unsaved record, and any other value is loaded with
' CompetitorRow and written back with CompetitorSave. On load the details bar is wired to the list
' control before the fields are bound. The bar then raises record changes and save requests, which
' rebind or save the form.
Imports LORSAZO.Model

Public Class CompetitorFrm
    ''' <summary>
    ''' At -1, BindDataRow skips the service call and only sets the caption, and Save sends -1 as
    ''' CompetitorId.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()
        InitializeComponent()
        LocalizeMe()

        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General")
        SetRes(lblName, "Name", ":")
        SetRes(lblWebsite, "Website", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ' Set required fields.
            SetReqField(txtName)
            SetReqField(txtWebsite)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then

                Dim linfo As Model.CRM.Competitor = Nothing
                Using wcf As New WCFReference.WCFServiceProvider
                    linfo = wcf.channel.CompetitorRow(_RecordId)
                End Using

                ' If the service returns Nothing, the fields and caption keep whatever they showed
                ' before.
                If Not linfo Is Nothing Then
                    txtName.Text = linfo.CompetitorName
                    txtWebsite.Text = linfo.Website

                    DetailsBarCtl1.RecordInfo = linfo.RecordInfo
                    Me.Text = linfo.CompetitorName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    ''' <summary>
    ''' When an exception occurs, the message is shown and the function ends with its default value
    ''' False, so the save handler reports failure.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            Dim objSatutoryBoard As New Model.CRM.Competitor

            objSatutoryBoard.CompetitorId = _RecordId
            objSatutoryBoard.CompanyId = CurrentUser.CurrentCompany.CompanyId

            objSatutoryBoard.CompetitorName = txtName.Text
            objSatutoryBoard.Website = txtWebsite.Text
            'Save
            Using wcf As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so later saves from this form send that id
                ' instead of -1.
                _RecordId = wcf.channel.CompetitorSave(objSatutoryBoard, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Both fields are checked so that both errors show at once. Only an exactly empty string
        ' fails; whitespace passes.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField"))
        End If
        If txtWebsite.Text = "" Then
            err.SetError(txtWebsite, Res.GetRes("RequiredField"))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only after a successful save whose request asked for save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtWebsite.Text = ""
        Me.Text = Res.GetRes("[New]")
    End Sub
End Class
