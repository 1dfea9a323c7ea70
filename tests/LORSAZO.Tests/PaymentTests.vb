Imports System.ServiceModel
Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

''' <summary>
''' Payments and cheques from the main window: a payment of its list (saved, reopened, printed and posted), the cheques
''' printed from a cheque book, the deposit of a cheque received, and what posting a payment settles.
''' </summary>
<Collection("Server")>
Public Class PaymentTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so the session is begun before
    ''' every test. The fixture comes from the shared Server collection, which also keeps these
    ''' tests from running in parallel with the other tests of that collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    <Fact>
    Public Sub TransferMoneyJob_SavedFromItsListReopenedPrintedAndPosted()
        ' Six hex characters of a new GUID make the note unique, so the saved row can be found
        ' again among payments left by earlier runs.
        Dim note = "Transfer " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim lst As ListCtl = CType(Ui.OpenFromDrawer("TransferMoney"), ListFrm).ListCtl1
        ' The handler receives the payment window that New opens. The first Save & Close on a
        ' blank form must be refused with validation errors and leave the form open. Only after
        ' the bank account, party, amount and note are set does the second click save and close
        ' it.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PaymentFrm)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          Assert.True(frm.err.HasErrors)
                                                          ' Ids 1 and 2 are the bank account and the party.
                                                          ' The voucher check at the end expects the party
                                                          ' (RefId 2) debited and the bank account (RefId 1)
                                                          ' credited with the same 1250.5.
                                                          frm.qbBankAccount.EditValue = 1
                                                          frm.qbParty.EditValue = 2
                                                          frm.txtAmount.Value = 1250.5D
                                                          frm.txtNote.Text = note
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
            ' The handler's assertions run inside the dialog, so the test checks the watcher's
            ' Errors once the click has returned.
            Assert.Empty(w.Errors)
        End Using
        Dim h = Ui.FocusRow(lst.grdView, "Note", note)
        Assert.True(h >= 0)
        ' The id is kept to reopen the payment and to read it from the server. The number is kept
        ' to find it in the printed report.
        Dim id = CInt(lst.grdView.GetRowCellValue(h, "PaymentId"))
        Dim no = CStr(lst.grdView.GetRowCellValue(h, "PaymentNo"))
        Assert.Equal("Payroll Account", lst.grdView.GetRowCellValue(h, "PartyName"))
        ' Reopened by double-click, the form must show the saved amount and the names behind ids 1
        ' and 2. It then previews before posting, and that preview is the report viewer checked
        ' after the list closes.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, PaymentFrm)
                                                          Assert.Equal(1250.5D, frm.txtAmount.Value)
                                                          Assert.Equal("Main Current Account", frm.qbBankAccount.QBText)
                                                          Assert.Equal("Payroll Account", frm.qbParty.QBText)
                                                          frm.DetailsBarCtl1.btnPreview.PerformClick()
                                                          frm.DetailsBarCtl1.btnPost.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "PaymentId", id)
            Assert.Empty(w.Errors)
        End Using
        lst.ParentForm.Close()
        ' Single fails unless exactly one report viewer is still open: the one the preview left
        ' behind.
        Dim viewer = Application.OpenForms.OfType(Of ReportViewerFrm)().Single()
        Assert.Contains(no, PreparedText(viewer))
        viewer.Close()
        Using s As New WCFServiceProvider
            ' Posting is checked from the server side: the payment and its voucher must both be
            ' posted.
            Dim p = s.channel.PaymentRow(id)
            Assert.True(p.IsPosted)
            ' Money goes from the bank account to the other one.
            Dim v = s.channel.VhrRow(p.VhrId, PublicMdl.CurrentUser.UserId)
            Assert.True(v.IsPosted)
            Assert.Equal(1250.5D, v.VhrItems.Single(Function(x) x.RefId = 2).LCDebit)
            Assert.Equal(1250.5D, v.VhrItems.Single(Function(x) x.RefId = 1).LCCredit)
            ' A posted payment can no longer be saved. The service must answer with a fault, and
            ' ThrowsAny accepts any FaultException type.
            Assert.ThrowsAny(Of FaultException)(Sub() s.channel.PaymentSave(p, PublicMdl.CurrentUser.UserId))
        End Using
    End Sub

    <Fact>
    Public Sub ChequePrintJob_TakesTheNextFreeChequeOfItsBook_WhichIsNotOfferedAgain()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim designId As Integer
        Using s As New WCFServiceProvider
            ' Ids of -1 mark records not yet saved. The save returns the new design's id, which
            ' the cheque book then uses.
            designId = s.channel.ChequeDesignSave(New ChequeDesign With {.DesignId = -1, .CompanyId = company, .DesignName = "Standard cheque", .Width = 17.5D, .Height = 8D,
                .FontSize = 10, .DateFormat = "dd/MM/yyyy", .AmountLeft = 500, .AmountWidth = 160, .AmountHeight = 24, .PayeeLeft = 60, .PayeeTop = 80, .PayeeWidth = 400, .PayeeHeight = 24}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim books As ListCtl = CType(Ui.OpenFromDrawer("ChequeBook"), ListFrm).ListCtl1
        ' The cheque book gets bank account 1 and the new design, and Generate makes three cheques
        ' from 5001 before saving. The book therefore holds 5001, 5002 and 5003.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, ChequeBookFrm)
                                                          frm.qbBankAccount.EditValue = 1
                                                          frm.qbDesign.EditValue = designId
                                                          Assert.Equal("Standard cheque", frm.qbDesign.QBText)
                                                          frm.txtStartingNumber.Value = 5001
                                                          frm.txtNoOfCheques.Value = 3
                                                          frm.btnGenerate.PerformClick()
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            books.btnNew.PerformClick()
            Assert.Empty(w.Errors)
        End Using
        ' The book is found in its list by its starting number, and its id is read from that row.
        Dim bookId = CInt(books.grdView.GetRowCellValue(Ui.FocusRow(books.grdView, "StartingNumber", 5001), "BookId"))
        books.ParentForm.Close()

        Dim prints As ListCtl = CType(Ui.OpenFromDrawer("ChequePrint"), ListFrm).ListCtl1
        Dim printId As Integer
        ' The handler is called for two windows: the cheque print form, and the list of available
        ' cheques that F1 on the cheque number opens from inside it. The list must offer 5001, the
        ' book's first cheque, in its top row. Enter on that row takes it, after which the cheque
        ' number box holds 5001.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is AvailableChequesListFrm Then
                                                              Dim a = CType(f, AvailableChequesListFrm)
                                                              Assert.Equal("5001", a.grdvData.GetRowCellValue(0, "ItemNo"))
                                                              Ui.FocusRow(a.grdvData, "ItemNo", "5001")
                                                              Ui.PressKey(a.grdData, Keys.Enter)
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, ChequePrintFrm)
                                                          frm.txtPayeeName.Text = "Gulf Trading Co."
                                                          frm.txtAmount.Value = 1250
                                                          Ui.PressKey(frm.txtChequeNo, Keys.F1)
                                                          Assert.Equal("5001", frm.txtChequeNo.Text)
                                                          ' Saving first gives the form its record id, which
                                                          ' is read before the preview and the close.
                                                          frm.DetailsBarCtl1.btnSave.PerformClick()
                                                          printId = frm._RecordId
                                                          frm.btnPrintPreview.PerformClick()
                                                          frm.Close()
                                                      End Sub}
            prints.btnNew.PerformClick()
            Assert.Empty(w.Errors)
        End Using
        prints.ParentForm.Close()
        Application.OpenForms.OfType(Of ReportViewerFrm)().Single().Close()
        Using s As New WCFServiceProvider
            ' On the server, the print holds cheque 5001 and that book item has moved to status 2.
            ' The available list then offers only 5002 and 5003, in that order, since array
            ' equality compares position by position.
            Assert.Equal("5001", s.channel.ChequePrintRow(printId).ItemNo)
            Assert.Equal(2, s.channel.ChequeBookRow(bookId).BookItems.Single(Function(x) x.ItemNo = "5001").StatusId)
            Dim offered = s.channel.ChequeBookItemListAvailable(company, -1).Select(Function(x) x.ItemNo).ToList()
            Assert.Equal({"5002", "5003"}, offered.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ChequeDepositJob_DepositingAReceivedChequeMarksItDeposited()
        ' A unique document number lets the cheque be picked out in the deposit list.
        Dim no = "CHQ-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Using s As New WCFServiceProvider
            ' A customer's payment by cheque into the cheques under collection, as the AR payment form sends it.
            s.channel.PaymentSave(New Payment With {.PaymentId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .TransTypeId = fnTransType.ARPmt,
                .AccountTypeId = 1, .RefId = 1, .PartyName = "Gulf Trading Co.", .BankAccountId = 3, .BankAccountName = "Cheques Under Collection", .CurrencyId = 1,
                .Amount = 500D, .PaymentDate = Today, .DocNo = no, .DocDate = Today, .DocBankName = "Gulf Bank"}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim frm = CType(Ui.OpenFromDrawer("ChequeDepositListFrm"), ChequeDepositListFrm)
        ' The cheque is found by its document number and selected, and bank 1 is chosen to receive
        ' it.
        Dim h = Ui.FocusRow(frm.grdView, "DocNo", no)
        Assert.True(h >= 0)
        frm.grdView.SelectRow(h)
        frm.qbBank.EditValue = 1
        ' The voucher's Load yields to the message loop before it binds the voucher: it is saved once bound.
        Dim save As Action(Of Form) = Nothing
        ' The variable is declared first and assigned here, so the lambda can call itself through
        ' it on a later tick. While VhrId is still -1, a 50 ms Windows Forms timer is started; its
        ' Tick runs on the UI thread once the message loop turns. The timer disposes itself on its
        ' first tick and retries, so each attempt owns one timer. Once the voucher is bound, its
        ' Save is clicked.
        save = Sub(f)
                   If CType(f, VoucherFrm).VhrId = -1 Then
                       Dim t As New Timer With {.Interval = 50}
                       AddHandler t.Tick, Sub()
                                              t.Dispose()
                                              save(f)
                                          End Sub
                       t.Start()
                       Return
                   End If
                   CType(f, VoucherFrm).btnSave.PerformClick()
               End Sub
        Using w As New DialogWatcher With {.Handler = save}
            frm.btnDeposit.PerformClick()
            Assert.Empty(w.Errors)
        End Using
        ' A deposited cheque drops out of the default list, and -1 is read as no matching row.
        ' With deposited cheques shown and the list refreshed, its row is back and flagged
        ' IsDeposited.
        Assert.Equal(-1, Ui.FocusRow(frm.grdView, "DocNo", no))
        frm.chkShowDeposited.Checked = True
        frm.btnRefresh.PerformClick()
        Assert.True(CBool(frm.grdView.GetRowCellValue(Ui.FocusRow(frm.grdView, "DocNo", no), "IsDeposited")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub PaymentPosting_SettlesTheInvoicesItNamesOldestDueFirst_AndNeedsAnOpenFiscalPeriod()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        ' An invoice voucher of 300: the customer (account type 1, RefId 43) is debited and
        ' account 8 is credited.
        Dim v As New Voucher With {.VhrId = -1, .CompanyId = company, .VhrTypeId = 1, .VhrDate = Today}
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 1, .RefId = 43, .AccountName = "Gulf Trading Co.", .Debit = 300D, .LCDebit = 300D})
        v.VhrItems.Add(New VoucherItem With {.AccountTypeId = 2, .RefId = 8, .AccountName = "Sales", .Credit = 300D, .LCCredit = 300D})
        Using s As New WCFServiceProvider
            s.channel.VhrSave(v)
            ' The 300 on the debit line is split into two due entries: 100 due a month from today
            ' and 200 due today.
            s.channel.ScheduleSave(New System.ComponentModel.BindingList(Of Schedule) From {
                New Schedule With {.RefName = "coCustomer", .RefId = 43, .VhrItemId = v.VhrItems(0).VhrItemId, .DueDate = Today.AddMonths(1), .Amount = 100D, .LCAmount = 100D},
                New Schedule With {.RefName = "coCustomer", .RefId = 43, .VhrItemId = v.VhrItems(0).VhrItemId, .DueDate = Today, .Amount = 200D, .LCAmount = 200D}}, PublicMdl.CurrentUser.UserId)
            ' A posted receipt of 250 names the voucher's number as the invoice to settle. Its
            ' first save is dated at a fixed day rather than today, and the server must refuse it.
            ' The 300 still due afterwards shows that the refusal settled nothing.
            Dim p As New Payment With {.PaymentId = -1, .CompanyId = company, .TransTypeId = fnTransType.ARPmt, .AccountTypeId = 1, .RefId = 43, .PartyName = "Gulf Trading Co.",
                .BankAccountId = 1, .BankAccountName = "Main Current Account", .CurrencyId = 1, .Amount = 250D, .PaymentDate = New Date(2031, 1, 5), .IsPosted = True}
            p.Invoices.Add(New SettlementInvoice With {.InvoiceNo = v.VhrNo, .LCAmount = 250D})
            Assert.ThrowsAny(Of FaultException)(Sub() s.channel.PaymentSave(p, PublicMdl.CurrentUser.UserId))
            Assert.Equal(300D, s.channel.SettlementInvoice("coCustomer", 43, False).Sum(Function(x) x.DueAmount))
            ' Dated today, the save is accepted. Settlement goes oldest due first: the 200 due
            ' today is cleared, and the remaining 50 reduces the 100 due next month. That leaves
            ' one entry of 50 with the later due date.
            p.PaymentDate = Today
            s.channel.PaymentSave(p, PublicMdl.CurrentUser.UserId)
            Dim due = s.channel.SettlementInvoice("coCustomer", 43, False).Single()
            Assert.Equal(50D, due.DueAmount)
            Assert.Equal(Today.AddMonths(1), due.DueDate.Date)
        End Using
    End Sub

End Class
