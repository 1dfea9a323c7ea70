Imports LORSAZO

''' <summary>
''' The start job: Program.Login against the replacement server, which is also the licence server and
''' always refuses a licence.
''' </summary>
<Collection("Server")>
Public Class StartTests

    Public Sub New(fx As ServerFixture)
    End Sub

    <Fact>
    Public Sub Login_WrongPasswordIsRefusedWith101_CorrectOneWithTheLicence105()
        Dim MainWindow As SMARTMDIFrm = PublicMdl.MDIForm
        Using w As New DialogWatcher
            Assert.False(Program.Login("admin", LoginFrm.EncryptPassword("wrong"), False))
            Assert.Equal(101, PublicMdl.CurrentUser.RetInfo.RetNo)
            Assert.False(Program.Login("admin", LoginFrm.EncryptPassword("admin"), False))
            Assert.Equal(105, PublicMdl.CurrentUser.RetInfo.RetNo)
            Assert.Equal(2, w.Closed.Count)
        End Using
        Assert.Same(MainWindow, PublicMdl.MDIForm)
        Assert.Null(PublicMdl.LORSAZOLicense)
    End Sub

End Class
