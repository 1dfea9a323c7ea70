''' <summary>
''' Wraps a PACICardLibrary.PACMAN card reader in a user control. InitializeReader creates the
''' reader, subscribes to its reader, connect and disconnect events, and fills the reader dropdown.
''' The event handlers can run whether or not they are on the UI thread, because every write to the
''' log memo or the ID box goes through AppendMemoEdit or AppendTextBox, and these marshal through
''' Invoke when needed. On connect, card fields are read by key and logged, and the civil number is
''' placed in txtCivilIDNo. Reader changes and disconnects clear the ID box, and pressing Enter in
''' it reads the number again from the selected reader.
''' </summary>
Public Class CIDReaderCtrl
    ''' <summary>
    ''' Re-enter the two UI helpers on the control's thread through Control.Invoke, so their
    ''' signatures must match those helpers.
    ''' </summary>
    Private Delegate Sub AppendTextBoxDelegate(ByVal TB As DevExpress.XtraEditors.TextEdit, ByVal txt As String)
    Private Delegate Sub AppendMemoEditDelegate(ByVal TB As DevExpress.XtraEditors.MemoEdit, ByVal txt As String)

    ''' <summary>
    ''' This stays Nothing until InitializeReader runs. The Enter handler relies on it, and any
    ''' exception there is shown to the user.
    ''' </summary>
    Private CReader As PACICardLibrary.PACMAN

    ''' <summary>
    ''' Must run before the reader is used. The hosting form calls it from its Load handler.
    ''' </summary>
    Public Sub InitializeReader()
        Try
            ' instantiate 
            CReader = New PACICardLibrary.PACMAN
            ' handle events 
            AddHandler CReader.CardConnectionEvent, AddressOf Paci_ConnectionEvent
            AddHandler CReader.ReadersEvent, AddressOf Paci_ReadersEvent
            AddHandler CReader.CardDisconnectionEvent, AddressOf Paci_DisconnectionEvent
            ' add readers to combo 
            GetReaders()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing while CReader is Nothing, and selects the first reader whenever the library
    ''' returns an array.
    ''' </summary>
    Private Sub GetReaders()
        Try
            If CReader IsNot Nothing Then
                ' The list is cleared first so removed readers drop out. Items are added in array
                ' order, so a combo position equals the reader index that the Enter handler passes
                ' to Civil_ID.
                ddlReaders.Properties.Items.Clear()
                Dim arrReaders As String() = CReader.GetReaders(False)
                If arrReaders IsNot Nothing Then
                    For i As Integer = 0 To arrReaders.Length - 1
                        ddlReaders.Properties.Items.Add(arrReaders(i))
                    Next

                    ddlReaders.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub Paci_ReadersEvent()
        ' inserted or removed
        WriteMsg("Reader inserted or removed")
        ' The reader list is rebuilt on the UI thread.
        If ddlReaders.InvokeRequired Then
            ddlReaders.Invoke(New MethodInvoker(AddressOf GetReaders))
        Else
            GetReaders()
        End If
        ' SetCivilIdNo marshals to the UI thread by itself, so it sits outside the Invoke branch.
        SetCivilIdNo("")
    End Sub

    ''' <summary>
    ''' ReaderIndex is supplied by the library and is used as the key for every GetSpecificData call
    ''' below.
    ''' </summary>
    Private Sub Paci_ConnectionEvent(ReaderIndex As Integer)
        Try
            WriteMsg(String.Format("Card in reader index: {0} is connected", ReaderIndex))
            WriteMsg(String.Format("App Version: {0}", CReader.GetSpecificData(ReaderIndex, "APPLICATION-VERSION")))
            ' The fields are read one by one. A failure skips the remaining lines, and the
            ' exception message is written to the log.
            SetCivilIdNo(CReader.GetSpecificData(ReaderIndex, "CIVIL-NO"))
            ' The civil number is fetched a second time for the log rather than reusing the value
            ' passed to SetCivilIdNo.
            WriteMsg(String.Format("Civil id: {0}", CReader.GetSpecificData(ReaderIndex, "CIVIL-NO")))
            WriteMsg(String.Format("Serial: {0}", CReader.GetSpecificData(ReaderIndex, "CARD-SERIAL-NO")))
            WriteMsg(String.Format("Latin Name: {0}", CReader.GetSpecificData(ReaderIndex, "English_Name_Full")))
            WriteMsg(String.Format("Arabic Name: {0}", CReader.GetSpecificData(ReaderIndex, "Arabic_Name_Full")))
            WriteMsg(String.Format("DOB: {0}", CReader.GetSpecificData(ReaderIndex, "BIRTH-DATE")))
            WriteMsg(String.Format("Expiry Date: {0}", CReader.GetSpecificData(ReaderIndex, "CARD-EXPIRY-DATE")))
        Catch ex As Exception
            WriteMsg(String.Format("Card read failed: {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Clears the ID box whichever reader index reports the disconnect.
    ''' </summary>
    Private Sub Paci_DisconnectionEvent(ReaderIndex As Integer)
        WriteMsg(String.Format("Card in reader index: {0} is disconnected", ReaderIndex))
        SetCivilIdNo("")
    End Sub

    ''' <summary>
    ''' Replaces the text rather than appending to it. Off the UI thread, Invoke calls this method
    ''' again with the same arguments on the UI thread, where InvokeRequired is false, so the
    ''' recursion stops after one level.
    ''' </summary>
    Private Sub AppendTextBox(TB As DevExpress.XtraEditors.TextEdit, txt As String)
        If TB.InvokeRequired Then
            TB.Invoke(New AppendTextBoxDelegate(AddressOf AppendTextBox), New Object() {TB, txt})
        Else
            TB.Text = txt
        End If
    End Sub

    Private Sub SetCivilIdNo(IdNumber As String)
        AppendTextBox(txtCivilIDNo, IdNumber)
    End Sub

    Private Sub txtCivilIDNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCivilIDNo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Reads from the reader selected in ddlReaders, not from the one that raised the
                ' last connect event.
                Dim ID = CReader.Civil_ID(ddlReaders.SelectedIndex)
                txtCivilIDNo.Text = ID
            ElseIf e.KeyCode = Keys.Delete Then
                txtCivilIDNo.Text = ""
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Appends the message plus a newline. Each call rewrites the whole memo text, so the work
    ''' grows as the log gets longer.
    ''' </summary>
    Private Sub AppendMemoEdit(TB As DevExpress.XtraEditors.MemoEdit, txt As String)
        If TB.InvokeRequired Then
            TB.Invoke(New AppendMemoEditDelegate(AddressOf AppendMemoEdit), New Object() {TB, txt})
        Else
            With TB
                .Text += txt & vbNewLine
            End With
        End If
    End Sub

    Private Sub WriteMsg(msg As String)
        AppendMemoEdit(txtLog, msg)
    End Sub

    ''' <summary>
    ''' Delete clears the whole log, matching the Delete handling on the ID box.
    ''' </summary>
    Private Sub txtLog_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLog.KeyDown
        If e.KeyCode = Keys.Delete Then
            txtLog.Text = ""
        End If
    End Sub

End Class
