' A user control for editing an installment schedule that belongs to one reference (RefName,
' RefId) in a grid, loading it from and saving it to a WCF service. BindData fills the shared list
' lstSchedule, which the grid, the Schedule button, IsValid and GetData all work on. Rows are
' never removed while editing: they are flagged IsDeleted, and a custom row filter hides them.
' GetData stamps the reference onto each row before SaveData sends the list. The host sets
' TotalAmount and hears ScheduleDataChanged after each edit. BindData must run first, because
' lstSchedule stays Nothing until it does.
Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors.Repository

Public Class crScheduleCtrl
    Public Event ScheduleDataChanged()

    Public RefName As String = ""
    ''' <summary>
    ''' The value -1 means there is no stored schedule, so BindData starts an empty list instead of
    ''' calling the service.
    ''' </summary>
    Public RefId As Integer = -1
    Private lstSchedule As BindingList(Of Model.CRM.Schedule)
    ''' <summary>
    ''' Multiplier from Amount to LCAmount; the default of 1 keeps both figures equal.
    ''' </summary>
    Public LCRateTrans As Decimal = 1
    Private _TotalAmount As Decimal
    Private _WithSettlement As Boolean = False

#Region "Common Functions"

    Private Sub LocalizeMe()
        lblTerms.SetRes("Terms", ":")
        lblStartDate.SetRes("StartDate", ":")
        lblTotalAmount.SetRes("Total", ":")
        btnSchedule.SetRes("Schedule", "")
        chkLocalCurrency.SetRes("AmountInLocalCurrency", "")
        colAmount.SetRes("Amount", "")
        colDueAmount.SetRes("Due", "")
        colDueDate.SetRes("DueDate", "")
        colSettledAmount.SetRes("Settled", "")
        Me.SetRTL()
    End Sub

    ''' <summary>
    ''' Target figure that IsValid checks against and that percentage edits scale from; the setter
    ''' also shows it in the text box.
    ''' </summary>
    Public Property TotalAmount As Decimal
        Get
            Return _TotalAmount
        End Get
        Set(value As Decimal)
            _TotalAmount = value
            txtTotalAmount.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in InitializeControls at load time, so setting it after the control loads leaves
    ''' the column visibility unchanged.
    ''' </summary>
    Public Property WithSettlement As Boolean
        Get
            Return _WithSettlement
        End Get
        Set(value As Boolean)
            _WithSettlement = value
        End Set
    End Property

    Private Sub PaymentScheduleFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skipped in the designer so that lookups and grid setup run only at run time.
        If Not Me.DesignMode Then
            LocalizeMe()
            InitializeControls()
            Me.grdView.InitiateGridView(-1)
        End If
    End Sub


    Private Sub InitializeControls()
        Try
            Me.ddlPaymentType.FillLookup(Model.Common.LookupTypeEnum.PaymentType, False, "", "", "LookupName")
            Me.dtpStartDate.EditValue = Today
            Me.colAmount.FormatAsDecimal(False, True, -1)
            Me.colSettledAmount.FormatAsDecimal(False, True, -1)
            Me.colDueAmount.FormatAsDecimal(False, True, -1)
            Me.txtTotalAmount.FormatAsDecimal(False, False, -1)
            Me.colDueDate.FormatAsDate()
            Me.dtpStartDate.FormatAsDate()
            Me.colSettledAmount.Visible = WithSettlement
            Me.colDueAmount.Visible = WithSettlement
            If WithSettlement Then
                Me.colSettledAmount.VisibleIndex = 5
                Me.colDueAmount.VisibleIndex = 6
            End If

            Me.colSettledAmount.SetColor(Model.Common.ThemeColorType.PositiveFigures)
            Me.colDueAmount.SetColor(Model.Common.ThemeColorType.NegativeFigures)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private _ReadOnly As Boolean
    ''' <summary>
    ''' Turning this on also disables the Delete key, because grdView_KeyDown returns early when the
    ''' grid is not editable.
    ''' </summary>
    Property IsReadOnly As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(value As Boolean)
            _ReadOnly = value
            Me.grdView.OptionsBehavior.Editable = Not value
            If value Then
                Me.grdView.OptionsBehavior.AllowAddRows = (DevExpress.Utils.DefaultBoolean.[False])
            Else
                Me.grdView.OptionsBehavior.AllowAddRows = (DevExpress.Utils.DefaultBoolean.[True])
            End If
            Me.btnSchedule.Enabled = Not value
        End Set
    End Property
    Public Sub BindData()
        Try
            If RefId <> -1 Then
                Using client As New WCFReference.WCFServiceProvider()
                    lstSchedule = client.channel.crScheduleList(RefName, RefId)
                End Using
            Else
                lstSchedule = New BindingList(Of Model.CRM.Schedule)
            End If
            grdData.DataSource = lstSchedule
            grdData.RefreshDataSource()
            ' The installment box is overwritten only when rows exist, so an empty schedule keeps
            ' whatever count the user typed.
            If lstSchedule.Count > 0 Then
                txtInstallments.EditValue = lstSchedule.Count
            End If

            txtTotalAmount.EditValue = TotalAmount
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Works on the same list object the grid is bound to, not a copy. It walks backward so
    ''' RemoveAt never shifts an index still to be visited. Deleted rows with a real ScheduleId stay
    ''' in the list with IsDeleted set.
    ''' </summary>
    Private Function GetData() As BindingList(Of Model.CRM.Schedule)
        Dim ls As BindingList(Of Model.CRM.Schedule) = grdData.DataSource
        For i As Integer = ls.Count - 1 To 0 Step -1
            ls(i).RefName = RefName
            ls(i).RefId = RefId
            If ls(i).IsDeleted AndAlso ls(i).ScheduleId = -1 Then
                ls.RemoveAt(i)
            End If
        Next
        Return ls
    End Function

    ''' <summary>
    ''' Exceptions are not caught here, so service errors reach the caller.
    ''' </summary>
    Public Sub SaveData()
        Using client As New WCFReference.WCFServiceProvider()
            lstSchedule = GetData()
            client.channel.crScheduleSave(lstSchedule, CurrentUser.UserId)
        End Using
    End Sub

    ''' <summary>
    ''' Resetting the ids makes every row look unsaved. GetData then stamps the current RefId and
    ''' drops any rows later deleted.
    ''' </summary>
    Public Sub DuplicateSchedule()
        If lstSchedule IsNot Nothing Then
            For Each sh As Model.CRM.Schedule In lstSchedule
                sh.ScheduleId = -1
                sh.RefId = -1
            Next
        End If
    End Sub

    ''' <summary>
    ''' A schedule summing to zero passes, for example an empty list against a total of 500. Rows
    ''' summing to 400 against 500 fail.
    ''' </summary>
    Public Function IsValid() As Boolean
        Dim TotalSchedule As Decimal = 0
        For Each sh As Model.CRM.Schedule In lstSchedule
            If Not sh.IsDeleted Then
                TotalSchedule += sh.Amount
            End If
        Next
        If TotalSchedule <> 0 AndAlso TotalSchedule <> TotalAmount Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds installments either for the whole schedule (no rows selected) or only for the
    ''' selected rows. The replaced rows are flagged deleted and new rows are appended after them.
    ''' </summary>
    Private Sub btnSchedule_Click(sender As Object, e As EventArgs) Handles btnSchedule.Click
        Try
            Dim AvgAmount As Decimal = 0
            Dim NoOfInsts As Integer = txtInstallments.EditValue
            Dim InstDate As Date = dtpStartDate.EditValue
            Dim DeletedCount As Integer = 0
            Dim DeletedPerc As Decimal
            Dim SelecedRows() = grdView.GetSelectedRows
            ' With no selection, every unsettled row is dropped and the new rows share the full
            ' 100 percent.
            If SelecedRows.Count = 0 Then
                DeletedPerc = 100
                For Each Item As Model.CRM.Schedule In lstSchedule
                    If Item.SettledAmount = 0 Then
                        Item.IsDeleted = True
                    End If
                Next
                ' This runs after the first loop, so only rows with a settled amount remain; their
                ' settled sums are kept out of the new spread and the rows are kept, reduced to
                ' their settled amounts.
                For Each Item As Model.CRM.Schedule In lstSchedule
                    If Not Item.IsDeleted Then
                        AvgAmount += Item.SettledAmount
                        Item.Amount = Item.SettledAmount
                        Item.LCAmount = Item.SettledAmount * LCRateTrans
                    End If
                Next
                ' For example, a total of 1000 with one row settled at 200 leaves 800 to spread.
                AvgAmount = TotalAmount - AvgAmount
            Else
                ' A settled row stops the whole reschedule before any selected row is marked
                ' deleted.
                For Each row As Integer In SelecedRows
                    Dim SRow As Model.CRM.Schedule = grdView.GetRow(row)
                    If SRow.SettledAmount <> 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("SettledRescheduleAlert", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                    ' DeletedPerc starts at zero, so the new rows share exactly the percentage of
                    ' the rows they replace.
                    AvgAmount = (AvgAmount + SRow.DueAmount)
                    DeletedPerc = DeletedPerc + SRow.Perc
                Next
                For Each row As Integer In SelecedRows
                    Dim SRow As Model.CRM.Schedule = grdView.GetRow(row)
                    SRow.IsDeleted = True
                Next
            End If
            grdData.RefreshDataSource()

            ' For example, 800 spread over 4 installments gives 200 each. An installment count of
            ' zero throws on division, and the Catch shows the error.
            AvgAmount = AvgAmount / NoOfInsts
            Dim LCAmount As Decimal = AvgAmount * LCRateTrans
            ' When nothing is left to spread, or the rate is zero, no rows are added, but the
            ' change event is still raised.
            If LCAmount <> 0 Then

                For i As Integer = 1 To NoOfInsts
                    ' The date is advanced before each use, so the first installment falls due one
                    ' month after the start date, not on it.
                    InstDate = InstDate.AddMonths(1)
                    ' For example, 100 percent spread over 4 installments gives each new row 25
                    ' percent.
                    lstSchedule.Add(New Model.CRM.Schedule() With {.DueDate = InstDate, .Perc = DeletedPerc / txtInstallments.Value, .Amount = AvgAmount, .LCAmount = LCAmount})
                Next
                grdData.DataSource = lstSchedule
                grdData.RefreshDataSource()
            End If
            RaiseEvent ScheduleDataChanged()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Only the bound properties change: the grid switches to the LC-prefixed fields on the same
    ''' rows, and no amounts are recalculated.
    ''' </summary>
    Private Sub chkLocalCurrency_CheckedChanged(sender As Object, e As EventArgs) Handles chkLocalCurrency.CheckedChanged
        Dim LC As String = ""
        If chkLocalCurrency.Checked Then LC = "LC"
        colAmount.FieldName = LC & "Amount"
        colDueAmount.FieldName = LC & "DueAmount"
        colSettledAmount.FieldName = LC & "SettledAmount"
    End Sub

    Private Sub BindObjItems()
        grdView.RefreshData()
    End Sub


    ''' <summary>
    ''' The filter is the only thing hiding rows flagged IsDeleted, which are still present in the
    ''' list.
    ''' </summary>
    Private Sub grdView_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        Dim ls As Model.CRM.Schedule = (DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)).DataController.GetListSourceRow(e.ListSourceRow)
        If ls IsNot Nothing AndAlso ls.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    ''' <summary>
    ''' Kept current by the focus and new-row events; Delete and cell edits act on this row rather
    ''' than on the grid selection.
    ''' </summary>
    Private FocusedRow As Model.CRM.Schedule
    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If Not grdView.Editable Then Return
            If e.KeyCode = Keys.Delete Then
                If Not FocusedRow Is Nothing Then
                    FocusedRow.IsDeleted = True
                    ' The refresh re-runs the custom filter, so the flagged row disappears from
                    ' view.
                    BindObjItems()
                    RaiseEvent ScheduleDataChanged()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        CellValueChanged(e.Column.Name)
    End Sub

    Private Sub CellValueChanged(ColumnName As String)
        Try
            If IsNothing(FocusedRow) Then Return
            ' Editing the percentage recomputes the amount. For example, 25 percent of a total of
            ' 800 gives 200, and LCAmount is 200 times LCRateTrans.
            If ColumnName = "colPerc" Then
                FocusedRow.Amount = FocusedRow.Perc * TotalAmount / 100
                FocusedRow.LCAmount = FocusedRow.Amount * LCRateTrans
            End If
            RaiseEvent ScheduleDataChanged()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#End Region


End Class
