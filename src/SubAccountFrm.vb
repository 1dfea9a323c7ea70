''' <summary>
''' Edits a single sub-account record. On load, the form links the details bar to the list control
''' and the record id, then fills its fields from the WCF service or titles itself as new. The id -1
''' marks a new record. The id changes when the list selection changes, takes the value the service
''' returns on save, and goes back to -1 on Reset. Saving validates the required fields and then
''' sends a model built from the controls.
''' </summary>
Public Class SubAccountFrm


    ''' <summary>
    ''' Callers must set this before Load, because InitializeControls and BindDataRow both read it
    ''' then.
    ''' </summary>
    Public _RecordId As Int32 = -1
    Public lControl As ListCtl
    Private _DefaultIsActive As Boolean

#Region "Methods Implementation"

    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        _DefaultIsActive = chkIsActive.Checked
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblAccount.SetRes("GLAccount", ":")
        lblName.SetRes("SubAccountName", ":")
        chkIsActive.SetRes("Active", "")
    End Sub

    Private Sub InitializeControls()

        Try
            Me.DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()
            qbAccountId.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub BindDataRow()

        Try

            ' Only an existing id is fetched from the service; -1 just gives the form the
            ' new-record title.
            If _RecordId <> -1 Then

                Dim row As LORSAZO.Model.Finance.SubAccount = Nothing

                Using proxy = New WCFReference.WCFServiceProvider
                    row = proxy.channel.SubAccountRow(_RecordId)
                End Using

                ' If the service returns no row, the form is cleared back to a new record.
                If row Is Nothing Then
                    Reset()
                    Exit Sub
                End If

                With row

                    txtName.Text = .SubAccountName
                    txtSubAccountNo.Text = .SubAccountNo
                    txtAltSubAccountNo.Text = .AltSubAccountNo
                    chkIsActive.Checked = .IsActive
                    qbAccountId.EditValue = .AccountId
                    DetailsBarCtl1.RecordInfo = .RecordInfo
                    Me.Text = .SubAccountName

                End With
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Function Save() As Boolean

        Try

            If Not IsValidForm() Then
                Return False
            End If

            Dim SubAccount As New LORSAZO.Model.Finance.SubAccount
            SubAccount.SubAccountId = _RecordId
            SubAccount.CompanyId = CurrentUser.CurrentCompany.CompanyId
            SubAccount.SubAccountName = txtName.Text
            SubAccount.SubAccountNo = txtSubAccountNo.Text
            SubAccount.AltSubAccountNo = txtAltSubAccountNo.Text
            SubAccount.IsActive = chkIsActive.Checked
            SubAccount.AccountId = qbAccountId.EditValue

            Using proxy = New WCFReference.WCFServiceProvider
                ' The service returns the stored id, so later saves of a new record reuse that id
                ' rather than staying at -1.
                _RecordId = proxy.channel.SubAccountSave(SubAccount, CurrentUser.UserId)
            End Using

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Function

    Private Function IsValidForm() As Boolean

        ' Clears the marks from any previous attempt so that only fields that are empty now are
        ' flagged.
        err.ClearErrors()

        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If

        ' The account is checked through its displayed text, QBText, not through EditValue.
        If qbAccountId.QBText = "" Then
            err.SetError(qbAccountId, Res.GetRes("RequiredField", ""))
        End If

        ' Both checks run before this point, so every empty required field is marked at once.
        Return Not (err.HasErrors)

    End Function

#End Region

#Region "Events Implementation"

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    ''' <summary>
    ''' e is passed ByRef, so the details bar reads Succeded back after this handler returns.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            ' Runs only after a successful save with SaveAndNew; a plain save leaves the saved
            ' record on screen.
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtSubAccountNo.Text = ""
        txtAltSubAccountNo.Text = ""
        chkIsActive.Checked = _DefaultIsActive
        qbAccountId.EditValue = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub

#End Region



End Class
