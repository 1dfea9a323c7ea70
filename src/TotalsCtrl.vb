' User control that shows debit, credit, line count and a balance derived from the first two.
' Setting Debit or Credit writes the editor and recomputes the balance text at once, and
' IsReversed flips the subtraction. Load localizes the labels and applies currency formatting with
' CurrencyCode, so CurrencyCode should be set before the control loads.
Imports DevExpress.XtraEditors

Public Class TotalsCtrl

#Region "Methods..."
    Private Sub LocalizeMe()
        Me.SetRTL()
        lblBalance.SetRes("Balance", ":")
        lblCredit.SetRes("Credit", ":")
        lblDebit.SetRes("Debit", ":")
    End Sub
#End Region

#Region "Implementation..."
    Public Property CurrencyCode As String = ""
    Public Property Debit As Decimal
        Get
            Return txtDebit.EditValue
        End Get
        Set(value As Decimal)
            txtDebit.EditValue = value
            ' Keeps the balance text in step with each new debit; Lines has no such refresh
            ' because it takes no part in the balance.
            Balance()
        End Set
    End Property
    Public Property Credit As Decimal
        Get
            Return txtCredit.EditValue
        End Get
        Set(value As Decimal)
            txtCredit.EditValue = value
            Balance()
        End Set
    End Property
    Public Property Lines As Integer
        Get
            Return txtLines.EditValue
        End Get
        Set(value As Integer)
            txtLines.EditValue = value
        End Set
    End Property
    ''' <summary>
    ''' Only read inside Balance, so changing it shows no effect until Balance runs again.
    ''' </summary>
    Public Property IsReversed As Boolean = False

    Private Sub TotalsCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips localization and formatting while the control is hosted in the designer.
        If Me.DesignMode = True Then
            Exit Sub
        End If

        LocalizeMe()

        txtDebit.FormatAsCurrency(CurrencyCode, True, False, -1)
        txtCredit.FormatAsCurrency(CurrencyCode, True, False, -1)
        txtBalance.FormatAsCurrency(CurrencyCode, True, False, -1)
    End Sub

    Public Sub Balance()
        If Me.DesignMode = True Then
            Exit Sub
        End If

        If IsReversed = False Then
            ' With debit 100 and credit 30 this shows 70; when reversed the same values give -70.
            txtBalance.Text = (CDec(txtDebit.EditValue) - CDec(txtCredit.EditValue)).FormatAsCurrency(CurrencyCode, True, False, -1)
        Else
            txtBalance.Text = (CDec(txtCredit.EditValue) - CDec(txtDebit.EditValue)).FormatAsCurrency(CurrencyCode, True, False, -1)
        End If
    End Sub
#End Region

End Class
