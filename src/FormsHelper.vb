Imports LORSAZO.Model.Common

''' <summary>
''' Opens what the main window's drawer, favourites, "Add New" and quick search name by a form code:
''' a list window (ListFrm) or a tree list window of a ListType, or a form by its class name.
''' </summary>
Module FormsHelper

#Region "List types"

    ''' <summary>
    ''' Lists whose rows form a tree (a row names its parent); they open in a tree list window.
    ''' </summary>
    Private ReadOnly TreeListTypes As ListType() = {ListType.Account, ListType.AccountConsolidation, ListType.Category, ListType.FACategory,
        ListType.FormDrawer, ListType.LogTable, ListType.OU, ListType.TicketCategory, ListType.Warehouse}

    ''' <summary>
    ''' Lists that ListHelper.GetListData reads for a period; they show the period filter.
    ''' </summary>
    Private ReadOnly PeriodListTypes As ListType() = {ListType.Report, ListType.Design, ListType.Workflow, ListType.Webform, ListType.Dashboard,
        ListType.ChequePrint, ListType.Document, ListType.Candidate, ListType.AdditionDeduction, ListType.Warning, ListType.AnnualLeave,
        ListType.SickLeave, ListType.LifeInsuranceLeave, ListType.PaternalLeave, ListType.MaternalLeave, ListType.AllLeave, ListType.UnPaidLeave,
        ListType.ResumeDuty, ListType.HRPayment, ListType.GForm, ListType.Loan, ListType.ShiftEmployee, ListType.HRForm, ListType.ProvisionAdjustment,
        ListType.Violation, ListType.PassportTrans, ListType.HRSettlement, ListType.VHR, ListType.ARInvoice, ListType.ARCNInvoice, ListType.ARPayment,
        ListType.APInvoice, ListType.APPayment, ListType.TransferMoney, ListType.SalesInvoice, ListType.PurchaseInvoice, ListType.ReturnCriteria,
        ListType.ReturnSales, ListType.ReturnPurchase, ListType.APCNInvoice, ListType.SalesPayment, ListType.PurchasePayment, ListType.APPRRegister,
        ListType.APPRPayment, ListType.FATrans, ListType.ReceiveTrans, ListType.TransferTrans, ListType.IssueTrans, ListType.AdjustTrans,
        ListType.StockAvailTrans, ListType.OIR, ListType.HoldTrans, ListType.ReturnTrans, ListType.RejectTrans, ListType.ProductionTrans,
        ListType.ConsumptionTrans, ListType.DisposeTrans, ListType.POSSalesInvoice, ListType.POSSalesPayment, ListType.POSSalesReturnInvoice,
        ListType.POSSalesReturnPayment, ListType.POSSession, ListType.Lead, ListType.Activity, ListType.Ticket, ListType.Opportunity,
        ListType.Quotation, ListType.SalesOrder, ListType.SalesReturn, ListType.DeliveryOrder}

    ''' <summary>
    ''' Drawer codes of a module's publishing: PublishFrm for that source, whose recipients it may add (the CRM's is
    ''' Marketing's: leads, accounts and prospects).
    ''' </summary>
    Private ReadOnly PublishCodes As New Dictionary(Of String, PubllishSource)(StringComparer.OrdinalIgnoreCase) From {{"MarketingPublish", PubllishSource.Marketing}}

    ''' <summary>
    ''' The ListType a form code names ("Area" for the areas list), or enuNone when the code names a
    ''' form.
    ''' </summary>
    Public Function GetListType(ByVal code As String) As ListType
        Dim LType As ListType
        If String.IsNullOrWhiteSpace(code) OrElse IsNumeric(code) OrElse Not [Enum].TryParse(code.Trim(), True, LType) Then Return ListType.enuNone
        Return LType
    End Function

#End Region

