''' <summary>
''' Edits one punch enrollment record (employee, enrollment date and device id) that is loaded from
''' and saved through the WCF service. On load, InitializeControls wires the details bar, then
''' BindDataRow fills the controls, or starts a blank object when _RecordId is -1. The details bar
''' drives the rest of the flow: choosing another record rebinds the form, and its Save event calls
''' Save. When Save succeeds and save-and-new was requested, Reset runs.
''' </summary>
Public Class PunchEnrollmentFrm
    ''' <summary>
    ''' -1 means a new record. BindDataRow branches on it, and Save replaces it with the id the
    ''' service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Set by BindDataRow before any save, because the Load handler binds before the details bar
    ''' can raise Save.
    ''' </summary>
    Private obj As Model.HR.PunchEnrollment = Nothing

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            dtpEnrollmentDate.FormatAsDateTime()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using client As New WCFReference.WCFServiceProvider
                    obj = client.channel.PunchEnrollmentRow(_RecordId, -1, "")
                End Using

                If (obj IsNot Nothing) Then
                    qbEmployee.EditValue = obj.EmployeeId

                    dtpEnrollmentDate.DateTime = obj.EnrollmentDate
                    txtDeviceId.Text = obj.DeviceID

                    Me.DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    ' The title is read from the lookup's text after EditValue is assigned, so it
                    ' shows that employee's displayed text.
                    Me.Text = qbEmployee.txtQBField.Text
                End If

            Else
                obj = New Model.HR.PunchEnrollment
                Me.Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then
                Return False
            End If

            ' For a new record this sends -1. The returned id stored below makes later saves send
            ' the real id.
            obj.EnrollmentId = _RecordId
            obj.EmployeeId = qbEmployee.EditValue

            Using client As New WCFReference.WCFServiceProvider

                _RecordId = client.channel.PunchEnrollmentSave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        ' Reset runs only when the save succeeded and save-and-new was requested.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class
