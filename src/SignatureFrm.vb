' A dialog for viewing and acting on the signature record tied to a reference name and id. On load
' it sets up the date pickers and the status lookup. It then fetches the existing signature and
' the email recipient through the service, filling the fields, or builds a new unsaved Signature
' when none exists. The shared obj field is what the send-request and save handlers pass back to
' the service, so BindData must run before either. Callers set RefName and RefId before the form
' loads.
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model.Common


Public Class SignatureFrm
    Public Property RefName As String
    Public Property RefId As Integer
    ''' <summary>
    ''' Holds the signature loaded in BindData, or a new one built there, for both button handlers
    ''' to send.
    ''' </summary>
    Private obj As Signature

    Private Sub SignatureFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtpActionOn.FormatAsDateTime
        dtpRequestedOn.FormatAsDateTime

        ddlStatus.FillLookup(LookupTypeEnum.SignatureStatuses)

        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim recepient As Model.Common.Email

            Using service As New WCFReference.WCFServiceProvider
                obj = service.channel.SignatureRow(RefName, RefId)

                recepient = service.channel.EmailInfo(RefName, RefId)
            End Using

            If Not recepient Is Nothing Then
                txtRecepient.Text = recepient.RecepientName
                txtEmail.Text = recepient.EmailTo
            End If

            If Not obj Is Nothing Then
                txtGUID.Text = obj.SignatureGUID
                ' Same portal link format that the Open button rebuilds from txtGUID.
                txtLink.Text = String.Format("{0}/esign/{1}", PublicMdl.GetPortalURL(), txtGUID.Text)
                txtDeviceId.Text = obj.DeviceId
                txtNote.Text = obj.Note
                dtpActionOn.DateTime = obj.ActionOn
                dtpRequestedOn.DateTime = obj.RequestedOn
                ddlStatus.EditValue = CInt(obj.StatusId)
                pctSignature.Image = DrawingHelper.Base642Image(obj.SSignature)
            Else
                ' Only RefName and RefId are set, so a later request or update call still
                ' identifies the referenced record.
                obj = New Signature With {.RefName = RefName, .RefId = RefId}
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSendSignRequest_Click(sender As Object, e As EventArgs) Handles btnSendSignRequest.Click
        Try
            ' When RefId is -1 the click does nothing and the form stays open; the same guard
            ' applies to Save.
            If RefId <> -1 Then
                Using Service As New WCFReference.WCFServiceProvider
                    Service.channel.SignatureRequest(obj, PublicMdl.CurrentUser.UserId)

                    ' The email goes out only when the box is checked and an address is present,
                    ' using the recipient name as edited in the form.
                    If chkSendEmail.Checked AndAlso txtEmail.Text <> "" Then
                        Service.channel.SignatureSendEmail(obj, txtRecepient.Text, txtEmail.Text)
                    End If
                End Using

                XtraMessageBox.Show($"Signature request sent successfully.{vbNewLine}GUID:{obj.SignatureGUID}", MyBase.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If RefId <> -1 Then
                ' Only status and note are copied back into obj before the update.
                obj.StatusId = CInt(ddlStatus.EditValue)
                obj.Note = txtNote.Text

                Using Service As New WCFReference.WCFServiceProvider
                    Service.channel.SignatureUpdate(obj)
                End Using

                XtraMessageBox.Show($"Signature saved successfully.", MyBase.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub txtLink_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtLink.ButtonClick
        ' The pressed button's Tag chooses the action, and a tag matching no case does nothing.
        Dim act As String = e.Button.Tag.ToString

        Select Case act
            Case "btnCopy" : Clipboard.SetText(txtLink.Text)
            Case "btnOpen" : System.Diagnostics.Process.Start(String.Format("{0}/esign/{1}", PublicMdl.GetPortalURL(), txtGUID.Text))
            Case "btnPrepareEmail"
                ' Opens a new message with the link text, without a recipient.
                SOutlook.OpenNewMessage(Nothing, "LORSAZO - Document Signature", txtLink.Text)
        End Select
    End Sub

End Class
