''' <summary>
''' Displays conflicting leave days in a grid, with localized captions and right-to-left layout
''' applied at construction.
''' </summary>
Public Class LeaveConflictFrm
    Public lstConflict As List(Of LORSAZO.Model.HR.LeaveDay)

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        Me.SetRes("LeaveConflict", "")
        lblAlert.Text = Res.GetRes("LeaveConflictAlert", "")
        colStatusId.SetRes("Status", "")
        colWKDate.SetRes("Date", "")
        colWKDate.SetColor(Model.Common.ThemeColorType.Primary)
    End Sub

    Private Sub LeaveConflictFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        colWKDate.FormatAsDate()
        ddlAttendanceStatus.FillLookup(Model.Common.LookupTypeEnum.AttendanceStatus, False, "", "", "LookupName")

        ' Bound last, after the column formatting and lookup filling; lstConflict must be assigned
        ' before the form loads or no rows appear.
        grdLeaveDays.DataSource = lstConflict
    End Sub

End Class
