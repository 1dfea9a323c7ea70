' Labels and colors calendar day cells from attendance data: the calendar calls UpdateAppearance
' through ICalendarCellStyleProvider, which finds the LeaveDay for the cell's date in DataSource,
' then the AttendanceStatus with the same StatusId in StatusList. A date or status with no match
' leaves the cell as drawn.
Imports LORSAZO.Model
Imports LORSAZO.Model.HR
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.CompilerServices

Public Class MyCellStyleProvider
    Implements ICalendarCellStyleProvider

    Public Property StatusList As List(Of AttendanceStatus)
    Public Property DataSource As List(Of LeaveDay)

    ''' <summary>
    ''' Shared across cells so one bold 8-point font is reused instead of created per cell.
    ''' </summary>
    Private _descriptionFont As Font

    Protected ReadOnly Property Cells As List(Of LeaveDay)
        Get
            Return DataSource
        End Get
    End Property

    Public Function GetCell(ByVal WKDate As Date) As LeaveDay
        ' Returns the first LeaveDay with an equal WKDate, or Nothing; a time part in either date
        ' prevents a match.
        Return Cells.FirstOrDefault(Function(c) c.WKDate = WKDate)
    End Function

    Private Sub UpdateAppearance(ByVal cell As CalendarCellStyle) Implements ICalendarCellStyleProvider.UpdateAppearance
        Try
            Dim ld As LeaveDay = GetCell(cell.Date)
            If ld Is Nothing Then Return
            Dim status As AttendanceStatus = StatusList.FirstOrDefault(Function(x) x.StatusId = ld.StatusId)
            If status Is Nothing Then Return
            cell.Description = status.StatusCode
            If cell.Description IsNot Nothing Then
                cell.DescriptionAppearance = New DevExpress.Utils.AppearanceObject
                ' Status colors are stored as ARGB integers.
                cell.DescriptionAppearance.ForeColor = Color.FromArgb(status.ForeColor)
                cell.DescriptionAppearance.BackColor = Color.FromArgb(status.BackColor)
                If _descriptionFont Is Nothing OrElse Not _descriptionFont.FontFamily.Equals(cell.Appearance.Font.FontFamily) Then
                    _descriptionFont = New Font(cell.Appearance.Font.FontFamily, 8, FontStyle.Bold)
                End If
                cell.DescriptionAppearance.Font = _descriptionFont
            End If
            cell.Appearance.ForeColor = Color.FromArgb(status.ForeColor)
            cell.Appearance.BackColor = Color.FromArgb(status.BackColor)
            status = Nothing
        Catch ex As Exception
            ' Errors are shown to the user instead of being thrown out of the drawing.
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
