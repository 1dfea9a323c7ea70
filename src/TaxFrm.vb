' Provides an edit form for one tax record: it loads the record from a WCF service, shows it in
' the controls, checks the required fields and saves it back. On Load, InitializeControls sets up
' the details bar and the tax type lookup before BindDataRow fills the fields, so the lookup has
' its items before its value is set. The details bar's record-change and save events drive
' rebinding and saving. A _RecordId of -1 marks a new record.
Imports LORSAZO.Model.Common

Public Class TaxFrm
    ''' <summary>
    ''' -1 means no stored record: BindDataRow then titles the form "[New]", and Save sends -1 as
    ''' the TaxId.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Starts as an empty instance, so the dimensions control is still bound when no record has
    ''' been loaded.
    ''' </summary>
    Private obj As Model.Finance.Tax = New Model.Finance.Tax
    ''' ---------------------------------------------------------------------------------------------
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        '' setting the direction
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    ''' ---------------------------------------------------------------------------------------------
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblAccount.SetRes("AccountName", ":")
        lblCode.SetRes("TaxCode", ":")
        chkIsActive.SetRes("Active", "")
    End Sub

    ''' <summary> 
    ''' Initialize the form combos etc. 
    ''' </summary> 
    ''' ---------------------------------------------------------------------------------------------
    Private Sub InitializeControls()
        Try
            '' sets the list view that will show latest updated records
            DetailsBarCtl1.CurrentListControl = lControl
            ' The list control must be assigned before LoadControl, so the bar has its list when
            ' it loads the current record.
            DetailsBarCtl1.LoadControl(_RecordId)

            rdoType.FillLookup(Model.Common.LookupTypeEnum.TaxType, False, "", True)

            '' marking required fields
            SetReqField(txtTaxCode)
            SetReqField(qbAccountId.txtQBField)

        Catch ex As Exception : SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary> 
    ''' Fill form with data from the database 
    ''' </summary> 
    ''' ---------------------------------------------------------------------------------------------
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                '' load object
                Using client As New WCFReference.WCFServiceProvider
                    ' If the service returns Nothing, no field is changed and the dimensions are
                    ' not rebound.
                    obj = client.channel.TaxRow(_RecordId)
                End Using

                If obj IsNot Nothing Then
                    rdoType.EditValue = obj.TaxTypeId
                    txtTaxCode.Text = obj.TaxCode
                    txtTaxName.Text = obj.TaxName
                    chkIsActive.Checked = obj.IsActive
                    qbAccountId.EditValue = obj.AccountId
                    txtValue.EditValue = obj.Value
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.TaxName
                End If
            Else
                '' [New]
                Me.Text = Res.GetRes("[New]", "")
            End If
            If obj IsNot Nothing Then
                DimensionsCtrl1.DimensionValues = obj.Dimensions
                DimensionsCtrl1.BindData()
            End If
        Catch ex As Exception : SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary> 
    ''' Save record 
    ''' </summary> 
    ''' ---------------------------------------------------------------------------------------------
    Private Function Save() As Boolean
        Try
            ' Exit Function in a Boolean function returns False, so the save handler reports
            ' failure and no service call is made.
            If IsValidForm() = False Then Exit Function

            Dim _obj As Model.Finance.Tax = New Model.Finance.Tax

            _obj.TaxId = _RecordId
            _obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            _obj.TaxTypeId = rdoType.EditValue
            _obj.TaxCode = txtTaxCode.Text
            _obj.TaxName = txtTaxName.Text
            _obj.IsActive = chkIsActive.Checked
            _obj.AccountId = qbAccountId.EditValue
            _obj.Value = txtValue.EditValue
            _obj.Dimensions = DimensionsCtrl1.GetData

            Using client As New WCFReference.WCFServiceProvider
                ' The id returned by the service replaces _RecordId, so after the first save of a
                ' new record (-1), later saves target that same record.
                _RecordId = client.channel.TaxSave(_obj, CurrentUser.UserId)
            End Using

            ' If any step above throws, the message is shown and the function ends without this
            ' line, returning False.
            Return True
        Catch ex As Exception : SMessage.Show(ex, "")
        End Try
    End Function

    ''' ---------------------------------------------------------------------------------------------
    Private Function IsValidForm() As Boolean
        '' sends to the DXErrorProvider the controls that needs validation
        err.ClearErrors()

        If txtTaxCode.Text = "" Then err.SetError(txtTaxCode, Res.GetRes("RequiredField", ""))
        ' The account is checked by its displayed text rather than by its EditValue.
        If qbAccountId.QBText = "" Then err.SetError(qbAccountId, Res.GetRes("RequiredField", ""))

        '' returns true if there is no any error
        Return Not err.HasErrors
    End Function

#Region "Form rutine"
    ''' ---------------------------------------------------------------------------------------------
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    ''' ---------------------------------------------------------------------------------------------
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()

    End Sub

    ''' ---------------------------------------------------------------------------------------------
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Save's result goes back to the details bar through the ByRef argument.
        e.Succeded = Save()

        ' Clearing for a new entry happens only after a successful save where the user asked for
        ' save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' ---------------------------------------------------------------------------------------------
    Private Sub Reset()
        ' -1 makes the next save create a new record instead of overwriting the one just saved.
        _RecordId = -1

        txtTaxCode.Text = ""
        qbAccountId.EditValue = -1

        Me.Text = Res.GetRes("[New]", "")
    End Sub
#End Region

End Class