#Region "Forms"

    ''' <summary>
    ''' A new form of the class of that name in this program, or Nothing when there is none.
    ''' </summary>
    Public Function CreateForm(ByVal FormName As String) As Form
        If String.IsNullOrWhiteSpace(FormName) Then Return Nothing
        Dim t As Type = GetType(FormsHelper).Assembly.GetType("LORSAZO." & FormName.Trim(), False, True)
        If t Is Nothing OrElse Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract Then Return Nothing
        Return CType(Activator.CreateInstance(t), Form)
    End Function

    ''' <summary>
    ''' Shows a window inside the main window, or on its own when there is no main window.
    ''' </summary>
    Private Sub ShowChild(ByVal frm As Form)
        If MDIForm IsNot Nothing AndAlso MDIForm.IsMdiContainer Then frm.MdiParent = MDIForm
        frm.Show()
        frm.Activate()
    End Sub

    ''' <summary>
    ''' Opens what a drawer entry names: the list (or tree list) of a ListType code, else the form whose
    ''' class is named by the code (or by FormName). A form already open comes to the front.
    ''' </summary>
    Public Sub OpenForm(ByVal FormCode As String, ByVal FormName As String)
        Try
            Dim LType As ListType = GetListType(FormCode)
            If LType <> ListType.enuNone Then
                If TreeListTypes.Contains(LType) Then
                    OpenTreeListForm(FormCode, LType, FormName, False, -1, -1)
                Else
                    OpenListForm(FormCode, LType, FormName, False, -1, -1, -1, -1, False, False)
                End If
                Exit Sub
            End If

            If PublishCodes.ContainsKey(FormCode) Then
                ' Its details bar goes by the code, as a list's details go by the list.
                Dim pub As New PublishFrm With {.PublishSourceId = PublishCodes(FormCode)}
                pub.DetailsBarCtl1.ListName = FormCode
                ShowChild(pub)
                Exit Sub
            End If

            If MDIForm IsNot Nothing Then
                For Each child As Form In MDIForm.MdiChildren
                    If child.GetType().Name.Equals(FormCode, StringComparison.OrdinalIgnoreCase) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
            End If
            Dim frm As Form = If(CreateForm(FormCode), CreateForm(FormName))
            If frm Is Nothing Then
                XtraMessageBox.Show(String.Format("{0}: {1}", Res.GetRes("FormNotAvailable"), If(FormName, FormCode)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ShowChild(frm)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the list window of a ListType. As a quick browse it is a dialog that returns the chosen
    ''' rows (Nothing when cancelled); otherwise it opens inside the main window and returns Nothing.
    ''' </summary>
    Public Function OpenListForm(ByVal FormCode As String, ByVal ListType As ListType, ByVal Title As String, ByVal QuickBrowse As Boolean,
                                 ByVal LookupTypeId As Integer, ByVal Param1 As Integer, ByVal Param2 As Integer, ByVal CompanyId As Integer,
                                 ByVal MultiSelect As Boolean, ByVal ActiveOnly As Boolean) As List(Of QBrowseResult)
        Try
            Dim frm As New ListFrm With {._ListType = ListType, ._QuickBrowse = QuickBrowse, ._LookupTypeId = LookupTypeId,
                .Param1 = Param1, .Param2 = Param2, ._CompanyId = CompanyId, ._MultiSelectQBrowse = MultiSelect, ._ActiveOnly = ActiveOnly,
                ._WithPeriodFilter = PeriodListTypes.Contains(ListType)}
            frm.Text = If(String.IsNullOrEmpty(Title), Res.GetRes(ListType.ToString), Title)
            If QuickBrowse Then
                If frm.ShowDialog() = DialogResult.OK Then Return frm.lstQBrowseResult
                Return Nothing
            End If
            frm.btnCancel.Visible = False
            ShowChild(frm)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the tree list window of a ListType. As a quick browse it is a dialog that returns the
    ''' chosen node (Nothing when cancelled); otherwise it opens inside the main window.
    ''' </summary>
    Public Function OpenTreeListForm(ByVal FormCode As String, ByVal ListType As ListType, ByVal Title As String, ByVal QuickBrowse As Boolean,
                                     ByVal Param1 As Integer, ByVal CompanyId As Integer) As QBrowseResult
        Try
            Dim Result As QBrowseResult = Nothing
            Dim frm As New DevExpress.XtraEditors.XtraForm With {.Text = If(String.IsNullOrEmpty(Title), Res.GetRes(ListType.ToString), Title),
                .Size = New Size(800, 500), .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False}
            Dim ctl As New TreeListCtl With {._ListType = ListType, ._QuickBrowse = QuickBrowse, .Param1 = Param1, ._CompanyId = CompanyId, .Dock = DockStyle.Fill}
            frm.Controls.Add(ctl)
            AddHandler ctl.QBrowseSelected, Sub(lst As List(Of QBrowseResult))
                                                Result = lst(0)
                                                frm.DialogResult = DialogResult.OK
                                            End Sub
            AddHandler ctl.DialogResultChanged, Sub(dlg As DialogResult) frm.DialogResult = dlg
            AddHandler frm.Load, Sub(s, e)
                                     ctl.LoadListControl()
                                     ctl.BindData()
                                 End Sub
            frm.SetRTL()
            If QuickBrowse Then
                If frm.ShowDialog() = DialogResult.OK Then Return Result
                Return Nothing
            End If
            ShowChild(frm)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
        Return Nothing
    End Function

#End Region

End Module
