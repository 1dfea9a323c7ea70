' Starts the desktop client. It shows a splash logo, applies theme colors and the stored language,
' validates the service URL, runs an update check, and then signs in with stored credentials or
' opens the login form. Login authenticates through the WCF service in a retry loop. On success it
' fills shared state such as CurrentUser, Res and LORSAZOLicense, which the MDI form relies on.
' CheckForUpdates hands control to an external updater when the server reports a new version.
' StartLoading and FinishLoading drive the MDI form's wait form, so MDIForm must be assigned
' before either is called.
Imports System.Diagnostics
Imports System.IO
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraSplashScreen
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports DevExpress.Services
Imports LORSAZO.Model.Organizations
Imports LORSAZO.Model.DataEnvironment
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports LORSAZO.EmailValidator.Validator
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler

Module Program
    <STAThread> _
    Sub Main()
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            StartSplashScreen()
            BuildThemeColors()
            ' A non-numeric stored LangId makes CInt throw, and the outer Catch then ends startup.
            Language = CInt(Reg.[Get]("LangId", "1"))

            Dim WCFUrlErr As String = ""
            ' An empty WCFUrlErr after this call counts as a valid URL; any text in it is shown as
            ' a warning before the login form opens.
            IsValidWCFURL(WCFUrlErr, "")
            Dim UpdatesAvailable As Boolean = False
            If WCFUrlErr = "" Then
                UpdatesAvailable = CheckForUpdates()
            Else
                XtraMessageBox.Show(WCFUrlErr, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' UpdatesAvailable stays False on this path, but once this form closes, Main ends
                ' without running the saved-credentials step below.
                Application.Run(New LoginFrm With {.WrongWCFURL = True})
                Return
            End If

            ' A launched updater has already requested exit, so Main returns without opening any
            ' form.
            If UpdatesAvailable Then Return
            Dim Username As String = Reg.Get("Username", "")
            Dim Password As String = Reg.Get("Password", "")
            ' The stored Password value is passed straight to Login as the encoded password; if
            ' either stored value is empty, the user signs in manually.
            If Username = "" OrElse Password = "" Then
                Application.Run(New LoginFrm())
            Else
                ' KeepMeLoggedIn is True here, so a successful login writes the same password back
                ' to the registry.
                If Login(Username, Password, True) Then
                    MDIForm = New SMARTMDIFrm
                    Application.Run(MDIForm)
                Else
                    Application.Run(New LoginFrm())
                End If
            End If
        Catch ex As Exception
            ' Any startup exception, including a failed service call in CheckForUpdates, is
            ' reported here and the application ends.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Function Login(Username As String, encPassword As String, KeepMeLoggedIn As Boolean) As Boolean
        Try
            'Get the client machine IP.
            Dim IPAddress As String = LORSAZO.Model.Common.General.GetIPAddress()
            ' With no stored company the ID is -1; the registry string is converted implicitly to
            ' Integer.
            Dim CompanyId As Integer = Reg.Get("CompanyId", "-1")
            ' Stays False until the user accepts ending the other session at result 110, after
            ' which the next pass authenticates with True.
            Dim IsMultiSessionAllowed As Boolean = False

            Dim LangId As Integer = Reg.Get("LangId", "1")
            ' Only result 110 answered with Yes repeats the loop; every other failure leaves
            ' through Exit While and returns False.
            While True
                Using WCFChannel As New WCFServiceProvider
                    CurrentUser = WCFChannel.channel.Authenticate(Username, encPassword, CompanyId, IPAddress, ClientAppCode, Application.ProductVersion, IsMultiSessionAllowed, LangId)
                End Using
                ' Runs before the success check, so even a failed attempt remembers the username.
                Reg.Set("Username", Username)
                If CurrentUser.RetInfo.IsSuccessfull Then
                    ' Warns only when 1 to 3 days remain: 3 shows the alert, while 0 or 4 do not.
                    If CurrentUser.LicenseExpiryDays <= 3 AndAlso CurrentUser.LicenseExpiryDays > 0 Then
                        XtraMessageBox.Show(String.Format(GetLocalRes("ExpireAlert"), CurrentUser.LicenseExpiryDays), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    Reg.Set("CompanyName", CurrentUser.LicensedTo)
                    SResources.SetCurrentLanguage(LangId)
                    If KeepMeLoggedIn Then
                        Reg.Set("Password", encPassword)
                    Else
                        ' Clearing the password makes the next launch stop at the login form
                        ' instead of signing in automatically.
                        Reg.Set("Password", "")
                    End If
                    ' Resources are loaded after SetCurrentLanguage so they match LangId.
                    Res = New SResources
                    Res.GetAllResources()
                    GetAllPermissions()
                    GetServerTimeOffset()
                    ' Any language other than 1 uses the custom localizer for DevExpress strings;
                    ' language 1 restores the default one.
                    If LocalMdl.LanguageId <> 1 Then
                        Localizer.Active = New SLocalizer
                    Else
                        Localizer.Active = Localizer.CreateDefaultLocalizer()
                    End If
                    Using WCFChannel As New WCFServiceProvider
                        LORSAZOLicense = WCFChannel.channel.GetLORSAZOLicenseInfo
                    End Using
                    If CurrentUser.PasswordChangeRequired Then
                        ' Cancelling the forced password change fails the login even though
                        ' authentication succeeded and CurrentUser is already set.
                        If (New ChangePasswordFrm).ShowDialog() = DialogResult.Cancel Then
                            Return False
                        End If
                    End If
                    Return True
                Else
                    ' Each known result code shows its own message and ends the loop; 104 shows
                    ' the server's own message text.
                    Select Case CurrentUser.RetInfo.RetNo
                        Case 101
                            XtraMessageBox.Show(GetLocalRes("InvalidUsernameOrPassword"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        Case 102
                            XtraMessageBox.Show(GetLocalRes("DeactivatedAccount"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        Case 103
                            XtraMessageBox.Show(GetLocalRes("NoAllowedCompany"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        Case 104
                            XtraMessageBox.Show(CurrentUser.RetInfo.RetMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        Case 105
                            XtraMessageBox.Show(GetLocalRes("ExpiredSoftware"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        Case 106
                            XtraMessageBox.Show(GetLocalRes("ConcurrentUsersExceeded"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit While
                        Case 107
                            XtraMessageBox.Show(GetLocalRes("NamedUsersExceeded"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit While
                        Case 108
                            XtraMessageBox.Show("Maximum number of companies has been exceeded.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit While
                        Case 109
                            XtraMessageBox.Show("Maximum number of employees has been exceeded.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit While
                        Case 110
                            Dim rv As DialogResult = XtraMessageBox.Show(String.Format(GetLocalRes("MultiSessionNotAllowed"), CurrentUser.DisplayName, vbNewLine), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                            If rv = DialogResult.Yes Then
                                IsMultiSessionAllowed = True
                            Else
                                Exit While
                            End If
                            ' Leaves only the Select, so control reaches End While and the loop
                            ' authenticates again.
                            Exit Select
                        Case Else
                            Exit While
                    End Select
                End If
            End While
            Return False
        Catch ex As Exception
            ' Exceptions, such as an unreachable service, become a warning and a False result, so
            ' Main falls back to the login form.
            XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the updater was started and exit requested; any other reply,
    ''' including the default "NOTHING", returns False.
    ''' </summary>
    Function CheckForUpdates() As Boolean
        Dim ret As String = "NOTHING"
        Dim LocalVersion As String = FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
        Dim UpdateInfo As String = ""
        Using WCFChannel As New WCFServiceProvider
            ret = WCFChannel.channel.CheckForUpdates(LocalVersion, UpdateInfo)
        End Using
        If ret = "NEW_VERSION" Then
            Dim psi As New ProcessStartInfo
            ' The updater is expected in an Updater folder beside the executable.
            psi.FileName = Application.StartupPath & "\Updater\Updater.exe"
            If System.IO.File.Exists(psi.FileName) Then
                ' The updater receives the configured service URL with "/LORSAZOService.svc"
                ' appended.
                psi.Arguments = String.Format("{0}/LORSAZOService.svc", ClientSettings.GetValue("WCFServiceURL"))
                Process.Start(psi)
                ' Main receives True and returns, so no form starts after this.
                Application.Exit()
                Return True
            Else
                ' Without the updater, the warning is shown and the current version keeps running.
                XtraMessageBox.Show("Updater agent is not available. Please contact system administrator.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Sub StartLoading()
        ' MDIForm must already be assigned, or this throws a NullReferenceException.
        MDIForm.SplashScreenManager1.ShowWaitForm()
    End Sub

    ''' <summary>
    ''' Closes the loading splash screen.
    ''' </summary>
    Sub FinishLoading()
        ' The visibility check keeps a close request from running when no wait form is showing.
        If MDIForm.SplashScreenManager1.IsSplashFormVisible Then
            MDIForm.SplashScreenManager1.CloseWaitForm()
        End If
    End Sub

    ''' <summary>
    ''' Displays the startup logo.
    ''' </summary>
    Sub StartSplashScreen()
        SplashScreenManager.ShowForm(GetType(SplashScreen1), False, False)
    End Sub

    ''' <summary>
    ''' Closes the logo splash screen.
    ''' </summary>
    Sub CloseSplashScreen()
        ' Closes the logo only when a default splash screen is active.
        If SplashScreenManager.Default IsNot Nothing Then SplashScreenManager.CloseForm()
    End Sub

    ''' <summary>
    ''' Load the last used Theme.
    ''' </summary>
    ''' <remarks>The Theme is stored in the Registry.</remarks>
    Sub LoadLastUsedSkin()
        ' Uses the "Office 2010 Silver" skin when no skin name is stored.
        UserLookAndFeel.Default.SetSkinStyle(Reg.Get("SkinName", "Office 2010 Silver"))
    End Sub

End Module
