Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' An HR payment to an employee: from the HRPayment list, or for an in-advance item (an addition, deduction, loan or
''' leave named by RefName and RefId), whose values the opener sets before showing it.
''' </summary>
Public Class HRPaymentFrm
    ''' <summary>
    ''' -1 marks a new payment: BindDataRow loads a stored record only for another id, and Save
    ''' replaces this with the id the server returns, so a later save from the same form sends that
    ''' id instead of -1.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Public CategoryId As Integer
    Public RefName As String = ""
    Public RefId As Integer
    Public Amount As Decimal
    Public EmployeeId As Integer
    ''' <summary>
    ''' Any day of the month may be set here; Save stores the first day of the month shown in
    ''' dtpPayrollMonth, so 15 March is saved as 1 March.
    ''' </summary>
    Public PayrollMonth As Date = Today
    Public TypeId As Integer
    Public Note As String = ""
    Public PaymentMethodId As Integer

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.lblEmployee, "Employee", ":")
        SetRes(Me.lblPaymentDate, "PaymentDate", ":")
        SetRes(Me.lblPayrollMonth, "Month", ":")
        SetRes(Me.lblAmount, "Amount", ":")
        SetRes(Me.lblType, "Type", ":")
        SetRes(Me.lblPaymentMethod, "PaymentMethod", ":")
        SetRes(Me.lblNote, "Note", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            FillLookup(Me.ddlPaymentMethod, LookupTypeEnum.PaymentMethod, False, "", True, True, -1, -1, "")
            Using s As New WCFServiceProvider
                ddlType.FillLookupManual(s.channel.TransTypeList(CurrentUser.CurrentCompany.CompanyId, CurrentLanguage.LanguageId, False), "TransTypeId", "TransTypeNameTranslated")
            End Using
            dtpPaymentDate.FormatAsDate
            dtpPayrollMonth.FormatAsPayrollMonth
            txtAmount.FormatAsDecimal
            SetReqField(txtAmount)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim p As HRPayment
                Using s As New WCFServiceProvider
                    p = s.channel.HRPaymentRow(_RecordId)
                End Using
                If p Is Nothing Then Exit Sub
                ' A stored payment's own values replace whatever the opener set, so the display
                ' steps shared with a new payment show the stored record.
                CategoryId = p.CategoryId : RefName = p.RefName : RefId = p.RefId
                EmployeeId = p.EmployeeId : Amount = p.Amount : PayrollMonth = p.PayrollMonth
                TypeId = p.TypeId : Note = p.Note : PaymentMethodId = p.PaymentMethodId
                dtpPaymentDate.DateTime = p.PaymentDate
                DetailsBarCtl1.RecordInfo = p.RecordInfo
                Me.Text = p.EmployeeName
            Else
                dtpPaymentDate.DateTime = Today
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
            ' A new payment shows what its opener set: the in-advance item's employee, month, amount and type.
            qbEmployee.EditValue = EmployeeId
            ' The name is fetched only for a positive id; for an employee of 0 the browse keeps
            ' its text and only its value is set.
            If EmployeeId > 0 Then
                Using s As New WCFServiceProvider
                    qbEmployee.QBText = s.channel.EmployeeRow(EmployeeId).EmployeeName
                End Using
            End If
            dtpPayrollMonth.DateTime = PayrollMonth
            txtAmount.Value = Amount
            ddlType.EditValue = TypeId
            ddlPaymentMethod.EditValue = PaymentMethodId
            txtNote.Text = Note
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            ' CategoryId, RefName and RefId come from the form's fields rather than from any
            ' control, so they carry the link to the in-advance item the form was opened for; the
            ' month is cut to its first day.
            Dim p As New HRPayment With {.HRPaymentId = _RecordId, .CompanyId = CurrentUser.CurrentCompany.CompanyId, .CategoryId = CategoryId,
                .RefName = RefName, .RefId = RefId, .EmployeeId = qbEmployee.EditValue, .PaymentDate = dtpPaymentDate.DateTime,
                .PayrollMonth = New Date(dtpPayrollMonth.DateTime.Year, dtpPayrollMonth.DateTime.Month, 1), .Amount = txtAmount.Value,
                .TypeId = CInt(ddlType.EditValue), .PaymentMethodId = CInt(ddlPaymentMethod.EditValue), .Note = txtNote.Text}
            Using s As New WCFServiceProvider
                ' The returned id is kept so that a further save of the same form, and a following
                ' Save-and-new, work from it.
                _RecordId = s.channel.HRPaymentSave(p, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Both checks run before returning, so a missing employee and a zero or negative amount
        ' are flagged together rather than one at a time.
        If qbEmployee.EditValue <= 0 Then err.SetError(qbEmployee, Res.GetRes("RequiredField", ""))
        If txtAmount.Value <= 0 Then err.SetError(txtAmount, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

#Region "Form Events/Handles"
    Private Sub HRPaymentFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookups are filled before binding, so the stored type and payment method ids given
        ' to the combos find their items.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Another record chosen in the details bar is loaded from the server, and its values
        ' replace the form's fields.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' After Save-and-new only the in-advance link and the amount are cleared. The employee,
        ' month, type, note and payment method stay in the fields, so the next new payment starts
        ' with them.
        If e.Succeded = True And e.SaveAndNew = True Then
            _RecordId = -1
            RefName = "" : RefId = 0 : Amount = 0
            BindDataRow()
        End If
    End Sub
#End Region

End Class
