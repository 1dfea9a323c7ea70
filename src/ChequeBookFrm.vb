' Edits one cheque book record. On load it fills the status lookup and either fetches the record
' through the WCF service or starts a blank one, then binds its cheque items to the grid. The
' Generate button rebuilds the items from the starting number and count. The details bar's save
' event validates the form, copies the editor values into obj and sends it to the service. A
' _RecordId of -1 marks a new record, and obj is the one ChequeBook that binding, generating,
' validating and saving all share.
Imports DevExpress.XtraGrid.Columns
Imports LORSAZO.Model.Common

Public Class ChequeBookFrm

    ''' <summary>
    ''' Stays -1 until a record is selected or saved; Save replaces it with the id the service
    ''' returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Dim obj As New ChequeBook

    Sub New()
        MyBase.New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
        btnGenerate.SetRes("Generate", "")

    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblBankAccount.SetRes("BankAccount", ":")
        lblDesign.SetRes("Design", ":")
        lblNoOfCheques.SetRes("NoOfCheques", ":")
        lblStartingNumber.SetRes("StartingNumber", ":")
        colItemNo.SetRes("Cheque#", "")
        colStatusId.SetRes("Status", "")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = Me.lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlChequeStatus.FillLookup(LookupTypeEnum.ChequeStatus, False, True, "", True, -1, -1, "")

            txtStartingNumber.FormatAsInteger(False)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using ws As New WCFReference.WCFServiceProvider
                    obj = ws.channel.ChequeBookRow(_RecordId)
                End Using
                If obj IsNot Nothing Then
                    qbBankAccount.EditValue = obj.BankAccountId
                    qbDesign.EditValue = obj.DesignId
                    txtStartingNumber.EditValue = obj.StartingNumber
                    txtNoOfCheques.EditValue = obj.NoOfCheques
                    Me.DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.BankAccountId.ToString
                End If
            Else
                ' A new record starts with -1 lookups, which IsValidForm treats as not yet chosen.
                obj = New ChequeBook
                qbBankAccount.EditValue = -1
                qbDesign.EditValue = -1
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' The grid is bound to obj's own item list, so grid edits change the list that Save
            ' later sends.
            grdItems.DataSource = obj.BookItems
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            ' A BookId of -1 goes to the service for a new book.
            obj.BookId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.BankAccountId = qbBankAccount.EditValue
            obj.DesignId = qbDesign.EditValue
            obj.StartingNumber = txtStartingNumber.EditValue
            obj.NoOfCheques = txtNoOfCheques.EditValue
            obj.BookItems = grdItems.DataSource
            Using ws As New WCFReference.WCFServiceProvider
                ' Keeping the returned id means a later save on this form updates the same record
                ' instead of adding another.
                _RecordId = ws.channel.ChequeBookSave(obj, CurrentUser.UserId)
            End Using
            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        Dim IsError As Boolean = False

        err.ClearErrors()
        If qbBankAccount.EditValue = -1 Then err.SetError(qbBankAccount.txtQBField, Res.GetRes("RequiredField", ""))
        If qbDesign.EditValue = -1 Then err.SetError(qbDesign.txtQBField, Res.GetRes("RequiredField", ""))
        ' The grid must hold exactly as many rows as the count field, e.g. a count of 25 needs 25
        ' items. Changing the count without pressing Generate again fails here.
        If obj.BookItems.Count <> txtNoOfCheques.Value Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("IncorrectChequeBookItems", ""), _
                                    Me.ProductName, _
                                    System.Windows.Forms.MessageBoxButtons.OK, _
                                    System.Windows.Forms.MessageBoxIcon.Exclamation)
            IsError = True
        End If
        ' Both the required-field errors and the item-count mismatch block the save.
        Return Not (err.HasErrors Or IsError)
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        ' Controls and lookups are set up first, so the values bound to them have their lists
        ' ready.
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is only cleared after a successful save that asked for a new record.
        If e.Succeded And e.SaveAndNew Then Reset()

    End Sub
    ''' <summary>
    ''' The bank account, design and cheque count stay as they are, so the next book can reuse them.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtStartingNumber.EditValue = 0
        obj.BookItems.Clear()
        grdItems.DataSource = obj.BookItems
        grdItems.RefreshDataSource()
        Me.Text = Res.GetRes("[New]", "")
    End Sub
    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        obj.BookItems.Clear()
        ' Starting at 1001 with a count of 3 gives items "1001", "1002" and "1003". A count of 0
        ' or less gives an empty list.
        obj.BookItems = Generate(txtStartingNumber.Value, txtNoOfCheques.Value)
        grdItems.DataSource = obj.BookItems
        grdItems.RefreshDataSource()
    End Sub

    Private Function Generate(StartingNumber As Integer, NumberOfCheques As Integer) As List(Of ChequeBookItem)
        Try
            Dim res As New List(Of ChequeBookItem)

            For x As Integer = 0 To NumberOfCheques - 1
                ' Each item starts as in stock and is flagged as changed.
                res.Add(New ChequeBookItem With {.ItemNo = StartingNumber.ToString, .StatusId = ChequeStatus.OnStock, .HasChanged = True})
                StartingNumber += 1
            Next

            Return res
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, _
                                    Me.ProductName, _
                                    System.Windows.Forms.MessageBoxButtons.OK, _
                                    System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' On failure an empty list comes back, so the count check in IsValidForm then rejects
            ' the save.
            Return New List(Of ChequeBookItem)
        End Try
    End Function

    Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' Refreshes the grid after each cell edit so it shows the current contents of the bound
        ' list.
        grdItems.RefreshDataSource()
    End Sub
End Class
