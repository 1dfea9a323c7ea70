''' <summary>
''' Edits one appointment status record (name, color and sort number) through a WCF service. On load
''' the details bar gets the list control and the current record id, and then the record is read and
''' shown. The details bar drives the rest through events: choosing another record rebinds the form,
''' and a save validates, sends the fields and keeps the returned id.
''' </summary>
Public Class AppointmentStatusFrm
    ''' <summary>
    ''' -1 marks a new, unsaved record; any other value is the id read from and saved to the
    ''' service.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Given to the details bar only at load, so it must be assigned before the form is shown.
    ''' </summary>
    Public lControl As ListCtl
#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL()
        tabGeneral.SetRTL()
    End Sub
#End Region


#Region "Methods"
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblName.SetRes("Name", ":")
        lblColor.SetRes("Color", ":")
        lblSortNo.SetRes("SortNo", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()
        Catch ex As Exception
            ex.Show()
        End Try

    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim Ap As Model.CRM.AppointmentStatus = Nothing
                Using wcf As New WCFReference.WCFServiceProvider
                    Ap = wcf.channel.AppointmentStatusRow(_RecordId)
                End Using
                If Ap IsNot Nothing Then
                    txtName.Text = Ap.StatusName
                    ' StatusColor holds the packed ARGB integer that Save writes with ToArgb, so
                    ' FromArgb restores the same color.
                    txtColor.Color = Color.FromArgb(Ap.StatusColor)
                    txtSortNo.EditValue = Ap.SortNo
                    DetailsBarCtl1.RecordInfo = Ap.RecordInfo
                    Me.Text = Ap.StatusName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim ItemInfo = New Model.CRM.AppointmentStatus
            ItemInfo.StatusId = _RecordId
            ItemInfo.StatusName = txtName.Text
            ItemInfo.StatusColor = txtColor.Color.ToArgb()
            ItemInfo.SortNo = CInt(txtSortNo.EditValue)
            Using wcf As New WCFReference.WCFServiceProvider
                ' Stores the id the service returns, so later saves send that id instead of -1.
                _RecordId = wcf.channel.AppointmentStatusSave(ItemInfo, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            ex.Show()
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' The name is the only field checked; an empty name leaves an error and makes the form
        ' invalid.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function
#End Region

#Region "Event"
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Only a successful save with save-and-new starts a new record; a failed save keeps the
        ' user's edits.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]")
    End Sub
#End Region

End Class
