' A dialog that registers an employee on a portal through a WCF service, using the e-mail and ID
' number the caller sets before showing it. On load, those values are copied into the text boxes,
' and the register button is enabled when both are non-empty. A click sends the property values,
' not the text box contents. On success it stores the returned user ID and closes with OK, so
' callers should read UserId after an OK result.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model

Public Class PortalRegistrationFrm
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.
        SetRTL(Me)
        SetRTL(tabEmployee)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me, "PortalRegistration", "")
        SetRes(tabEmployee, "EmployeePortalRegistration", "")
        SetRes(btnRegister, "Register", "")
    End Sub

    Private _IdNumber As String
    Public Property IdNumber() As String
        Get
            Return _IdNumber
        End Get
        Set(ByVal value As String)
            _IdNumber = value
        End Set
    End Property
    Private _Email As String
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at -1 and only changes when a registration succeeds.
    ''' </summary>
    Private _UserId As Int32 = -1
    Public Property UserId() As Int32
        Get
            Return _UserId
        End Get
        Set(ByVal value As Int32)
            _UserId = value
        End Set
    End Property

    Private Sub PortalRegistrationFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtEmail.Text = Email
        txtIdNumber.Text = IdNumber
        ' VB string comparison treats Nothing as equal to "", so an unset property also leaves the
        ' button as designed.
        If Email <> "" AndAlso IdNumber <> "" Then
            btnRegister.Enabled = True
        End If
    End Sub

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Try
            Dim RetInfo As Common.ReturnInfo
            Using provider As New WCFReference.WCFServiceProvider()
                ' The Using block disposes the provider right after the single call; only RetInfo
                ' is used afterwards.
                RetInfo = provider.channel.EmployeePortalRegister(Email, IdNumber)
            End Using
            If RetInfo.IsSuccessfull Then
                ' CInt turns a note such as "42" into 42; a non-numeric note throws and reaches
                ' the Catch.
                UserId = CInt(RetInfo.RetNote)
                XtraMessageBox.Show(String.Format(PublicMdl.Res.GetRes("PortalRegistrationSuccess", ""), Email, ControlChars.NewLine), MyBase.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                MyBase.DialogResult = DialogResult.OK
                MyBase.Close()
            Else
                Dim msg As String = ""
                ' A code other than 101–103 leaves msg as "", so an empty warning box is shown.
                Select Case RetInfo.RetNo
                    Case 101
                        msg = PublicMdl.Res.GetRes("PortalEmployeeAlreadyRegistered", "")
                    Case 102
                        msg = PublicMdl.Res.GetRes("PortalNoEmployeeFound", "")
                    Case 103
                        msg = PublicMdl.Res.GetRes("MultipleEmployeesFound", "")
                End Select
                XtraMessageBox.Show(msg, MyBase.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
