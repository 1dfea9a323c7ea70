' A dialog that shows the fiscal year and period names set by the caller and returns OK or Cancel
' through DialogResult.
Imports LORSAZO.Model.Common

Public Class PeriodicClosingFrm
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent, because the label it localizes must already exist.
        LocalizeMe()
        SetRTL(Me)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub LocalizeMe()
        lblAccount.SetRes("Account", ":")
    End Sub
    Public Property FiscalPeriodId As Integer = -1
    Public Property FiscalYearName As String
    Public Property FisacalPeriodName As String

    ''' <summary>
    ''' Callers must set the name properties before showing the form, since they are copied into the
    ''' text boxes only here.
    ''' </summary>
    Private Sub PeriodicClosingFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFiscalYear.Text = FiscalYearName
        txtFiscalPeriod.Text = FisacalPeriodName

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' This returns Cancel, so the caller can tell it apart from the OK button.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
