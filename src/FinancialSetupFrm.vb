' Lets the user edit two company-scoped lists, SPAccount rows and PaymentPostSetup rows, each
' shown in its own grid. On load, lookups are filled and both lists are fetched from the WCF
' service and bound to the grids. Cells are edited directly; F1 opens a browse list to pick an
' account, and Delete clears or flags the focused row. Save stamps the current company on every
' item and sends both lists back. The form closes with OK only when that succeeds.
Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Finance
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.WCFReference
Public Class FinancialSetupFrm
#Region " Global Variables "
    ''' <summary>
    ''' Bound to grdSPAccounts. It stays Nothing if loading failed.
    ''' </summary>
    Private lstSP As List(Of SPAccount)
    ''' <summary>
    ''' Bound to grdPaymentPostSetup. Deleted rows stay in this list with IsDeleted set, so they are
    ''' sent to the service on save.
    ''' </summary>
    Private lstPP As BindingList(Of PaymentPostSetup)

    ''' <summary>
    ''' Cached row of grdView, kept current by the focus-change and new-row handlers and read by
    ''' grdView_KeyDown.
    ''' </summary>
    Private FocusedRow As PaymentPostSetup
#End Region

#Region " Constructor like functions "
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabSPAccounts.SetRTL()
        tabPaymentPost.SetRTL()

    End Sub
    Private Sub LocalizeMe()
        tabSPAccounts.SetRes("General", "")
        tabPaymentPost.SetRes("PaymentPost", "")

        colAccountName.SetRes("AccountName", "")
        colMachineId.SetRes("Machine", "")
        colPaymentMethodId.SetRes("PaymentMethod", "")
        colTransTypeId.SetRes("TransType", "")
        colCurrencyId.SetRes("Currency", "")
        btnCancel.SetRes("Cancel", "")
        btnSave.SetRes("Save", "")


        colSPAccountTypeCode.SetRes("Code", "")
        colSPDescription.SetRes("Description", "")
        colSPGLAccount.SetRes("GLAccount", "")
    End Sub
    ''' <summary>
    ''' Errors are only shown, not rethrown, so loading goes on to BindDataRow even if a lookup
    ''' fails.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            Me.Text = CurrentUser.CurrentCompany.CompanyName


            ddlTransType.FillLookup(LookupTypeEnum.TransType, False, "", "", "LookupName")

            ddlBankMachines.FillLookup(LookupTypeEnum.BankMachine, True, "N/A", "", "LookupName")

            ddlCurrency.FillLookup(LookupTypeEnum.Currency, False, "", "", "LookupName")

            ddlPaymentMethod.FillLookup(LookupTypeEnum.PaymentMethod, False, "", "", "LookupName")

            ddlAccountType.FillLookup(LookupTypeEnum.FinanceAccountType, False, True, "", True, -1, -1, "")

            colSPAccountTypeCode.SetColor(ThemeColorType.Disabled)
            colSPDescription.SetColor(ThemeColorType.Disabled)

        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
    ''' <summary>
    ''' Both lists are fetched through one provider. The grids are bound after it is disposed, and
    ''' on failure the grids keep whatever data source they had.
    ''' </summary>
    Private Sub BindDataRow()
        Try
            Using wcf As New WCFServiceProvider
                lstSP = wcf.channel.SPAccountList(CurrentUser.CurrentCompany.CompanyId)
                lstPP = wcf.channel.PaymentPostSetupList(CurrentUser.CurrentCompany.CompanyId)

            End Using
            grdSPAccounts.DataSource = lstSP
            grdPaymentPostSetup.DataSource = lstPP

        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
    ''' <summary>
    ''' If a list is Nothing because loading failed, its loop throws; the catch reports the error
    ''' and returns False.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            For Each i In lstPP
                i.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Next

            For Each i In lstSP
                i.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Next

            ' SP accounts are saved before payment posts. If the second call throws, False is
            ' returned even though the first call already ran.
            Using wcf As New WCFServiceProvider
                wcf.channel.SPAccountSaveList(lstSP, CurrentUser.UserId)
                wcf.channel.PaymentPostSetupSaveList(lstPP, CurrentUser.UserId)

            End Using

            Return True
        Catch ex As Exception
            ex.Show("")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Clears earlier error marks and currently accepts every form.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        Return True
    End Function

#End Region

#Region " Events "

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        InitializeControls()
        BindDataRow()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On a failed save the form stays open with the user's edits intact.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Save() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


#End Region

#Region " Payment Post Set up Grid View"
    Private Sub grdView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    ''' <summary>
    ''' Setting Handled overrides the grid's own filtering for deleted rows only. All other rows
    ''' fall through to the default filter.
    ''' </summary>
    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter

        Dim row As PaymentPostSetup = CType(DirectCast(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow), PaymentPostSetup)

        If row IsNot Nothing Then
            If row.IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    ''' <summary>
    ''' Called on focus change and on InitNewRow, so FocusedRow points at a newly added row as soon
    ''' as it is created.
    ''' </summary>
    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = CType(Me.grdView.GetRow(Me.grdView.FocusedRowHandle), PaymentPostSetup)
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
    ''' <summary>
    ''' F1 on the account name column opens a browse list, and Delete soft-deletes the row. Both do
    ''' nothing while no row is cached.
    ''' </summary>
    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If FocusedRow IsNot Nothing Then
                If e.KeyCode = Keys.F1 Then
                    If grdView.FocusedColumn.Name = colAccountName.Name Then
                        Dim x As QBrowseResult = Nothing

                        ' The list depends on the row's account type: 1 opens GL chart accounts, 2
                        ' opens cash boxes, 3 opens customers. Any other value leaves x as
                        ' Nothing, so the row is not changed.
                        Select Case FocusedRow.AccountTypeId
                            Case 1
                                x = QBrowse.ShowListView(LORSAZO.Model.Common.ListType.GLChartAccounts, -1, -1, -1, -1, True)
                            Case 2
                                x = QBrowse.ShowListView(LORSAZO.Model.Common.ListType.GLCashBox, -1, -1, -1, -1, True)
                            Case 3
                                x = QBrowse.ShowListView(LORSAZO.Model.Common.ListType.Customer, -1, -1, -1, -1, True)
                        End Select

                        ' The chosen key goes to RefId and the display text to AccountName. A
                        ' cancelled browse leaves both untouched.
                        If x IsNot Nothing Then
                            FocusedRow.RefId = x.QValue
                            FocusedRow.AccountName = x.QText
                        End If
                    End If

                ElseIf e.KeyCode = Windows.Forms.Keys.Delete Then
                    ' RefreshData re-runs grdView_CustomRowFilter, which hides the row. It is not
                    ' removed from lstPP.
                    FocusedRow.IsDeleted = True
                    grdView.RefreshData()

                End If

            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
#End Region

#Region " SP Accounts View"
    Private Sub grdvSPAccounts_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvSPAccounts.KeyDown
        Try
            If grdvSPAccounts.GetFocusedRow IsNot Nothing Then
                ' This local shadows the FocusedRow field and is read fresh from the grid on each
                ' key press.
                Dim FocusedRow As SPAccount = CType(grdvSPAccounts.GetFocusedRow, SPAccount)
                If e.KeyCode = Keys.F1 Then

                    If grdvSPAccounts.FocusedColumn.Name = colSPGLAccount.Name Then

                        ' Only GL chart accounts can be linked here, whatever the row's type.
                        Dim qres As QBrowseResult = QBrowse.ShowListView(LORSAZO.Model.Common.ListType.GLChartAccounts, -1, -1, -1, -1, True)
                        If qres IsNot Nothing Then

                            FocusedRow.AccountId = qres.QValue
                            FocusedRow.AccountName = qres.QText
                            grdvSPAccounts.RefreshData()
                        End If
                    End If

                ElseIf e.KeyCode = Windows.Forms.Keys.Delete Then
                    ' Delete unlinks the GL account by setting AccountId to -1 and blanking the
                    ' name, rather than removing the row.
                    FocusedRow.AccountId = -1
                    FocusedRow.AccountName = ""
                    grdvSPAccounts.RefreshData()
                End If

            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

#End Region
End Class
