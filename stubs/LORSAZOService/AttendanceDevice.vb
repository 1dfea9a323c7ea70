' Stand-in for the attendance device (the punch clock whose punches the server migrates), which can't be had here:
' one device, whose punch log is the plain file AttendanceDevice.txt in the server's working folder, a line per punch:
' the enrolled device id, a comma and the time (yyyy-MM-dd HH:mm). No file means no device is connected.
Imports System.Globalization
Imports System.IO

Public Class AttendanceDevice

    Public Const FileName As String = "AttendanceDevice.txt"
    Public Const ReaderName As String = "Attendance device"

    ''' <summary>The punches of the device's log (device id and time), or Nothing when no device is connected.</summary>
    Public Shared Function ReadPunches() As List(Of KeyValuePair(Of String, Date))
        If Not File.Exists(FileName) Then Return Nothing
        Dim res As New List(Of KeyValuePair(Of String, Date))
        For Each line In File.ReadAllLines(FileName).Where(Function(l) l.Trim() <> "")
            Dim parts = line.Split(","c)
            res.Add(New KeyValuePair(Of String, Date)(parts(0).Trim(), Date.Parse(parts(parts.Length - 1).Trim(), CultureInfo.InvariantCulture)))
        Next
        Return res
    End Function

End Class
