Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common

''' <summary>
''' Cart discount: the caller sets TotalAmount (the lines the discount applies to) and CurrentUserId, and after OK
''' reads txtDiscountAmount. The discount may not pass the user's maximum % from the discount policy.
''' </summary>
Public Class DiscountFrm
    ''' <summary>
    ''' Must be set before the form is shown: Load displays it, and both conversions and the limit
    ''' are worked from it.
    ''' </summary>
    Public TotalAmount As Decimal
    Public CurrentUserId As Integer
    ''' <summary>
    ''' Stays 0 when the user has no policy, so then any positive discount fails validation.
    ''' </summary>
    Dim MaxDiscountPerc As Decimal = 0
    ''' <summary>
    ''' Set while one field is being derived from the other, so the change this causes in the second
    ''' field doesn't feed back into the first.
    ''' </summary>
    Dim IsCalculating As Boolean = False

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
    End Sub

    Private Sub LocalizeMe()
        SetRes(lblTotalAmount, "Total", ":")
        SetRes(lblDiscountPerc, "Discount %", ":")
        SetRes(lblDiscountAmount, "Discount", ":")
    End Sub

    Private Sub DiscountFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtTotalAmount.Value = TotalAmount
            Using s As New WCFReference.WCFServiceProvider
                ' The first policy of the given user in the current company sets the limit.
                Dim policy = s.channel.UserDiscountPolicyList(CurrentUser.CurrentCompany.CompanyId).FirstOrDefault(Function(x) x.UserId = CurrentUserId)
                If policy IsNot Nothing Then MaxDiscountPerc = policy.MaxDiscountPerc
            End Using
            lblMaxDiscount.Text = String.Format("{0}: {1:0.##}%", Res.GetRes("MaxDiscount", ""), MaxDiscountPerc)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub txtDiscountPerc_EditValueChanged(sender As Object, e As EventArgs) Handles txtDiscountPerc.EditValueChanged
        If IsCalculating Then Exit Sub
        IsCalculating = True
        ' Example: a total of 200 at 12.5% gives 25.000, rounded to three decimals.
        txtDiscountAmount.Value = Math.Round(TotalAmount * txtDiscountPerc.Value / 100, 3)
        IsCalculating = False
    End Sub

    Private Sub txtDiscountAmount_EditValueChanged(sender As Object, e As EventArgs) Handles txtDiscountAmount.EditValueChanged
        If IsCalculating Then Exit Sub
        IsCalculating = True
        ' A zero total gives 0% instead of dividing by zero; otherwise 25 of 200 gives 12.5%,
        ' rounded to two decimals.
        txtDiscountPerc.Value = If(TotalAmount = 0, 0, Math.Round(txtDiscountAmount.Value * 100 / TotalAmount, 2))
        IsCalculating = False
    End Sub

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Negative amounts are rejected; otherwise the limit is the total times the maximum %,
        ' e.g. 200 at 10% allows up to 20, so 25 is refused.
        If txtDiscountAmount.Value < 0 Then
            err.SetError(txtDiscountAmount, Res.GetRes("InvalidValue", ""))
        ElseIf txtDiscountAmount.Value > TotalAmount * MaxDiscountPerc / 100 Then
            err.SetError(txtDiscountAmount, String.Format("Maximum discount allowed is {0:0.##}%.", MaxDiscountPerc))
        End If
        Return Not err.HasErrors
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If IsValidForm() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
