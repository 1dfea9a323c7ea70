' A point-of-sale payment dialog that collects how a cart, plus any debt the customer already
' owes, is paid. On load it fetches the open invoice allocations and sums what is still due into
' txtDue. It adds that to the cart total to get txtBalance, then seeds one payment row per payment
' method. CalculateTotal turns row amounts into paid, change and on-account figures after every
' edit. On Done it validates, spreads the net payment over the allocation rows, and saves the
' invoice, then the payment, then the allocations. The load order matters because the balance
' depends on txtDue.
Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model.POS

Public Class POSPaymentFrm
    ''' <summary>
    ''' Supplied by the caller before Done. Its Count is read there, and an invoice is built only
    ''' when it holds items.
    ''' </summary>
    Public posCart As List(Of InvoiceItem)
    ''' <summary>
    ''' One row per payment method from the lookup. The payment grid is bound to it, and its amounts
    ''' drive every total on the form.
    ''' </summary>
    Public posCartPayments As New BindingList(Of CartPayment)
    Public TotalAmount As Decimal
    Public DiscountAmount As Decimal = 0
    ''' <summary>
    ''' Open invoices from the service, plus a "[New]" row with InvoiceId -1 for the current cart
    ''' when TotalAmount is above zero. AllocatePayments fills the Allocated values and
    ''' SavePaymentAllocation persists them.
    ''' </summary>
    Dim lstPaymentAlloc As List(Of PaymentAllocation)
    ''' <summary>
    ''' A value of -1 means no customer, which blocks leaving any amount on account.
    ''' </summary>
    Public CustomerId As Integer = -1
    ''' <summary>
    ''' Both InvoiceId and PaymentId stay -1 until a save returns real IDs, which the caller can
    ''' read after OK.
    ''' </summary>
    Public InvoiceId As Integer = -1
    Public PaymentId As Integer = -1
    Public SessionId As Integer = -1
    Public WarehouseId As Integer = -1
    Public TransTypeId As psTransType = psTransType.Sale
    ''' <summary>
    ''' Set to True only after a successful save. Cancel leaves it False.
    ''' </summary>
    Public OpenCashDrawer As Boolean = False

    Private Sub PaymentFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtTotal.Value = TotalAmount
        BindPaymentAllocationGrid()
        ' The balance is the cart total plus older debt. For example, a total of 50 with 30 due
        ' gives 80.
        txtBalance.Value = txtTotal.Value + txtDue.Value
        ddlPaymentMethod.FillLookup(LookupTypeEnum.PaymentMethod, False, True, "", True, -1, -1, "")
        ddlPaymentMethod.SmallImages = ImageCollection1
        SetColor(grdvCartPayment.FormatRules("Format0"), ThemeColorType.ActiveText)
        SetColor(txtTotal, ThemeColorType.Default)
        SetColor(txtDue, ThemeColorType.ActiveControl)
        SetColor(txtBalance, ThemeColorType.Default)
        SetColor(txtPaid, ThemeColorType.Default)
        SetColor(txtChange, ThemeColorType.ActiveText)
        SetColor(txtOnAccount, ThemeColorType.ActiveControl)
        BindPaymentTypes()
    End Sub
    ''' <summary>
    ''' Method 1 starts with the whole balance and is marked primary. Every other method starts at
    ''' zero, and the totals are recalculated once the grid is bound.
    ''' </summary>
    Private Sub BindPaymentTypes()
        Dim ll = Lookups.GetLookupDataList(LookupTypeEnum.PaymentMethod, False, "", True, -1, -1, "")
        For Each item In ll
            If item.LookupId = 1 Then
                posCartPayments.Add(New CartPayment() With {.Amount = txtBalance.Value, .Notes = "", .PaymentMethodId = item.LookupId, .IsPrimary = True})
            Else
                posCartPayments.Add(New CartPayment() With {.Amount = 0, .Notes = "", .PaymentMethodId = item.LookupId})
            End If
        Next
        grdCartPayment.DataSource = posCartPayments
        CalculateTotal()
    End Sub
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        For Each item In posCartPayments
            ' Any method other than 1 that carries a positive amount must have Notes, and the
            ' first one without them stops validation.
            If item.PaymentMethodId <> 1 And item.Amount > 0 AndAlso item.Notes = "" Then
                XtraMessageBox.Show("Enter payment reference.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Next
        Return Not err.HasErrors
    End Function


    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Try
            If IsValidForm() Then
                ' A positive on-account value means the payment falls short of the balance. This
                ' is allowed only for a known customer, and only after the user confirms it.
                If txtOnAccount.Value > 0 Then
                    Dim bFlag As Boolean = True
                    If CustomerId = -1 Then
                        bFlag = False
                    End If
                    If bFlag Then
                        If XtraMessageBox.Show(Res.GetRes("SureToKeepDueAmount", ""), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            Exit Sub
                        End If
                    Else
                        XtraMessageBox.Show(Res.GetRes("AmountOnAccountNotAllowed", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
                'Prepare Invoice Object
                AllocatePayments()
                ' Allocation runs before saving, so the Allocated values computed from the current
                ' amounts are the ones saved.
                Dim inv As Invoice = Nothing
                ' With an empty cart no invoice is made, so the form only records a payment
                ' against older dues.
                If posCart.Count > 0 Then
                    inv = New Model.POS.Invoice
                    inv.TransTypeId = TransTypeId
                    inv.InvoiceId = InvoiceId
                    inv.CompanyId = CurrentUser.CurrentCompany.CompanyId
                    inv.CustomerId = CustomerId
                    inv.InvoiceDate = Now
                    inv.DiscountAmount = DiscountAmount
                    inv.DiscountPerc = 0.0
                    inv.SessionId = SessionId
                    inv.InvoiceItems = posCart
                    inv.WarehouseId = WarehouseId
                End If
                'Prepare Payment Object
                Dim pym As Payment = Nothing
                ' Only rows with a positive amount become payment items. A payment object is still
                ' created when every amount is zero, as long as rows exist.
                If posCartPayments.Count > 0 Then
                    pym = New Model.POS.Payment
                    ' A sale is paid by a sales payment, a return by a refund.
                    Select Case TransTypeId
                        Case psTransType.Invoice, psTransType.Sale
                            pym.TransTypeId = psTransType.Sale
                        Case psTransType.SalesReturn, psTransType.Refund
                            pym.TransTypeId = psTransType.Refund
                    End Select
                    pym.CompanyId = CurrentUser.CurrentCompany.CompanyId
                    pym.PaymentDate = Now
                    pym.CustomerId = CustomerId
                    ' Storing the change lets the saved payment show the cash handed back.
                    pym.ChangeAmount = txtChange.Value
                    pym.SessionId = SessionId
                    For Each item In posCartPayments
                        If item.Amount > 0 Then
                            pym.PaymentItems.Add(New PaymentItem() With {.PaymentItemId = -1, .Amount = item.Amount, .Notes = item.Notes, .PaymentMethodId = item.PaymentMethodId})
                        End If
                    Next
                End If
                'Save Invoice and Payment
                Using svc As New WCFReference.WCFServiceProvider
                    ' The invoice is saved first so its new ID can replace the -1 on the "[New]"
                    ' allocation row.
                    If inv IsNot Nothing Then
                        inv.InvoiceId = svc.channel.POSInvoiceSave(inv, CurrentPOSUser.UserId)
                        InvoiceId = inv.InvoiceId
                    End If
                    If pym IsNot Nothing Then
                        pym.PaymentId = svc.channel.POSPaymentSave(pym, CurrentPOSUser.UserId)
                    End If
                    If inv IsNot Nothing Then
                        InvoiceId = inv.InvoiceId
                    End If
                    If pym IsNot Nothing Then
                        PaymentId = pym.PaymentId
                    End If
                    ' When neither save produced an ID, nothing is allocated and the dialog stays
                    ' open.
                    If PaymentId = -1 AndAlso InvoiceId = -1 Then
                        XtraMessageBox.Show(Res.GetRes("NoInvoiceNoPayment", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' This needs both IDs. A failure here is rethrown and reported by the Catch
                    ' below.
                    SavePaymentAllocation(InvoiceId, PaymentId)
                End Using
                OpenCashDrawer = True
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' This runs before the balance is computed, because txtBalance reads txtDue. The grid is shown
    ''' only when older debt exists.
    ''' </summary>
    Private Sub BindPaymentAllocationGrid()
        Try
            Using svc As New WCFReference.WCFServiceProvider
                lstPaymentAlloc = svc.channel.POSPaymentAllocationList(-1, InvoiceId, CustomerId)
            End Using
            grdPaymentAllocation.DataSource = lstPaymentAlloc
            colAmount.FormatAsDecimal(False, True, -1)
            colPaid.FormatAsDecimal(False, True, -1)
            colRemaining.FormatAsDecimal(False, True, -1)
            Dim dDue As Decimal = 0
            For Each itm As PaymentAllocation In lstPaymentAlloc
                ' Each invoice adds what is still unpaid. For example, an amount of 100 with 40
                ' paid adds 60.
                dDue = dDue + (itm.InvoiceAmount - itm.Paid)
            Next
            txtDue.Value = dDue
            If txtDue.Value > 0 Then
                grdPaymentAllocation.Visible = True
            Else
                grdPaymentAllocation.Visible = False
            End If
            ' The "[New]" row is appended after the due sum, so the cart total is not counted as
            ' debt twice.
            If TotalAmount > 0 Then
                lstPaymentAlloc.Add(New PaymentAllocation() With {.InvoiceId = -1, .InvoiceDate = Today, .InvoiceNo = "[New]", .InvoiceAmount = TotalAmount, .Paid = 0, .Allocated = 0, .PaidByOtherPayments = 0})
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Rows still at -1 take the new invoice ID, and every row is stamped with the payment ID. Rows
    ''' are sent only when a payment exists, including rows whose Allocated value is zero.
    ''' </summary>
    Public Sub SavePaymentAllocation(InvoiceId As Integer, PaymentId As Integer)
        Try
            Using svc As New WCFReference.WCFServiceProvider
                For Each itm As PaymentAllocation In lstPaymentAlloc
                    If itm.InvoiceId = -1 Then
                        itm.InvoiceId = InvoiceId
                    End If
                    itm.PaymentId = PaymentId
                    If itm.PaymentId <> -1 Then
                        svc.channel.POSPaymentAllocationSave(itm.PaymentId, itm.InvoiceId, itm.Allocated)
                    End If
                Next
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The net payment is the sum of all rows minus change. It fills each row's open amount,
    ''' InvoiceAmount minus PaidByOtherPayments, in list order. For example, with open amounts 60
    ''' and 50, a payment of 100 and no change, the first row gets 60 and 40 remains. The second row
    ''' gets 40 and the loop stops, and any later rows keep their earlier Allocated value.
    ''' </summary>
    Private Sub AllocatePayments()
        Try
            Dim dPayment As Decimal
            Dim dPayRemain As Decimal
            dPayRemain = (posCartPayments.Sum(Function(x) x.Amount)) - txtChange.Value
            For Each itm As PaymentAllocation In lstPaymentAlloc
                dPayment = itm.InvoiceAmount - itm.PaidByOtherPayments
                ' A row with no open amount does not take money. Instead, its existing Allocated
                ' value is subtracted from what remains.
                If dPayment <> 0 Then
                    Select Case dPayRemain
                        Case Is = dPayment
                            itm.Allocated = dPayment
                            dPayRemain = 0
                        Case Is < dPayment
                            itm.Allocated = dPayRemain
                            dPayRemain = 0
                        Case Is > dPayment
                            itm.Allocated = dPayment
                            dPayRemain = dPayRemain - itm.Allocated
                    End Select
                    If dPayRemain = 0 Then Exit For
                Else
                    dPayRemain = dPayRemain - itm.Allocated
                End If
            Next
            ' The grid is refreshed so the user sees the new allocations if the save fails.
            grdPaymentAllocation.RefreshDataSource()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Clicking the due box shows or hides the allocation grid, but only while something is due.
    ''' </summary>
    Private Sub txtDue_Click(sender As Object, e As EventArgs) Handles txtDue.Click
        If txtDue.Value > 0 Then
            If grdPaymentAllocation.Visible = False Then
                grdPaymentAllocation.Visible = True
            Else
                grdPaymentAllocation.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' F1 acts like the select button. F2 fills the focused row with whatever the other methods
    ''' leave unpaid. For example, with a balance of 80 and 30 on other rows, the focused row gets
    ''' 50. The row is left unchanged when nothing remains.
    ''' </summary>
    Private Sub grdvCartPayment_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvCartPayment.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                btnSelect_ButtonClick(Nothing, Nothing)
            Case Keys.F2
                Dim cp As CartPayment = grdvCartPayment.GetFocusedRow()
                Dim dPayToFill As Decimal
                dPayToFill = txtBalance.Value - posCartPayments.Where(Function(x) x.PaymentMethodId <> cp.PaymentMethodId).Sum(Function(y) y.Amount)
                If dPayToFill > 0 Then
                    cp.Amount = dPayToFill
                End If
                grdCartPayment.RefreshDataSource()
                CalculateTotal()
        End Select
    End Sub
    ''' <summary>
    ''' The focused method becomes the only payment. All rows are cleared, and that row takes the
    ''' full balance and the primary flag.
    ''' </summary>
    Private Sub btnSelect_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnSelect.ButtonClick
        If grdvCartPayment.GetFocusedRow() IsNot Nothing Then
            Dim cp As CartPayment = grdvCartPayment.GetFocusedRow()
            For Each itm In posCartPayments
                itm.Amount = 0
                itm.IsPrimary = False
            Next
            cp.Amount = txtBalance.Value
            cp.IsPrimary = True
            grdCartPayment.RefreshDataSource()
            CalculateTotal()
        End If
    End Sub
    ''' <summary>
    ''' The sign of paid minus balance picks the outcome. With a balance of 80, paying 100 gives 20
    ''' change, and paying 60 leaves 20 on account.
    ''' </summary>
    Private Sub CalculateTotal()
        Dim dPaid As Decimal = posCartPayments.Sum(Function(x) x.Amount)
        txtPaid.Value = dPaid
        Dim dChange As Decimal = dPaid - txtBalance.Value
        Select Case dChange
            Case Is = 0
                'Balance
                txtChange.Value = 0
                txtOnAccount.Value = 0
            Case Is > 0
                'Change
                txtChange.Value = dChange
                txtOnAccount.Value = 0
            Case Is < 0
                'On Account 
                txtChange.Value = 0
                txtOnAccount.Value = -(dChange)
        End Select
    End Sub
    ''' <summary>
    ''' Any edit to an amount immediately updates paid, change and on-account.
    ''' </summary>
    Private Sub grdvCartPayment_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdvCartPayment.CellValueChanged
        CalculateTotal()

    End Sub

    ''' <summary>
    ''' Closing with Cancel saves nothing and leaves the ID fields as they were.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
