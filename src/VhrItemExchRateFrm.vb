''' <summary>
''' Displays a currency's exchange-rate details: the caller sets the four properties before showing
''' the form, and the Load handler copies them into the controls.
''' </summary>
Public Class VhrItemExchRateFrm

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
    End Sub

    Private Sub LocalizeMe()

        SetRes(btnCancel, "Cancel", "")
        SetRes(btnOK, "OK", "")

        SetRes(lblCurrency, "Currency", ":")
        SetRes(lblDate, "Date", ":")
        SetRes(lblLCRate, "LCRate", ":")
        SetRes(lblLCRateTrans, "LCRateTrans", ":")

    End Sub

    Property CurrencyCode As String
    Property ExchDate As Date
    ''' <summary>
    ''' Both rates default to 0, so the rate boxes show 0 unless the caller sets them.
    ''' </summary>
    Property LCRate As Decimal = 0
    Property LCRateTrns As Decimal = 0

    Private Sub VhrItemExchRateFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Copied once at Load, so later property changes don't reach the controls.
        Me.txtCurrency.Text = Me.CurrencyCode
        Me.dtpExchDate.EditValue = Me.ExchDate
        Me.txtLCRate.EditValue = Me.LCRate
        Me.txtLCRateTrns.EditValue = Me.LCRateTrns

    End Sub

End Class
