' Opens or closes a POS session in one form, choosing the mode on load by whether the caller set
' posSession beforehand. With no session, the machine's counter is looked up, only the opening
' panel is shown, and btnOpen asks the WCF service to open a session, returning it through
' posSession with DialogResult OK. With a session, its row and per-method totals are reloaded from
' the service to fill read-only fields, the grid and the revenue figure. btnClose then checks
' those totals, closes the session on the service, optionally prints, and clears posSession.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.POS
Imports LORSAZO.Model.Common

Public Class POSSessionFrm
    ''' <summary>
    ''' Set by the caller before showing the form to select close mode; after a successful open it
    ''' holds the new session, and after a close it is Nothing.
    ''' </summary>
    Public Property posSession As Session
    ''' <summary>
    ''' Per-payment-method totals, loaded only in close mode; both the revenue sum and the
    ''' pending-invoice check in btnClose read it.
    ''' </summary>
    Private lstSessionInfo As List(Of PaymentMethod)
    Private Sub SessionFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            colAmount.FormatAsDecimal(False, True, -1)
            ThemeColorsMdl.SetColor(colMethodName, ThemeColorType.Foreground)
            If IsNothing(posSession) Then
                '- Trường hợp này là mở mới phiên làm việc của POS
                Dim posCounter As POSCounter = GetPOSCounterRowByMachineGUID()
                ' A machine with no counter registration cannot open a session, so the form closes
                ' at once.
                If IsNothing(posCounter) Then
                    XtraMessageBox.Show(Res.GetRes("UnregisteredPOSMachine", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                    Exit Sub
                End If

                txtMachineId.Text = posCounter.MachineId
                txtPOS.Text = String.Format("{0}/{1}", posCounter.POSName, posCounter.CounterCode)

                SplitContainerControl1.Panel1.Enabled = True
                SplitContainerControl1.Panel2.Visible = False

                ' Only the opening panel is needed, so the form is narrowed to 270 and shifted
                ' right by the same amount.
                Me.Width = 270
                Me.Left += 270

                txtOpenAmount.Focus()
            Else
                '- Trường hợp này là đóng phiên làm việc của POS
                txtOpenAmount.Properties.ReadOnly = True
                btnOpen.Enabled = False
                txtOpenNote.Properties.ReadOnly = True

                SplitContainerControl1.Panel2.Visible = True
                Me.Width = 630

                ' The caller's session object is replaced by a fresh copy from the service, so the
                ' fields shown and later sent to POSSessionClose match the server.
                Using rpc As New WCFReference.WCFServiceProvider
                    posSession = rpc.channel.POSSessionRow(posSession.SessionId)
                    lstSessionInfo = rpc.channel.POSSessionInfo(posSession.SessionId)
                End Using

                With posSession
                    txtOpenAmount.Value = .OpenAmount
                    txtOpenAt.EditValue = Format(.OpenAt, "dd-MMM-yyyy hh:mm tt")
                    txtOpenNote.Text = .OpenNote

                    txtMachineId.Text = .MachineId
                    txtPOS.Text = String.Format("{0}/{1}", .POSName, .CounterCode)
                End With
                ' The grid shows every row, while revenue adds only rows with positive MethodId
                ' and subtracts rows -3 and -4; for example rows 1=500 and 2=200 with -3=30 and
                ' -4=20 give 700 - 50 = 650, and rows with ids such as 0 or -5 are not counted.
                grdSessionInfo.DataSource = lstSessionInfo

                '- Thực thu = Tiền mặt + On account + Thu chi - Tiền xuất trả lại khách trong trường hợp hủy hàng
                txtRevenue.EditValue = _
                    lstSessionInfo.Where(Function(x) x.MethodId > 0).Sum(Function(x) x.Amount) _
                    - lstSessionInfo.Where(Function(x) x.MethodId = -3 OrElse x.MethodId = -4).Sum(Function(x) x.Amount)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            If IsNothing(posSession) Then
                Dim posCounter As POSCounter = GetPOSCounterRowByMachineGUID()
                If posCounter IsNot Nothing Then
                    Using rpc As New WCFReference.WCFServiceProvider
                        posSession = rpc.channel.POSSessionOpen(posCounter.POSId, posCounter.CounterId, txtOpenAmount.Value, txtOpenNote.Text)
                    End Using
                    ' DialogResult OK tells the caller that posSession now holds the opened
                    ' session.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    XtraMessageBox.Show(Res.GetRes("InvalidMachineIPAddress", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            If XtraMessageBox.Show("Are you sure to close POS Session?", ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' A negative amount on the MethodId -5 row stops the close before anything is sent to
            ' the service.
            If lstSessionInfo.FirstOrDefault(Function(x) x.MethodId = -5).Amount < 0 Then
                XtraMessageBox.Show(String.Format("There are pending sales invoices!{0}Session cannot be closed.", vbCrLf), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            With posSession
                .CloseBy = CurrentUser.UserId
                .CloseNote = txtCloseNote.Text
            End With
            Using rpc As New WCFReference.WCFServiceProvider
                rpc.channel.POSSessionClose(posSession)
            End Using
            If XtraMessageBox.Show("Do you want to print summary report?", ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Printing has to happen before posSession is cleared, because PrintPreview reads
                ' its SessionId.
                PrintPreview(FReport.ReportDestination.PrintDirectly)
            End If

            ' Clearing the property lets the caller see that no session remains open.
            posSession = Nothing

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub LabelControl14_Click(sender As Object, e As EventArgs) Handles LabelControl14.Click

    End Sub

    ''' <summary>
    ''' Same report as after closing, but shown as a preview instead of printed directly.
    ''' </summary>
    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        PrintPreview(FReport.ReportDestination.PrintPreview)
    End Sub

    ''' <summary>
    ''' Builds the parameters for psCashInvoiceRpt, with CustomerId, InvoiceId and PaymentId fixed
    ''' at -1 and the report scoped by SessionId, so posSession must be set when this runs.
    ''' </summary>
    Private Sub PrintPreview(dest As FReport.ReportDestination)
        Dim rptParams As New List(Of ReportParameter)
        rptParams.Add(New ReportParameter() With {.ParameterName = "PrintedBy", .ParameterValue = CurrentUser.DisplayName})
        rptParams.Add(New ReportParameter() With {.ParameterName = "CompanyId", .ParameterValue = CurrentUser.CurrentCompany.CompanyId.ToString})
        rptParams.Add(New ReportParameter() With {.ParameterName = "CustomerId", .ParameterValue = "-1"})
        rptParams.Add(New ReportParameter() With {.ParameterName = "InvoiceId", .ParameterValue = "-1"})
        rptParams.Add(New ReportParameter() With {.ParameterName = "PaymentId", .ParameterValue = "-1"})
        rptParams.Add(New ReportParameter() With {.ParameterName = "SessionId", .ParameterValue = posSession.SessionId.ToString})

        FReport.Show("Cash Invoice", "psCashInvoiceRpt", rptParams, dest, "")
    End Sub
End Class
