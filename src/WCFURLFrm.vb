''' <summary>
''' WCF URL Form
''' </summary>
''' <remarks></remarks>
Public Class WCFURLFrm

    ''' <summary>
    ''' Load Settings
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SettingsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If reading fails, the form still opens with an empty box.
            txtWCFServiceURL.Text = ClientSettings.GetValue("WCFServiceURL")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Button OK Click Event Handelr
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' The URL is saved before it is checked, and a failed check puts the previous value back.
            Dim previousURL As String = ClientSettings.GetValue("WCFServiceURL")
            ClientSettings.SetValue("WCFServiceURL", txtWCFServiceURL.Text)
            Dim msg As String = ""
            ' The caller receives OK only after the check passes.
            If IsValidWCFURL(msg, "") Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ClientSettings.SetValue("WCFServiceURL", previousURL)
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Invalid service URL!{0}{1}{2}", vbCrLf, vbCrLf, msg), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            ' Any error from saving or checking leaves the dialog open.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Button Cancel Click Event Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
