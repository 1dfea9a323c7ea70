' Loads, edits and saves a list of payment installments for one reference (RefName, RefId,
' VhrItemId) through a WCF service, shown in an editable grid. BindData fills lstSchedule from the
' service, or starts it empty, and binds it to the grid; the schedule button spreads an amount
' over monthly installments, and deleting only flags rows IsDeleted, which the custom row filter
' then hides. GetData stamps the reference fields and drops deleted rows that were never saved
' before SaveData sends the list. IsValid compares the live rows with TotalAmount. BindData must
' run before IsValid or the schedule button, since both iterate lstSchedule.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.ESales
Imports DevExpress.XtraEditors

Public Class ScheduleCtrl
    Public RefName As String = ""
    ''' <summary>
    ''' A RefId of -1 means nothing is stored yet, so BindData starts an empty list instead of
    ''' calling the service.
    ''' </summary>
    Public RefId As Integer = -1
    Public VhrItemId As Integer = -1
    Dim lstSchedule As BindingList(Of Schedule)
    ''' <summary>
    ''' Multiplier from Amount to LCAmount; at the default of 1 both amounts are equal.
    ''' </summary>
    Public LCRateTrans As Decimal = 1
    Private Sub LocalizeMe()
        lblTerms.SetRes("Terms", ":")
        lblStartDate.SetRes("StartDate", ":")
        lblTotalAmount.SetRes("Total", ":")
        btnSchedule.SetRes("Schedule", "")
        chkLocalCurrency.SetRes("AmountInLocalCurrency", "")

        colAmount.SetRes("Amount", "")
        colDueAmount.SetRes("Due", "")
        colDueDate.SetRes("DueDate", "")
        colPaymentType.SetRes("PaymentType", "")
        colSettledAmount.SetRes("Settled", "")

        Me.SetRTL()
    End Sub
    Private _TotalAmount As Decimal
    Public Property TotalAmount As Decimal
        Get
            Return _TotalAmount
        End Get
        Set(value As Decimal)
            _TotalAmount = value
            ' Keeps the displayed total in step with the value IsValid and the schedule button
            ' use.
            txtTotalAmount.EditValue = value
        End Set
    End Property
    Private Sub PaymentScheduleFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Localizing and lookup filling are skipped in the designer.
        If Not DesignMode Then
            LocalizeMe()
            InitializeControls()
        End If
    End Sub
    Private Sub InitializeControls()
        Try
            ddlPaymentType.FillLookup(LookupTypeEnum.PaymentType, False, "", "", "LookupName")
            dtpStartDate.EditValue = Today
            dtpStartDate.FormatAsDate()
            colAmount.FormatAsDecimal(False, True, -1)
            colSettledAmount.FormatAsDecimal(False, True, -1)
            colDueAmount.FormatAsDecimal(False, True, -1)
            txtTotalAmount.FormatAsDecimal(False, False, -1)

            colDueDate.FormatAsDate()

            colSettledAmount.SetColor(ThemeColorType.Plus)
            colDueAmount.SetColor(ThemeColorType.Minus)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private _ReadOnly As Boolean
    Public Property IsReadOnly As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(value As Boolean)
            _ReadOnly = value
            grdView.OptionsBehavior.Editable = Not value
            btnSchedule.Enabled = Not value
        End Set
    End Property
    Public Sub BindData()
        Try
            If RefId <> -1 Then
                Using cls As New WCFReference.WCFServiceProvider
                    lstSchedule = cls.channel.ScheduleList(RefName, RefId, VhrItemId)
                End Using
            Else
                lstSchedule = New BindingList(Of Schedule)
            End If
            grdData.DataSource = lstSchedule
            grdData.RefreshDataSource()
            ' With no rows the installment count box keeps whatever it already held.
            If lstSchedule.Count > 0 Then
                txtInstallments.EditValue = lstSchedule.Count
            End If
            txtTotalAmount.EditValue = TotalAmount
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function GetData() As BindingList(Of Schedule)
        ' This is the same list object BindData or the schedule button bound, so changes made here
        ' also reach lstSchedule.
        Dim LST As BindingList(Of Schedule) = grdData.DataSource
        ' Walks backwards so that RemoveAt does not shift rows not yet visited; deleted rows with
        ' a real ScheduleId stay in the list so the service receives their IsDeleted flag.
        For Index As Integer = LST.Count - 1 To 0 Step -1
            LST(Index).RefName = RefName
            LST(Index).RefId = RefId
            LST(Index).VhrItemId = VhrItemId
            If LST(Index).IsDeleted AndAlso LST(Index).ScheduleId = -1 Then
                LST.RemoveAt(Index)
            End If
        Next
        Return LST
    End Function
    Public Sub SaveData()
        Using cls As New WCFReference.WCFServiceProvider
            ' lstSchedule is replaced by the cleaned list before it is sent.
            lstSchedule = GetData()
            cls.channel.ScheduleSave(lstSchedule, CurrentUser.UserId)
        End Using
    End Sub
    Public Sub DuplicateSchedule()
        If lstSchedule IsNot Nothing Then
            For Each row As Schedule In lstSchedule
                ' With ScheduleId reset to -1, rows count as unsaved, so a row deleted later is
                ' dropped by GetData rather than sent.
                row.ScheduleId = -1
                row.RefId = -1
            Next
        End If
    End Sub
    Public Function IsValid() As Boolean
        Dim MyTotal As Decimal = 0
        For Each Row As Schedule In lstSchedule
            If Not Row.IsDeleted Then
                MyTotal += Row.Amount
            End If
        Next
        ' A zero sum (no live rows) passes; otherwise the sum must match exactly, e.g. TotalAmount
        ' 1000 with rows 400 and 600 passes, 400 alone fails.
        If Not MyTotal = 0 AndAlso Not MyTotal = TotalAmount Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub grdView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub
    ''' <summary>
    ''' Cached on focus change and new-row init so the Delete key handler knows which row to flag.
    ''' </summary>
    Private FocusedRow As Schedule
    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnSchedule_Click(sender As Object, e As EventArgs) Handles btnSchedule.Click
        Try
            Dim Amount As Decimal = 0
            Dim LCAmount As Decimal
            ' An empty box converts to 0 and ends the click with nothing changed.
            Dim Installments As Integer = CInt(txtInstallments.EditValue)
            If Installments = 0 Then Return
            Dim StartDate As Date = dtpStartDate.EditValue
            Dim SelectedRows As Integer() = grdView.GetSelectedRows
            ' With no selection every unsettled row is flagged deleted and the remainder is
            ' rescheduled: TotalAmount 1000 with one settled row of 300 spreads 700.
            If SelectedRows.Count = 0 Then
                For Each r In lstSchedule
                    If r.SettledAmount = 0 Then r.IsDeleted = True
                Next
                For Each row As Schedule In lstSchedule
                    If Not row.SettledAmount = 0 And Not row.IsDeleted Then
                        Amount += row.Amount
                    End If
                Next
                Amount = TotalAmount - Amount
            Else
                ' Any settled row in the selection aborts before rows are touched; the second loop
                ' then sums the selected rows' DueAmount and flags them deleted.
                For Each ctr As Integer In SelectedRows
                    If Not DirectCast(grdView.GetRow(ctr), Schedule).SettledAmount = 0 Then
                        XtraMessageBox.Show(Res.GetRes("SettledRescheduleAlert", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                Next
                Dim row As Schedule
                For Each ctr As Integer In SelectedRows
                    row = grdView.GetRow(ctr)
                    If Not row.SettledAmount = 0 Then
                        XtraMessageBox.Show(Res.GetRes("SettledRescheduleAlert", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    Else
                        Amount += row.DueAmount
                        row.IsDeleted = True
                    End If
                Next
            End If
            Dim SpreadAmount As Decimal = Amount
            ' Decimal division, so the share can carry many decimal places.
            Amount = Amount / Installments

            LCAmount = Amount * LCRateTrans

            ' A zero amount adds no rows, but rows flagged above stay flagged.
            If Not LCAmount = 0 Then
                For i As Integer = 1 To Installments
                    ' The first installment falls one month after the start date, each next one
                    ' month later.
                    StartDate = StartDate.AddMonths(1)
                    If i = Installments Then
                        ' The last installment takes what the others leave, so the rows add up
                        ' exactly to SpreadAmount: 100 over 3 gives two rows of 33.33…33 and a
                        ' last of 33.33…34.
                        Amount = SpreadAmount - Amount * (Installments - 1)
                        LCAmount = Amount * LCRateTrans
                    End If
                    lstSchedule.Add(New Schedule With {.DueDate = StartDate, .PaymentTypeId = 3, .Amount = Amount, .LCAmount = LCAmount})
                Next
                grdData.DataSource = lstSchedule
                grdData.RefreshDataSource()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Deleted rows stay in the bound list but are hidden, so a later save can still send the
        ' deletion.
        Dim row As Schedule = DirectCast(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If row IsNot Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If e.KeyCode = Keys.Delete AndAlso FocusedRow IsNot Nothing Then
                FocusedRow.IsDeleted = True
                ' Refreshing reapplies the custom row filter, which hides the flagged row.
                grdView.RefreshData()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub chkLocalCurrency_CheckedChanged(sender As Object, e As EventArgs) Handles chkLocalCurrency.CheckedChanged
        Dim FieldPrefix As String = ""
        If chkLocalCurrency.Checked Then
            FieldPrefix = "LC"
        End If
        ' Rebinds the three amount columns to their LC fields, or back to the plain fields when
        ' unchecked.
        colAmount.FieldName = FieldPrefix & "Amount"
        colDueAmount.FieldName = FieldPrefix & "DueAmount"
        colSettledAmount.FieldName = FieldPrefix & "SettledAmount"
        ' Amount cannot be edited in local-currency mode because LCAmount is only derived from
        ' Amount.
        colAmount.OptionsColumn.AllowEdit = Not chkLocalCurrency.Checked
    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdView.CellValueChanged
        If e.Column.Name = "colAmount" Then
            Dim row As Schedule = grdView.GetRow(e.RowHandle)
            ' Keeps LCAmount in step with an edited Amount, e.g. Amount 200 with rate 3.5 gives
            ' 700.
            row.LCAmount = row.Amount * LCRateTrans
        End If
    End Sub

    Private Sub grdView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdView.ShowingEditor
        If grdView.FocusedColumn.Name = "colAmount" Then
            Dim Row As Schedule = grdView.GetRow(grdView.FocusedRowHandle)
            ' A row with any settled amount keeps its Amount fixed; other columns stay editable.
            If Not Row.SettledAmount = 0 Then
                e.Cancel = True
            End If
        End If
    End Sub
End Class
