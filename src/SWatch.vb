''' <summary>
''' Measures the time between checkpoints: timing starts in the constructor, and each Show stops the
''' stopwatch, shows the numbered interval in a message box, then increments the counter and
''' restarts. Time spent waiting on the box is not counted, and Elapsed.Hours drops whole days.
''' </summary>
Public Class SWatch
    Private StopW As System.Diagnostics.Stopwatch
    Private Count As Integer

    Public Sub New()
        Count = 1
        StopW = New System.Diagnostics.Stopwatch()
        StopW.Start()
    End Sub

    Public Sub Show()
        StopW.[Stop]()

        Dim strTime As String = ""
        With StopW.Elapsed
            strTime = [String].Format("{0} h : {1} m : {2} s : {3} ms", _
                        .Hours.ToString("00"), _
                        .Minutes.ToString("00"), _
                        .Seconds.ToString("00"), _
                        .Milliseconds.ToString("000"))
        End With

        DevExpress.XtraEditors.XtraMessageBox.Show([String].Format("[{0}] Time taken: {1}", _
                        Count.ToString(), strTime), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Count += 1
        StopW.Restart()
    End Sub
End Class
