' Lists one employee's punches for one date in a grid and opens a map for the chosen punch. On
' load it formats both date columns, colors the punch-time column, prepares the grid view and then
' fetches the data once using EmployeeId and AtDate, so both must be set before the form loads.
' Double-clicking a row or pressing Enter on it sends that row's PunchId to the map helper.
Imports System
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.HR
Imports DevExpress.XtraGrid.Views.Grid
Public Class PunchesListReportFrm

    Private _EmployeeId As Integer
    Public Property EmployeeId() As Integer
        Get
            Return _EmployeeId
        End Get
        Set(ByVal value As Integer)
            _EmployeeId = value
        End Set
    End Property

    Private _AtDate As Date
    Public Property AtDate() As Date
        Get
            Return _AtDate
        End Get
        Set(ByVal value As Date)
            _AtDate = value
        End Set
    End Property

    Private Sub PunchesListReportFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        colCreatedOn.FormatAsDateTime()
        colPunchTime.FormatAsDateTime()
        ThemeColorsMdl.SetColor(colPunchTime, Model.Common.ThemeColorType.Time)
        InitiateGridView(grdvPunches)
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim Data As List(Of Punch)
            ' Using closes the provider right after the single call, while the returned list stays
            ' in Data for binding.
            Using Provider As New WCFReference.WCFServiceProvider
                Data = Provider.channel.PunchList(EmployeeId, AtDate)
            End Using
            grdPunches.DataSource = Data
        Catch ex As Exception
            ' If the service call fails, DataSource is never assigned and the grid stays empty.
            SMessage.Show(ex)
        End Try

    End Sub

    Private Sub grdvPunches_DoubleClick(sender As Object, e As EventArgs) Handles grdvPunches.DoubleClick
        OpenGoogleMaps()
    End Sub

    Private Sub grdvPunches_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvPunches.KeyDown
        If e.KeyCode = Keys.Enter Then
            OpenGoogleMaps()
        End If
    End Sub


    Private Sub OpenGoogleMaps()
        ' Skips an empty grid and group rows, so only a data row is cast to Punch.
        If grdvPunches.GetFocusedRow IsNot Nothing AndAlso Not grdvPunches.IsGroupRow(grdvPunches.FocusedRowHandle) Then
            Dim ARow As Punch = CType(grdvPunches.GetFocusedRow, Punch)
            GoogleMapHelper.OpenGoogleMaps(ARow.PunchId)
        End If
    End Sub
End Class
