' Central entry point for reporting an exception. An invalid-session message ends the application
' at once; otherwise the error is logged through a WCF service and then shown in ExceptionFrm. A
' logging failure appears in its own message box, after which the detail dialog still opens.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Utility


Public Class SMessage
    Public Shared Sub Show(ByVal ex As Exception, Optional ByVal ExtraInfo As String = "")
        ' Matches the exact message text; such exceptions are neither logged nor shown in the
        ' detail form.
        If ex.Message = "INVALID_SESSION" Then
            XtraMessageBox.Show("Invalid Session. The system will be terminated now.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Application.Exit()
            Return
        End If
        Call ErrorLog(ex)
        Using frm As New ExceptionFrm
            frm.ex = ex
            frm.ExtraInfo = ExtraInfo
            frm.ShowDialog()
        End Using
    End Sub

    Private Shared Sub ErrorLog(ex As Exception)
        Try
            ' -1 is stored as the user id when no user is signed in.
            Dim uid As Integer = -1
            If CurrentUser IsNot Nothing Then
                uid = CurrentUser.UserId
            End If
            '
            Dim utException As New utException With {
                .ExceptionTime = Now,
                .ExceptionMessage = ex.Message,
                .ExceptionTrace = ex.StackTrace,
                .UserId = uid,
                .VersionNo = Application.ProductVersion
            }
            Using objServiceProvider As New WCFReference.WCFServiceProvider()
                objServiceProvider.channel.ExceptionSave(utException)
            End Using
        Catch er As Exception
            XtraMessageBox.Show(er.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
