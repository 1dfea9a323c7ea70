' Shows an exception's message and stack trace in a dialog and lets the user report it. The Load
' handler fills the text boxes from ex and ExtraInfo, so both must be set before ShowDialog. The
' inner-exception button opens another instance of this form for ex.InnerException, which can
' repeat down the chain. Capture-share saves a screenshot, puts the file on the clipboard as a
' file drop, and opens a mail draft built from the displayed text and the time the form was
' created.
Imports DevExpress.XtraEditors

Public Class ExceptionFrm
    ''' <summary>
    ''' Set when the form instance is constructed, so the reported time is when the form was
    ''' created, not when the mail is sent.
    ''' </summary>
    Private ExceptionTime As Date = Now
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()

        REM RTL
        Me.SetRTL
    End Sub

    Private Sub LocalizeMe()
        Me.btnCaptureShare.SetRes("CaptureShare")
        Me.btnIgnore.SetRes("Ignore")
        Me.btnInnerException.SetRes("InnerException")
        Me.btnSend.SetRes("Send")

    End Sub

    Private _ex As Exception
    Public Property ex() As Exception
        Get
            Return Me._ex
        End Get
        Set(ByVal value As Exception)
            Me._ex = value
        End Set
    End Property


    Private _ExtraInfo As String = ""
    Public Property ExtraInfo() As String
        Get
            Return Me._ExtraInfo
        End Get
        Set(ByVal value As String)
            Me._ExtraInfo = value
        End Set
    End Property

    Private Sub ExceptionFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends the four version parts to the caption, formatted with the localized "Version"
        ' pattern.
        Me.Text &= $" [{String.Format(GetLocalRes("Version"), My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)}]"
        '
        Me.txtMessage.Text = Trim(Me.ex.Message)
        ' ExtraInfo defaults to empty, so nothing is appended unless a caller supplied it.
        If Me.ExtraInfo <> "" Then
            Me.txtMessage.Text &= vbCrLf & Me.ExtraInfo
        End If
        Me.txtTrace.Text = Trim(Me.ex.StackTrace)
        '
        If Me.ex.InnerException Is Nothing Then
            ' Disabling the button when there is no inner exception stops a nested form from being
            ' loaded with a null ex.
            Me.btnInnerException.Enabled = False
        End If
    End Sub

    Private Sub btnInnerException_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInnerException.Click
        Using frm As New ExceptionFrm
            frm.ex = Me.ex.InnerException
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnCaptureShare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCaptureShare.Click
        Dim FileName As String = PrintScreen()
        CopyToClipboard(FileName)
        SendEmail()
    End Sub

    Private Function PrintScreen() As String
        Dim DirectoryPath As String = "printscreen"
        ' Empties the folder, or creates it if missing, so only the latest capture remains and the
        ' Save below has a directory to write to.
        Me.ClearDirectoryFiles(System.IO.Path.Combine(Application.StartupPath, DirectoryPath))
        '
        Dim btm As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
        Dim grphcs As Graphics = Graphics.FromImage(btm)
        ' Moves the dialog 3000 pixels down during the capture so it is left out of the image,
        ' then moves it back.
        Me.Top += 3000
        ' Copies an area the size of the primary screen, starting at the desktop origin.
        grphcs.CopyFromScreen(New Point(0, 0), Point.Empty, btm.Size)
        grphcs.Dispose()
        Me.Top -= 3000
        '
        Dim fileName As String = $"{Application.StartupPath}\{DirectoryPath}\{Format(Now, "ddMMMyy_hh_mm_tt")}.png"
        btm.Save(fileName, System.Drawing.Imaging.ImageFormat.Png)
        btm.Dispose()
        Return fileName
    End Function

    Private Sub ClearDirectoryFiles(ByVal DirectoryPath As String)
        ' --------------------------------------------------
        ' Description: Clears all file within the given directory
        ' Parameters: DirectoryPath
        ' ----------------------------------------------------
        If System.IO.Directory.Exists(DirectoryPath) Then
            ' Only plain files are deleted and subfolders are skipped; the entries are full paths,
            ' so the name is recombined with the same folder.
            For Each fName As String In System.IO.Directory.GetFileSystemEntries(DirectoryPath)
                If System.IO.Directory.Exists(fName) = False Then
                    Dim fileN As String = System.IO.Path.GetFileName(fName)
                    System.IO.File.Delete(System.IO.Path.Combine(DirectoryPath, fileN))
                End If
            Next
        Else
            System.IO.Directory.CreateDirectory(DirectoryPath)
        End If
    End Sub

    Private Sub CopyToClipboard(ByVal filePath As String)
        Dim Dao As New DataObject
        Dim Filelist(0) As String
        Filelist(0) = filePath
        ' A one-element FileDrop array lets the screenshot be pasted as a file into a mail client
        ' or a folder.
        Dao.SetData(DataFormats.FileDrop, True, Filelist)
        Clipboard.Clear()
        Clipboard.SetDataObject(Dao)
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        SendEmail()
    End Sub
    Private Sub SendEmail()
        Dim msg As String = Me.txtMessage.Text
        ' Messages over 75 characters keep their first 74 plus "...", so an 80-character message
        ' gives a 77-character subject part; one of exactly 75 stays whole.
        If msg.Length > 75 Then
            msg = msg.Substring(0, 74) & "..."
        End If
        ' Escaped so spaces, brackets and ampersands cannot break the mailto query string.
        Dim subject As String = Uri.EscapeDataString($"Error: [{msg}]")
        Dim body As String = Me.BuildEmailBody(Me.txtMessage.Text, Me.txtTrace.Text)
        Dim eml = String.Format("mailto:{0}?subject={1}&body={2}", "support@company.example", subject, body)
        ' Opens the system's default mailto handler with subject and body already filled in.
        Process.Start(eml)
    End Sub
    ''' <summary>
    ''' Returns the body already URI-encoded: headings are literal text, "%0A" is an encoded line
    ''' feed, and each variable value is escaped separately so the line feeds are not escaped twice.
    ''' </summary>
    Private Function BuildEmailBody(ByVal Message As String, ByVal Trace As String) As String
        Dim sb As New Text.StringBuilder()
        sb.Append("Date / Time")
        sb.Append("%0A")
        sb.Append("=============")
        sb.Append("%0A")
        sb.Append(Format(Me.ExceptionTime, "dd-MMM-yyyy hh:mm tt"))
        sb.Append("%0A")
        sb.Append("%0A")

        sb.Append("User name")
        sb.Append("%0A")
        sb.Append("=============")
        sb.Append("%0A")
        ' With no signed-in user the user section is left blank.
        If PublicMdl.CurrentUser IsNot Nothing Then
            sb.Append(Uri.EscapeDataString(PublicMdl.CurrentUser.DisplayName))
        End If
        sb.Append("%0A")
        sb.Append("%0A")

        sb.Append("Message")
        sb.Append("%0A")
        sb.Append("=============")
        sb.Append("%0A")
        sb.Append(Uri.EscapeDataString(Message))
        sb.Append("%0A")
        sb.Append("%0A")

        sb.Append("Trace")
        sb.Append("%0A")
        sb.Append("=============")
        sb.Append("%0A")
        sb.Append(Uri.EscapeDataString(Trace))
        '
        Return sb.ToString
    End Function
End Class
