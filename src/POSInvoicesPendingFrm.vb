' Shows the pending invoices for the current POS session and lets the user either pick one or
' delete one. On load, the grid columns are formatted and the list is fetched from the WCF service
' using the session's POS, counter and session ids. OK, double-clicking a row or pressing Enter
' all go through SelectInvoice. SelectInvoice stores the focused invoice's id and closes the form
' with OK. The caller must set CurrentSession before showing the form, and should read InvoiceId
' only after an OK result.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model.Common.Utility
Imports LORSAZO.Model.POS
Imports LORSAZO.Model.Stock
Public Class POSInvoicesPendingFrm
    ''' <summary>
    ''' If this is still Nothing when the form loads, BindData fetches nothing and the grid stays
    ''' empty without any message.
    ''' </summary>
    Public CurrentSession As Session = Nothing
    ''' <summary>
    ''' Stays -1 unless SelectInvoice runs with a focused row, so -1 means no invoice was chosen.
    ''' </summary>
    Public InvoiceId As Integer = -1

    Private Sub POSInvoicesPendingFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        colTotalAmount.FormatAsDecimal(False, True, -1)
        colDiscount.FormatAsDecimal(False, True, -1)
        colPaid.FormatAsDecimal(False, True, -1)
        colRemaining.FormatAsDecimal(False, True, -1)
        colInvoiceDate.FormatAsDate()
        ThemeColorsMdl.SetColor(colTokenNo, Model.Common.ThemeColorType.Counter)
        ThemeColorsMdl.SetColor(colTotalAmount, Model.Common.ThemeColorType.Price)

        BindData()
    End Sub

    Private Sub BindData()
        Try
            If (CurrentSession IsNot Nothing) Then
                
                Dim Invoices As List(Of Invoice)
                ' A new service provider is created for this one call and disposed by Using as
                ' soon as the list is returned.
                Using customerProxy As New WCFReference.WCFServiceProvider
                    Invoices = customerProxy.channel.POSInvoicesPending(CurrentSession.POSId, CurrentSession.CounterId,
                                                                CurrentSession.SessionId)
                End Using
                grdInvoices.DataSource = Invoices
            End If
        Catch ex As Exception
            ' On failure the grid keeps whatever data source it had before.
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelectInvoice()

    End Sub
    Private Sub SelectInvoice()
        If grdvInvoices.GetFocusedRow IsNot Nothing Then
            ' The cast relies on the grid being bound to the List(Of Invoice) set in BindData.
            InvoiceId = DirectCast(grdvInvoices.GetFocusedRow, Invoice).InvoiceId
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            XtraMessageBox.Show("No Selected Invoice!", Me.ProductName, MessageBoxButtons.OK,
                               MessageBoxIcon.Exclamation)
        End If
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub grdvInvoices_DoubleClick(sender As Object, e As EventArgs) Handles grdvInvoices.DoubleClick
        SelectInvoice()
    End Sub

    Private Sub grdInvoices_KeyDown(sender As Object, e As KeyEventArgs) Handles grdInvoices.KeyDown
        ' Makes Enter on the grid behave the same as pressing OK.
        If e.KeyCode = Keys.Enter Then SelectInvoice()
    End Sub

    Private Sub btnDelete_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnDelete.ButtonClick
        Try
            Dim invoice As Invoice
            If grdvInvoices.GetFocusedRow IsNot Nothing Then
                invoice = DirectCast(grdvInvoices.GetFocusedRow, Invoice)
                If XtraMessageBox.Show($"Are you sure to delete Token# [{invoice.TokenNo}]", Me.ProductName,
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                    DialogResult.Yes Then
                    Dim result As Boolean
                    Using proxy As New WCFReference.WCFServiceProvider
                        ' The current user's id is passed along with the invoice id to the delete
                        ' call.
                        result = proxy.channel.POSInvoiceDelete(invoice.InvoiceId, PublicMdl.CurrentUser.UserId)
                    End Using
                    If result Then
                        ' Reloading from the service removes the deleted row from the grid.
                        BindData()
                    Else
                        XtraMessageBox.Show("Invoice couldn't be delete, Invoice is already paid/partially paid!",
                                            Me.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                End If
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class
