' Edits one sales insurance record for a payroll month. It loads the record and the pending sales
' incentives from the WCF service, lets the user tick incentives, asks the service to calculate
' per-employee insurance items from the ticked ids, and then saves or posts the record. Load runs
' InitializeControls and then BindDataRow. The obj field is shared by binding, calculation, saving
' and the drill-down, so BindDataRow must run before any of them. The details bar raises the
' record-change, Save and UnPost events that drive the rest of the form.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Public Class PRSalesInsuranceFrm
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' A value of -1 marks an unsaved record: BindDataRow then builds a fresh object, and Save
    ''' replaces the value with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Handed to the details bar and rebound after unposting; it may be Nothing, which the unpost
    ''' handler checks for.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' The document being edited; it stays Nothing until BindDataRow runs.
    ''' </summary>
    Dim obj As PRSalesInsurance = Nothing

#Region "Initial Diverse"

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()

        Me.SetRTL
        Me.tabGeneral.SetRTL

    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
    End Sub
    Private Sub InitializeControls()
        Try
            Me.grdvData.InitiateGridView()
            ' The list control is assigned before LoadControl so the bar has it when it loads the
            ' record.
            Me.DetailsBarCtl1.CurrentListControl = Me.lControl
            Me.DetailsBarCtl1.LoadControl(Me._RecordId)

            ' Defaults to today for new records; BindDataRow overwrites it with the saved month
            ' for existing ones.
            Me.dtpPayrollMonth.DateTime = Today

            Me.colCurrentMonthDeduction.FormatAsDecimal
            Me.colCurrentMonthPayment.FormatAsDecimal
            Me.colCurrentMonthIncentive.FormatAsDecimal
            Me.colCurrentMonthSalary.FormatAsDecimal
            Me.colPreviousPeriod.FormatAsDecimal
            Me.colRemaining.FormatAsDecimal
            Me.colRequired.FormatAsDecimal
            ' Only the deduction percentage column uses percentage formatting; the other amount
            ' columns are decimals.
            Me.colSalaryDeductionPerc.FormatAsPercentage
            Me.colCurrentMonthSalaryDeduction.FormatAsDecimal

            Me.colJoiningDate.FormatAsDate
            Me.colEndDate.FormatAsDate

            Me.colRequired.SetColor( Common.ThemeColorType.SummaryFooter)
            Me.colPreviousPeriod.SetColor( Common.ThemeColorType.Total)
            Me.colRemaining.SetColor( Common.ThemeColorType.SummaryFooter)

            Me.colCurrentMonthIncentive.SetColor( Common.ThemeColorType.Alert)
            Me.colCurrentMonthSalary.SetColor( Common.ThemeColorType.Alert)
            Me.colSalaryDeductionPerc.SetColor( Common.ThemeColorType.Alert)
            Me.colCurrentMonthSalaryDeduction.SetColor( Common.ThemeColorType.Alert)

            Me.colCurrentMonthDeduction.SetColor( Common.ThemeColorType.Warning)
            Me.colCurrentMonthPayment.SetColor( Common.ThemeColorType.Success)

            Me.colEmployeeName.SetColor( Common.ThemeColorType.Total )
            Me.colIdNumber.SetColor( Common.ThemeColorType.Total )
            Me.colJobRole.SetColor( Common.ThemeColorType.Total )
            Me.colProjectName.SetColor( Common.ThemeColorType.Total )
            Me.colJoiningDate.SetColor( Common.ThemeColorType.Total )
            Me.colEndDate.SetColor( Common.ThemeColorType.Total )
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document for _RecordId, or creates an empty one when the id is -1, then fills both
    ''' grids from it.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using ws As New WCFServiceProvider
                    obj = ws.channel.PRSalesInsuranceRow(_RecordId)
                End Using
                If Not obj Is Nothing Then
                    Me.txtNote.Text = obj.Note
                    ' The stored year and month become the first day of that month, since the
                    ' picker only needs the month and year.
                    Me.dtpPayrollMonth.DateTime = New Date(obj.WKYear, obj.WKMonth, 1)
                    Me.SetDocStatus()
                    Me.DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Saved)
                    Me.DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    ' The title shows the payroll month in MMM-yyyy form, matching the export file
                    ' name.
                    Me.Text = String.Format("Sales Insurance [{0}]", Format(Me.dtpPayrollMonth.DateTime, "MMM-yyyy"))
                End If
            Else
                obj = New PRSalesInsurance
                Me.Text = Res.GetRes("[New]") & "Sales Insurance"
            End If

            Using ws As New WCFServiceProvider
                ' Pending incentives are fetched for new and saved records alike, passing the
                ' document's own id together with the company.
                obj.SalesIncentives = ws.channel.PRSalesIncentiveListPending(CurrentUser.CurrentCompany.CompanyId, obj.SalesInsuranceId)
            End Using

            ' The grids are bound directly to obj's collections, so ticking an incentive changes
            ' the objects that GetSalesIncentiveIds reads.
            Me.grdSalesIncentives.DataSource = obj.SalesIncentives
            Me.grdData.DataSource = obj.SalesInsuranceItems

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Validates first, then copies the form fields into obj and sends it to the service. It
    ''' returns True only when the service call completes.
    ''' </summary>
    Private Function Save(ByVal WithPost As Boolean) As Boolean
        Dim postedHere As Boolean = False
        Try
            If Not IsValidForm() Then Return False

            If WithPost Then
                ' A document that is already posted cannot be posted again; the user is warned and
                ' nothing is sent.
                If obj.IsPosted Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("AlreadyPostedAlert"), Me.ProductName,
                                                      System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If
                obj.IsPosted = True
                obj.PostDate = Now()
                ' Records that this call set the posted flag, so the catch block can undo it if
                ' the service call throws.
                postedHere = True
            End If

            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.WKYear = Me.dtpPayrollMonth.DateTime.Year
            obj.WKMonth = Me.dtpPayrollMonth.DateTime.Month
            obj.Note = Me.txtNote.Text
            ' Writes the grid's current items back, including any replaced by
            ' CalculateSalesInsurance.
            obj.SalesInsuranceItems = Me.grdData.DataSource

            Using ws As New WCFServiceProvider
                _RecordId = ws.channel.PRSalesInsuranceSave(obj, CurrentUser.UserId)
            End Using
            ' Keeps the returned id on the object and in _RecordId, so later saves refer to the
            ' stored record.
            obj.SalesInsuranceId = _RecordId
            Me.DetailsBarCtl1.PostButton = True
            Me.DetailsBarCtl1.UnPostButton = True
            Me.SetDocStatus()
            Return True
        Catch ex As Exception
            ' Rolls back the in-memory posted flag so a failed post does not leave the form
            ' showing a posted document.
            If postedHere Then obj.IsPosted = False
            SMessage.Show(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shows Posted with the post date, or UnPosted when there is no document or it is not posted.
    ''' </summary>
    Private Sub SetDocStatus()
        Dim enabled As Boolean
        If IsNothing(obj) OrElse obj.IsPosted = False Then
            Me.DetailsBarCtl1.SetStatus(DetailsBarCtl.DocStatus.UnPosted, Nothing)
            enabled = True
        Else
            Me.DetailsBarCtl1.SetStatus(DetailsBarCtl.DocStatus.Posted, obj.PostDate)
            enabled = False
        End If

        ' Recalculation is disabled once the document is posted.
        btnCalculate.Enabled = enabled
    End Sub
    ''' <summary>
    ''' Clears earlier errors and asks the service whether a sales insurance record exists for the
    ''' picked year and month. A match puts an error on the date picker, and the form is valid only
    ''' when no errors remain.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()

        Dim exists As Boolean
        Using ws As New WCFServiceProvider
            exists = ws.channel.PRSalesInsuranceIsExists(obj.SalesInsuranceId, Me.dtpPayrollMonth.DateTime.Year, Me.dtpPayrollMonth.DateTime.Month)
        End Using

        if exists
            err.SetError(dtpPayrollMonth, String.Format("Sales Insurance Calculation is already exists for {0}",Format(Me.dtpPayrollMonth.DateTime, "MMM-yyyy")))
        End if

        Return Not Me.err.HasErrors
    End Function
#End Region

#Region "Events"
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        Me.BindDataRow()
    End Sub
    ''' <summary>
    ''' The event args are passed ByRef so the details bar can read back Succeded.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Me.Save(e.WithPost)
        ' Save and New resets the form only after a successful save.
        If e.Succeded And e.SaveAndNew Then Me.Reset()
    End Sub
    ''' <summary>
    ''' Rebinding with -1 builds a new empty document; the title set here replaces the one
    ''' BindDataRow wrote.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        Me.BindDataRow()
        Me.SetDocStatus()
        Me.Text = Res.GetRes("[New]")
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        CalculateSalesInsurance()
    End Sub

    ''' <summary>
    ''' Replaces all items with the service's calculation for the ticked incentives and the picked
    ''' month, then marks the document Changed so it is treated as unsaved.
    ''' </summary>
    Private Function CalculateSalesInsurance() As Boolean
        Try
            Dim SalesIncentiveIds As String = GetSalesIncentiveIds()

            Using ws As New WCFServiceProvider
                obj.SalesInsuranceItems = ws.channel.PRSalesInsuranceItemCalculate(CurrentUser.CurrentCompany.CompanyId,SalesIncentiveIds,Me.dtpPayrollMonth.DateTime.Year,Me.dtpPayrollMonth.DateTime.Month)
            End Using

            Me.grdData.DataSource = obj.SalesInsuranceItems
            Me.grdData.RefreshDataSource()

            Me.DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
        Catch ex As Exception
            SMessage.Show(ex)
            return false
        End Try
    End Function

    ''' <summary>
    ''' Joins the ids of ticked incentives with commas and drops the trailing comma: ticked ids 4
    ''' and 9 give "4,9," and then "4,9". With nothing ticked the result is an empty string.
    ''' </summary>
    Private Function GetSalesIncentiveIds() As String

        Dim SalesIncentiveIds As String = ""

        For Each oSalesIncentive As PRSalesIncentive In obj.SalesIncentives
            If oSalesIncentive.IsAssociated Then
                SalesIncentiveIds = SalesIncentiveIds & oSalesIncentive.SalesIncentiveId.ToString & ","
            End If
        Next

        If SalesIncentiveIds <> "" Then SalesIncentiveIds = SalesIncentiveIds.Substring(0,SalesIncentiveIds.Length-1)

        Return SalesIncentiveIds

    End Function

    ''' <summary>
    ''' After the user confirms, unposts the record through the service, rebinds the list if there
    ''' is one, and closes the form with OK.
    ''' </summary>
    Private Sub DetailsBarCtl1_UnPost() Handles DetailsBarCtl1.UnPost
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(Res.GetRes("SureToUnPostSalesInsurance"), GetPayrollMonth(Me.dtpPayrollMonth)), Me.ProductName,
                                                  System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Using ws As New WCFServiceProvider
                    ws.channel.PRSalesInsuranceUnPost(_RecordId, CurrentUser.UserId)
                End Using
                If Me.lControl IsNot Nothing Then Me.lControl.BindData(True)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

#End Region

    Private Sub chkIsAssociated_EditValueChanged(sender As Object, e As EventArgs) Handles chkIsAssociated.EditValueChanged
        ' Commits the check box edit at once so IsAssociated on the bound incentive updates
        ' without leaving the cell.
        Me.grdvSalesIncentives.PostEditor()
        Me.grdvSalesIncentives.UpdateCurrentRow()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Me.grdvData.ExportToExcel( String.Format("Sales Insurance {0}",format(Me.dtpPayrollMonth.DateTime,"MMM-yyyy")))
    End Sub

    ''' <summary>
    ''' Opens the focused employee's details with the same ticked incentive ids that the calculation
    ''' uses; nothing happens if no row is focused.
    ''' </summary>
    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        If Not Me.grdvData.GetFocusedRow() Is Nothing Then
            Dim oItem As PRSalesInsuranceItem = Me.grdvData.GetFocusedRow()

            Dim SalesIncentiveIds As String = GetSalesIncentiveIds()

            Dim oFrm As New SalesInsuranceDetailsFrm
            oFrm.EmployeeId = oItem.EmployeeId
            oFrm.EmployeeName = oItem.EmployeeName
            oFrm.SalesIncentiveIds = SalesIncentiveIds
            oFrm.ShowDialog()

        End If
    End Sub
End Class
