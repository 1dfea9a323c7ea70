''' <summary>
''' The attendance of an employee's working day entered by hand: the check in and out of each period of the shift,
''' which the attendance report takes in place of the day's punches.
''' </summary>
Public Class AttendanceFrm
    ''' <summary>-1 marks a day with nothing entered by hand yet; Save sends it as the attendance id.</summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>The day a new record starts from (the report's row), else an empty one.</summary>
    Public obj As Model.HR.Attendance = Nothing

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblEmployee.SetRes("Employee", ":")
        lblWorkingDate.SetRes("WorkingDate", ":")
        lblShift1.SetRes("Shift1", ":")
        lblShift2.SetRes("Shift2", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.ListName = "hrAttendance"
            DetailsBarCtl1.LoadControl(_RecordId)
            dtpWKDate.FormatAsDate()
            qbEmployee.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using client As New WCFReference.WCFServiceProvider
                    obj = client.channel.AttendanceRow(_RecordId)
                End Using
                Me.DetailsBarCtl1.RecordInfo = obj.RecordInfo
            ElseIf obj Is Nothing Then
                obj = New Model.HR.Attendance With {.AttendanceId = -1, .WKDate = Today}
            End If
            qbEmployee.EditValue = obj.EmployeeId
            dtpWKDate.DateTime = obj.WKDate
            dtpCheckIn1.EditValue = obj.CheckIn1
            dtpCheckOut1.EditValue = obj.CheckOut1
            dtpCheckIn2.EditValue = obj.CheckIn2
            dtpCheckOut2.EditValue = obj.CheckOut2
            Me.Text = If(_RecordId = -1, Res.GetRes("[New]", ""), qbEmployee.txtQBField.Text)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>A time of the working day, or none when its box is empty.</summary>
    Private Function DayTime(t As DevExpress.XtraEditors.TimeEdit) As Date?
        Return If(t.EditValue Is Nothing, CType(Nothing, Date?), dtpWKDate.DateTime.Date.Add(t.Time.TimeOfDay))
    End Function

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then
                Return False
            End If
            Dim row As New Model.HR.Attendance With {.AttendanceId = _RecordId, .EmployeeId = qbEmployee.EditValue, .WKDate = dtpWKDate.DateTime.Date,
                .CheckIn1 = DayTime(dtpCheckIn1), .CheckOut1 = DayTime(dtpCheckOut1), .CheckIn2 = DayTime(dtpCheckIn2), .CheckOut2 = DayTime(dtpCheckOut2)}
            Using client As New WCFReference.WCFServiceProvider
                _RecordId = client.channel.AttendanceSave(row, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If qbEmployee.EditValue <= 0 Then err.SetError(qbEmployee.txtQBField, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Sub AttendanceFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            _RecordId = -1
            obj = Nothing
            BindDataRow()
        End If
    End Sub
End Class
