Imports System.Reflection
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.HR
Imports LORSAZO.Model.POS

Partial Friend Class ListHelper

#Region "Open Details Form"

    ''' <summary>
    ''' Opens the details form of the list type as a dialog: the record SelectedRecordId (-1 a new one),
    ''' joined to the list it came from, and returns the form's dialog result. A list type with no
    ''' details form opens its list instead when it is asked for out of a list, and nothing from a list.
    ''' </summary>
    Public Shared Function OpenDetailsForm(ByVal e As ListArgs) As DialogResult
        ' An empty FormName means the list type has no details form; it stays empty for any list
        ' type not matched below, and for a Lookup or enuNone list without a positive
        ' LookupTypeId.
        Dim FormName As String = ""
        ' The record id goes into this member of the form. Most forms take "_RecordId", but the
        ' candidate, voucher and period closing forms name it differently, and those cases
        ' overwrite this default.
        Dim RecordMember As String = "_RecordId"
        ' Members that tell a shared form which kind of record it holds.
        Dim FormMembers As New Dictionary(Of String, Object)
        ' Each list type maps to a form by its name, which FormsHelper.CreateForm turns into an
        ' instance. Several list types share one form and differ only by an entry in FormMembers.
        ' For example, ARInvoice and ARCNInvoice both open InvoiceFrm, with TransType set to ARInv
        ' and ARCR.
        Select Case e.ListType
            Case ListType.Role : FormName = "RoleFrm"
            Case ListType.Permission : FormName = "PermissionFrm"
            Case ListType.Form : FormName = "FormFrm"
            Case ListType.FormDrawer : FormName = "FormDrawerFrm"
            Case ListType.Image : FormName = "ImageFrm"
            Case ListType.LogTable : FormName = "LogTableFrm"
            Case ListType.Job : FormName = "JobFrm"
            Case ListType.Company, ListType.CompanyInformation : FormName = "CompanyFrm"
            Case ListType.CompanyLicense : FormName = "CompanyLicenseFrm"
            Case ListType.Country : FormName = "CountryFrm"
            Case ListType.Area : FormName = "AreaFrm"
            Case ListType.AreaGroup : FormName = "AreaGroupFrm"
            Case ListType.ExchangeRate : FormName = "ExchangeFrm"
            Case ListType.UOM : FormName = "UOMFrm"
            Case ListType.Lookup, ListType.enuNone
                ' A lookup list has a details form only when it is tied to a lookup type.
                ' Otherwise FormName stays empty, and the code takes the no-form path further
                ' down.
                If e.LookupTypeId > 0 Then FormName = "LookupDetailsFrm" : FormMembers("_LookupTypeId") = e.LookupTypeId
            Case ListType.Default : FormName = "DefaultValueFrm"
            Case ListType.Label : FormName = "LabelFrm"
            Case ListType.LetterHead, ListType.coLetterHead : FormName = "LetterHeadFrm"
            Case ListType.Signatory : FormName = "SignatoryFrm"
            Case ListType.Extension : FormName = "ExtensionFrm"
            ' All four employee list types open the same EmployeeFrm and pass no extra member, so
            ' the form cannot tell which list it came from.
            Case ListType.Employee, ListType.Employees, ListType.EmployeeReport, ListType.EmployeeReportEditableOnly : FormName = "EmployeeFrm"
            Case ListType.OU : FormName = "OUFrm"
            Case ListType.Position : FormName = "PositionFrm"
            Case ListType.Holiday : FormName = "HolidayFrm"
            Case ListType.PolicyGeneral : FormName = "PolicyGeneralFrm"
            Case ListType.ContractTemplate : FormName = "ContractTemplateFrm"
            Case ListType.MgrpAllowance : FormName = "MGRPAllowanceFrm"
            Case ListType.JobPost : FormName = "JobPostFrm"
            ' The candidate form is the one form whose record member has no leading underscore.
            Case ListType.Candidate : FormName = "CandidateFrm" : RecordMember = "RecordId"
            ' Every leave list opens LeaveFrm, and LeaveTypeId picks the kind of leave. AllLeave
            ' and HRLeave pass hrLeaveType.None.
            Case ListType.AnnualLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.AnnualLeave
            Case ListType.SickLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.SickLeave
            Case ListType.LifeInsuranceLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.LifeInsuranceLeave
            Case ListType.PaternalLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.PaternalLeave
            Case ListType.MaternalLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.MaternalLeave
            Case ListType.UnPaidLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.UnpaidLeave
            Case ListType.AllLeave, ListType.HRLeave : FormName = "LeaveFrm" : FormMembers("LeaveTypeId") = hrLeaveType.None
            Case ListType.AttendanceStatus : FormName = "AttendanceStatusFrm"
            Case ListType.PunchEnrollment : FormName = "PunchEnrollmentFrm"
            Case ListType.ResumeDuty : FormName = "ResumeDutyFrm"
            Case ListType.PRProject : FormName = "PRProjectFrm"
            Case ListType.PRJobRole : FormName = "PRJobRoleFrm"
            Case ListType.ViolationType : FormName = "ViolationTypeFrm"
            Case ListType.HRFormType : FormName = "HRFormTypeFrm"
            Case ListType.HRSettlement : FormName = "HRSettlementFrm"
            Case ListType.PRSalesIncentive : FormName = "PRSalesIncentiveFrm"
            Case ListType.PRSalesInsurance : FormName = "PRSalesInsuranceFrm"
            Case ListType.SubAccount : FormName = "SubAccountFrm"
            ' A voucher list and the financial transactions list open the same VoucherFrm, which
            ' takes its id as VhrId.
            Case ListType.VHR, ListType.FATrans : FormName = "VoucherFrm" : RecordMember = "VhrId"
            Case ListType.HRPayment : FormName = "HRPaymentFrm"
            Case ListType.VhrType : FormName = "VhrTypeFrm"
            Case ListType.Dimension : FormName = "DimensionFrm"
            Case ListType.BusinessPlan : FormName = "BusinessPlanFrm"
            Case ListType.Tax : FormName = "TaxFrm"
            ' The invoice lists of all kinds share InvoiceFrm. TransType is the only thing that
            ' tells the form which kind it holds.
            Case ListType.ARInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ARInv
            Case ListType.ARCNInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ARCR
            Case ListType.APInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.APInv
            Case ListType.APCNInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.APCR
            Case ListType.SalesInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.SalesInv
            Case ListType.FinancialTransaction
                ' A pending transaction of the notifications: the invoice, in the form of its kind.
                FormName = "InvoiceFrm"
                Using s As New WCFReference.WCFServiceProvider
                    ' This server call runs before any form exists, to learn the invoice's kind.
                    ' If no row comes back, TransType is not set and InvoiceFrm opens without it.
                    Dim inv = s.channel.InvoiceRow(e.SelectedRecordId)
                    If inv IsNot Nothing Then FormMembers("TransType") = inv.TransTypeId
                End Using
            ' Purchase invoices and the return cases below use the same InvoiceFrm, with their own
            ' fnTransType values.
            Case ListType.PurchaseInvoice : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.PurchaseInv
            Case ListType.ReturnCriteria : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ReturnCriteria
            Case ListType.ReturnSales : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ReturnSales
            Case ListType.ReturnPurchase : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ReturnPurchase
            ' All payment list types share PaymentFrm, told apart by TransType, in the same way as
            ' the invoices.
            Case ListType.ARPayment : FormName = "PaymentFrm" : FormMembers("TransType") = fnTransType.ARPmt
            Case ListType.APPayment : FormName = "PaymentFrm" : FormMembers("TransType") = fnTransType.APPmt
            Case ListType.TransferMoney : FormName = "PaymentFrm" : FormMembers("TransType") = fnTransType.Bank_Pmt
            Case ListType.SalesPayment : FormName = "PaymentFrm" : FormMembers("TransType") = fnTransType.SalesPmt
            Case ListType.PurchasePayment : FormName = "PaymentFrm" : FormMembers("TransType") = fnTransType.PurchasePmt
            Case ListType.ChequeBook : FormName = "ChequeBookFrm"
            Case ListType.ChequeDesign : FormName = "ChequeDesignFrm"
            Case ListType.ChequePrint : FormName = "ChequePrintFrm"
            Case ListType.APPRStatus : FormName = "PRStatusFrm"
            Case ListType.FAItem : FormName = "FAItemFrm"
            Case ListType.FACategory : FormName = "FACategoryFrm"
            Case ListType.FAPostProfile : FormName = "FAPostProfileFrm"
            Case ListType.FACustodian : FormName = "FACustodianFrm"
            Case ListType.Product : FormName = "ProductFrm"
            Case ListType.Attribute : FormName = "AttributeFrm"
            Case ListType.AttributeSet : FormName = "AttributeSetFrm"
            Case ListType.Category : FormName = "CategoryFrm"
            Case ListType.Warehouse : FormName = "WarehouseFrm"
            Case ListType.PriceList : FormName = "PriceListFrm"
            Case ListType.CountSheet : FormName = "CountSheetFrm"
            ' POS invoices and POS payments pass a psTransType, not an fnTransType, under the same
            ' "TransType" member name.
            Case ListType.POSSalesInvoice : FormName = "POSInvoiceFrm" : FormMembers("TransType") = psTransType.Sale
            Case ListType.POSSalesReturnInvoice : FormName = "POSInvoiceFrm" : FormMembers("TransType") = psTransType.SalesReturn
            Case ListType.POSSalesPayment : FormName = "POSPaymentDetailsFrm" : FormMembers("TransType") = psTransType.Sale
            Case ListType.POSSalesReturnPayment : FormName = "POSPaymentDetailsFrm" : FormMembers("TransType") = psTransType.SalesReturn
            Case ListType.POSSession : FormName = "POSSessionDetailsFrm"
            Case ListType.POSLocation : FormName = "POSLocationFrm"
            Case ListType.Campaign : FormName = "CampaignFrm"
            Case ListType.Competitor : FormName = "CompetitorFrm"
            Case ListType.ProspectList : FormName = "ProspectFrm"
            Case ListType.Ticket : FormName = "TicketFrm"
            Case ListType.TicketCategory : FormName = "TicketCategoryFrm"
            Case ListType.AppointmentStatus : FormName = "AppointmentStatusFrm"
            Case ListType.AppointmentWeek : FormName = "AppointmentWeekFrm"
            Case ListType.DeliveryAgent : FormName = "DeliveryAgentFrm"
            Case ListType.DeliverySlot : FormName = "DeliverySlotFrm"
            Case ListType.DeliveryStatus : FormName = "DeliveryStatusFrm"
            ' Reports, designs, workflows, webforms and dashboards all open PublishFrm, and
            ' PublishSourceId picks the kind of source.
            Case ListType.Report : FormName = "PublishFrm" : FormMembers("PublishSourceId") = PubllishSource.Report
            Case ListType.Design : FormName = "PublishFrm" : FormMembers("PublishSourceId") = PubllishSource.Design
            Case ListType.Workflow : FormName = "PublishFrm" : FormMembers("PublishSourceId") = PubllishSource.Workflow
            Case ListType.Webform : FormName = "PublishFrm" : FormMembers("PublishSourceId") = PubllishSource.Webform
            Case ListType.Dashboard : FormName = "PublishFrm" : FormMembers("PublishSourceId") = PubllishSource.Dashboard
            Case ListType.Document : FormName = "DocumentFrm"
            Case ListType.DocType : FormName = "DocTypeFrm"
            Case ListType.NotfPlan : FormName = "NotfPlanFrm"
            Case ListType.CashFlow : FormName = "CashFlowItemFrm"
            Case ListType.FiscalYear
                ' A period of the list opens its closing.
                If e.SelectedRecordId > 0 Then
                    ' Only an existing period opens. A new record (-1) or 0 leaves FormName empty,
                    ' so nothing opens from a list.
                    FormName = "PeriodicClosingFrm" : RecordMember = "FiscalPeriodId"
                    ' GetListData(e) may return Nothing, so an empty list stands in for it. OfType
                    ' keeps only FiscalPeriod rows, so a list of other rows yields no match, and
                    ' only the id is set.
                    Dim p = If(GetListData(e), New List(Of Object)).OfType(Of FiscalPeriod).FirstOrDefault(Function(x) x.FiscalPeriodId = e.SelectedRecordId)
                    ' Both names are copied from the row already in the list rather than read from
                    ' the server. Each is set only when the row is found.
                    If p IsNot Nothing Then FormMembers("FiscalYearName") = p.FiscalYearName : FormMembers("FisacalPeriodName") = p.FiscalPeriodName
                End If
            ' The source documents that a voucher's source number opens.
            Case ListType.Ins : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.InInvoice
            Case ListType.Rins : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.ReturnIn
            Case ListType.Sins : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.Sins
            Case ListType.Rsins : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.Rsins
            Case ListType.FAINS : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.FaInvoice
            Case ListType.CFAINS : FormName = "InvoiceFrm" : FormMembers("TransType") = fnTransType.CFaInvoice
            ' Inventory source documents open TransFrm, with a TransType from
            ' Model.Inventory.inTransType rather than from fnTransType.
            Case ListType.ISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Inissue
            Case ListType.RISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.ReturnIssue
            Case ListType.SISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Sissue
            Case ListType.RSISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Rsissue
            Case ListType.OISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Outissue
            Case ListType.ROISS : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.ReturnOut
            Case ListType.REQ : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Request
            Case ListType.INIBal : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.InitialBalance
            Case ListType.STKTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.StockTransfer
            Case ListType.INBal : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.InInitialBalance
            Case ListType.Commitment : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Commitment
            Case ListType.POAllocation : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.POAllocation
            ' The stock transaction lists of the drawer.
            Case ListType.ReceiveTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Receive
            Case ListType.TransferTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Transfer
            Case ListType.IssueTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Issue
            Case ListType.AdjustTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Adjust
            Case ListType.StockAvailTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.StockAvail
            Case ListType.OIR : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.OIR
            Case ListType.HoldTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Hold
            Case ListType.ReturnTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Return
            Case ListType.RejectTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Reject
            Case ListType.ProductionTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Production
            Case ListType.ConsumptionTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Consumption
            Case ListType.DisposeTrans : FormName = "TransFrm" : FormMembers("TransType") = Model.Inventory.inTransType.Dispose
            ' Payments opens the same HRPaymentFrm as HRPayment.
            Case ListType.Payments : FormName = "HRPaymentFrm"
        End Select

        ' CreateForm is only called with a name. When it returns Nothing, for example for a name
        ' it cannot create, that case is handled in the same way as having no name.
        Dim frm As Form = If(FormName = "", Nothing, FormsHelper.CreateForm(FormName))
        If frm Is Nothing Then
            ' Without a details form, a call made from outside any list (no grid and no tree)
            ' opens the list itself. A call made from a list does nothing. Both paths return
            ' DialogResult.None, so callers can tell that no dialog was shown.
            If e.ListControl Is Nothing AndAlso e.TreeListControl Is Nothing Then
                FormsHelper.OpenListForm("", e.ListType, e.ListType.ToString, False, e.LookupTypeId, e.Param1, e.Param2, e.CompanyId, False, False)
            End If
            Return DialogResult.None
        End If

        ' The members are set before ShowDialog, so they are in place when the form raises Load.
        ' The record id is set first and the kind-specific members after it. Any name the form
        ' lacks is skipped silently.
        SetFormMember(frm, RecordMember, e.SelectedRecordId)
        For Each m In FormMembers
            SetFormMember(frm, m.Key, m.Value)
        Next
        ' The calling grid is handed to the form as lControl. A form that declares no such member
        ' never receives it.
        If e.ListControl IsNot Nothing Then SetFormMember(frm, "lControl", e.ListControl)
        ' A tree list passes its control as tlControl. Only a new record takes the tree's focused
        ' node as its parent.
        If e.TreeListControl IsNot Nothing Then
            SetFormMember(frm, "tlControl", e.TreeListControl)
            ' A new record goes under the focused node; an existing one keeps its own parent.
            If e.SelectedRecordId = -1 Then
                ' FocusedRecordId and FocusedRecordText are the parent's id and text, set together
                ' so that the form gets both.
                SetFormMember(frm, "_ParentId", e.TreeListControl.FocusedRecordId)
                SetFormMember(frm, "_ParentName", e.TreeListControl.FocusedRecordText)
            End If
        ElseIf e.SelectedRecordId = -1 Then
            ' A new record from a flat list, or from no list, gets -1 as its parent. An existing
            ' record gets no _ParentId at all.
            SetFormMember(frm, "_ParentId", -1)
        End If

        ' The details bar is read by name through reflection, because Form does not expose it.
        ' Forms without a DetailsBarCtl1 get no list name and no deleted flag.
        Dim bar As DetailsBarCtl = TryCast(GetFormMember(frm, "DetailsBarCtl1"), DetailsBarCtl)
        If bar IsNot Nothing Then
            bar.ListName = e.ListType.ToString
            bar.IsDeleted = e.IsDeleted
        End If
        ' ShowDialog is modal and returns only once the form closes. Only after that can the
        ' closing step below read the form's fields.
        Dim Result As DialogResult = frm.ShowDialog()
        ' A period's closing on OK: the server closes the period into the chosen account.
        If Result = DialogResult.OK AndAlso TypeOf frm Is PeriodicClosingFrm Then
            ' A failed closing on the server is shown as a message and not raised. The OK result
            ' is still returned, so callers cannot tell the closing failed.
            Try
                Using s As New WCFReference.WCFServiceProvider
                    ' The period id is read back from the form, not from e, and the account is
                    ' passed as the editor's raw EditValue.
                    s.channel.PeriodicClosing(CType(frm, PeriodicClosingFrm).FiscalPeriodId, CType(frm, PeriodicClosingFrm).qbAccountNo.EditValue)
                End Using
            Catch ex As Exception : SMessage.Show(ex, "")
            End Try
        End If
        ' The form's own dialog result goes back to the caller, and a list can use it to decide
        ' whether to reload.
        Return Result
    End Function

    ''' <summary>
    ''' Sets a form's field or property when the form has it (forms differ in which of these they
    ''' declare).
    ''' </summary>
    Private Shared Sub SetFormMember(frm As Form, Name As String, Value As Object)
        ' Both public and non-public instance members count. The name must match exactly in case,
        ' and fields are tried before properties, so a field wins when both have the name.
        Dim t As Type = frm.GetType()
        Dim f As FieldInfo = t.GetField(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        If f IsNot Nothing Then
            ' Reflection does not convert here. A value whose type does not fit the field raises
            ' an exception rather than being skipped.
            f.SetValue(frm, Value)
            Return
        End If
        Dim p As PropertyInfo = t.GetProperty(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        ' A missing member and a read-only property are both passed over without error, so a
        ' misspelled name in OpenDetailsForm fails silently.
        If p IsNot Nothing AndAlso p.CanWrite Then p.SetValue(frm, Value)
    End Sub

    ''' <summary>
    ''' The lookup runs in the same order as SetFormMember: a field first, then a property.
    ''' </summary>
    Private Shared Function GetFormMember(frm As Form, Name As String) As Object
        Dim t As Type = frm.GetType()
        Dim f As FieldInfo = t.GetField(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        If f IsNot Nothing Then Return f.GetValue(frm)
        Dim p As PropertyInfo = t.GetProperty(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Returns Nothing when there is no such member or the property cannot be read, so callers
        ' must check before they cast or use it.
        Return If(p Is Nothing OrElse Not p.CanRead, Nothing, p.GetValue(frm))
    End Function

#End Region

#Region "List Columns"

    ''' <summary>
    ''' The columns of a list, one for each plain member of its rows. Ids are hidden except the value
    ''' member; text columns are searchable.
    ''' </summary>
    Public Shared Function GetListColumns(ByVal RowType As Type, ByVal ValueMember As String) As List(Of ListGridColumn)
        Dim lstColumns As New List(Of ListGridColumn)
        ' One column is made per public instance property, in the order reflection returns them.
        ' Static members and members of other kinds are never shown.
        For Each p As PropertyInfo In RowType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            ' Nullable types are unwrapped, so an Integer? column is treated as Integer and a
            ' Date? column gets the date format.
            Dim t As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            ' Only scalar values become columns: primitives (which include Boolean), enums,
            ' String, Decimal and Date. Collections and nested objects are skipped.
            If Not (t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date)) Then Continue For
            ' Indexed properties have no single value per row, so they are skipped.
            If p.GetIndexParameters().Length > 0 Then Continue For
            Dim CustomFormat As String = ""
            If t Is GetType(Date) Then
                CustomFormat = DataFormatExtensions.GetDateFormat()
            ElseIf t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) Then
                CustomFormat = DataFormatExtensions.GetDecimalFormat()
            End If
            ' With ValueMember "AreaId", AreaId stays visible, CountryId is hidden and Paid is
            ' shown, since it does not end in "Id". When ValueMember is "", every "...Id" column
            ' is hidden.
            Dim IsVisible As Boolean = p.Name = ValueMember OrElse Not p.Name.EndsWith("Id")
            ' The caption comes from resources under the member's name. Only String columns are
            ' marked as searchable.
            AddCol(lstColumns, p.Name, Res.GetRes(p.Name), t Is GetType(String), CustomFormat:=CustomFormat, IsVisible:=IsVisible)
        Next
        Return lstColumns
    End Function

    ''' <summary>
    ''' The key of a row type: the integer member named after the type ("Area" -> "AreaId", the
    ''' longest such ending), else the one whose stem begins the type's name ("PolicyGeneral" ->
    ''' "PolicyId"), else its first integer "...Id" member.
    ''' </summary>
    Public Shared Function GetValueMember(ByVal RowType As Type) As String
        ' Only members of type Integer or Long count; an Integer? member is never a candidate. A
        ' member named just "Id" is excluded by the length check, which also keeps Substring below
        ' from going negative.
        Dim ids = RowType.GetProperties(BindingFlags.Public Or BindingFlags.Instance).
            Where(Function(p) p.Name.Length > 2 AndAlso p.Name.EndsWith("Id") AndAlso (p.PropertyType Is GetType(Integer) OrElse p.PropertyType Is GetType(Long))).ToList()
        ' For type "AreaGroup" with members GroupId and AreaGroupId, both are endings of
        ' "AreaGroupId", and ordering by length picks AreaGroupId. For type "Area", AreaGroupId is
        ' not an ending of "AreaId", so AreaId wins.
        Dim k = ids.Where(Function(p) (RowType.Name & "Id").EndsWith(p.Name, StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(p) p.Name.Length).FirstOrDefault()
        ' The stem is the name without "Id". PolicyId gives "Policy", which "PolicyGeneral" begins
        ' with. The longest stem wins again.
        If k Is Nothing Then k = ids.Where(Function(p) RowType.Name.StartsWith(p.Name.Substring(0, p.Name.Length - 2), StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(p) p.Name.Length).FirstOrDefault()
        ' The last fallback takes the first integer "...Id" member. When there is none, "" is
        ' returned.
        If k Is Nothing Then k = ids.FirstOrDefault()
        Return If(k Is Nothing, "", k.Name)
    End Function

    ''' <summary>
    ''' The text that names a row: its "...Name" member named after the row's class or its last words (TableName of a
    ''' LogTable), else its first "...Name" text member, else the member named as the class's last word (Value of a
    ''' dimension value), else its first text member.
    ''' </summary>
    Public Shared Function GetDisplayMember(ByVal RowType As Type) As String
        ' Only members of exact type String are candidates.
        Dim texts = RowType.GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.PropertyType Is GetType(String)).ToList()
        ' The stem is the name without "Name", and any "Alt..." member is never chosen. A member
        ' named just "Name" has an empty stem, and every string ends with "", so it matches any
        ' type in this first pass.
        Dim d = texts.FirstOrDefault(Function(p) p.Name.EndsWith("Name") AndAlso Not p.Name.StartsWith("Alt") AndAlso RowType.Name.EndsWith(p.Name.Substring(0, p.Name.Length - 4)))
        If d Is Nothing Then d = texts.FirstOrDefault(Function(p) p.Name.EndsWith("Name") AndAlso Not p.Name.StartsWith("Alt"))
        ' Used when there is no "...Name" member: for a type named "DimensionValue", a member
        ' named Value is chosen.
        If d Is Nothing Then d = texts.FirstOrDefault(Function(p) RowType.Name.EndsWith(p.Name))
        If d Is Nothing Then d = texts.FirstOrDefault()
        ' A row type without any String member yields "".
        Return If(d Is Nothing, "", d.Name)
    End Function

#End Region

End Class
