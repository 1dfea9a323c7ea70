' Lets the user pick one of the companies linked to their account and returns the pick in
' CompanyId with DialogResult OK. Load fetches the user's companies over the WCF channel, gives
' any logo-less company a default image, binds the grid and focuses the row matching CompanyId.
' Open, Enter and double-click all call ChangeCompany, which reads the focused row, sets the
' result and closes.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Public Class ChangeCompanyFrm

    Public Sub New()

        ' Starts at the current company so that Load can focus that company's row.
        Me.CompanyId = CurrentUser.CurrentCompany.CompanyId

        InitializeComponent()

        LocalizeMe()

        Me.SetRTL()

    End Sub

    Private Sub LocalizeMe()
        btnCancel.SetRes("Cancel", "")
        btnOpen.SetRes("Open", "")
    End Sub

    Private _CompanyId As Integer
    Public Property CompanyId() As Integer
        Get
            Return _CompanyId
        End Get
        Set(ByVal value As Integer)
            _CompanyId = value
        End Set
    End Property


    Private Sub ChangeCompanyFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lc As List(Of Model.Common.CompanyMini)

        Using channel As New WCFReference.WCFServiceProvider
            lc = channel.channel.CompanyListByUser(CurrentUser.UserId)
        End Using
        For Each company In lc
            If company.Logo.Length = 0 Then
                company.Logo = DrawingHelper.Image2Byte(imgLogo.Images(0))
            End If
        Next
        Me.grdCompanies.DataSource = lc
        ' When no row has this CompanyId the returned handle is Integer.MinValue, and focus is
        ' left where it is.
        Dim idx = grdvCompanies.LocateByValue("CompanyId", Me.CompanyId)
        If (idx <> Integer.MinValue) Then
            grdvCompanies.FocusedRowHandle = idx
        End If
    End Sub

    Private Sub ChangeCompany()
        Me.CompanyId = CType(grdvCompanies.GetFocusedRow, Model.Common.CompanyMini).CompanyId
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ChangeCompany()
    End Sub

    Private Sub grdCompanies_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCompanies.KeyDown
        If e.KeyCode = Keys.Enter Then
            ChangeCompany()
        End If
    End Sub

    Private Sub grdCompanies_DoubleClick(sender As Object, e As EventArgs) Handles grdCompanies.DoubleClick
        ChangeCompany()
    End Sub

End Class
