' Lists the current company's due schedule payments in a grid and, when used as a picker, hands
' the chosen rows back to the caller. On load the columns are formatted and coloured, then
' BindData fetches the schedules; Refresh repeats that fetch. Double-click, Enter and the Select
' button all lead to SelectItem, which fills SelectedItems and closes with OK.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model.Common
Imports System.Windows.Forms

Public Class SalesContractsDuePaymentsFrm

    ''' <summary>
    ''' Filled only by SelectItem, which appends without clearing, so it holds the picked rows once
    ''' the form closes with OK.
    ''' </summary>
    Public Property SelectedItems As List(Of Schedule) = New List(Of LORSAZO.Model.CRM.Schedule)
    ''' <summary>
    ''' Set this before the form loads: Load reads it to hide the Select button, and SelectItem does
    ''' nothing while it is False.
    ''' </summary>
    Public Property IsForSelection As Boolean = True

    Private Sub SalesContractsDuePaymentsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView()
        ' The caption becomes the localized Amount text followed by the company's local currency
        ' code in parentheses.
        colLCAmount.SetRes(String.Format("{0} ({1})", Res.GetRes("Amount"), CurrentUser.CurrentCompany.LCCurrencyCode))
        colAmount.FormatAsDecimal()
        colLCAmount.FormatAsDecimal()
        colDueAmount.FormatAsDecimal()
        colSettledAmount.FormatAsDecimal()
        colOrderDate.FormatAsDate()
        colDueDate.FormatAsDate()
        colCustomerName.SetColor(ThemeColorType.First)
        colAmount.SetColor(ThemeColorType.Second)
        colSettledAmount.SetColor(ThemeColorType.Fourth)
        colNote.SetColor(ThemeColorType.Fifth)
        colDueAmount.SetColor(ThemeColorType.Fifth)

        If Not IsForSelection Then
            btnSelect.Visible = False
        End If
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    ''' <summary>
    ''' The grid source is replaced only after a successful fetch, so on any failure the error is
    ''' shown and the previous rows stay.
    ''' </summary>
    Private Sub BindData()
        Try
            Dim objList As List(Of Schedule) = New List(Of Schedule)
            Using myServices = New WCFReference.WCFServiceProvider
                objList = myServices.channel.ScheduleDuePayments(CurrentUser.CurrentCompany.CompanyId)
            End Using
            grdData.DataSource = objList
            grdvData.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub


    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        SelectItem()
    End Sub


    Private Sub grdData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdData.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelectItem()
        End If
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectItem()
    End Sub


    Private Sub SelectItem()
        Try
            If IsForSelection Then
                ' GetSelectedRows returns row handles, and any handle whose row is not a Schedule
                ' gives Nothing from TryCast and is skipped.
                Dim selRows() As Integer = grdvData.GetSelectedRows
                For iRowIdx As Integer = 0 To selRows.Length - 1
                    Dim irow As Integer = selRows(iRowIdx)
                    Dim item As Schedule = TryCast(grdvData.GetRow(irow), Schedule)
                    If item IsNot Nothing Then
                        SelectedItems.Add(item)
                    End If
                Next
                ' With nothing picked the form stays open with a warning; otherwise OK is set
                ' before Close so the caller sees the choice.
                If SelectedItems.Count = 0 Then
                    XtraMessageBox.Show(Res.GetRes("NoItemsSelected"), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The Cancel result lets the caller tell a dismissal apart from a selection.
        Dialogresult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
