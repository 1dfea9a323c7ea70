''' <summary>
''' The start-up logo shown while the program loads.
''' </summary>
Public Class SplashScreen1
    Sub New()
        InitializeComponent()
        lblVersion.Text = String.Format(GetLocalRes("Version"), My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
    End Sub
End Class
