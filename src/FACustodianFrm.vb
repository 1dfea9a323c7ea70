''' <summary>
''' A Windows form for creating and editing one fixed-asset custodian record, with tabs for general,
''' documents, custody and note details. On load it prepares lookups and defaults, then, if
''' `_RecordId` is not -1, fetches the custodian and its item custodies through the WCF service and
''' copies them into the controls. `DetailsBarCtl1` drives navigation and saving: changing its
''' selected record rebinds the form, and its Save event validates the controls, builds a new model
''' from them and sends it to the service. `_RecordId` is the state shared by every method, with -1
''' meaning an unsaved record. The documents control follows `_RecordId` as its reference id.
''' </summary>
Public Class FACustodianFrm
    ''' <summary>
    ''' Holds -1 for a record not yet saved. `BindDataRow` skips the service calls in that case, and
    ''' `Save` sends -1 as `CustodianId` before replacing it with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Starts as an empty model so it is never Nothing before the first bind. `BindDataRow`
    ''' replaces it with the fetched row, which may be Nothing if the service finds none.
    ''' </summary>
    Dim obj As Model.Finance.FACustodian = New Model.Finance.FACustodian
    ''' <summary>
    ''' Item custodies of the bound record. It stays Nothing for a new record and after `Reset`,
    ''' which makes the custody check in `IsValidForm` pass.
    ''' </summary>
    Dim lstFACustody As List(Of Model.Finance.FAItemCustody)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Resource texts are applied before the right-to-left settings below.
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
        Me.tabDocuments.SetRTL
        Me.tabCustody.SetRTL()
        Me.tabNote.SetRTL
        Me.grpAddress.SetRTL
        Me.grpContactInfo.SetRTL
        Me.grpIdentity.SetRTL
        Me.grpPassport.SetRTL
        Me.grpPersonalInfo.SetRTL
        Me.grpMainInfo.SetRTL
        Me.grpContract.SetRTL
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        tabDocuments.SetRes("Documents")
        tabCustody.SetRes("Custodies")
        tabNote.SetRes("Note")
        grpAddress.SetRes("Address")
        grpContactInfo.SetRes("ContactInfo")
        grpIdentity.SetRes("Identity")
        grpPassport.SetRes("Passport")
        grpPersonalInfo.SetRes("PersonalInfo")
        grpMainInfo.SetRes("MainInfo")
        grpContract.SetRes("Contract")
        lblAltName.SetRes("AltName", ":")
        lblAltNo.SetRes("AltNo", ":")
        lblDOB.SetRes("DOB", ":")
        lblEmail.SetRes("Email", ":")
        lblEndDate.SetRes("EndDate", ":")
        lblExpiryDate.SetRes("ExpiryDate", ":")
        lblExpiryDate2.SetRes("ExpiryDate", ":")
        lblGender.SetRes("Gender", ":")
        lblIdNo.SetRes("IdNo", ":")
        lblIssueDate.SetRes("IssueDate", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblName.SetRes("Name", ":")
        lblNationality.SetRes("Nationality", ":")
        lblPassportNo.SetRes("PassportNo", ":")
        lblPOB.SetRes("POB", ":")
        lblStartDate.SetRes("StartDate", ":")
        lblType.SetRes("Type", ":")
        lblType2.SetRes("Type", ":")
        lblTag.SetRes("Tag", ":")
        lblVendor.SetRes("Vendor", ":")
        lblStatus.SetRes("Status", ":")


        colBarcodeNo.SetRes("BarcodeNo")
        colFromDate2.SetRes("From")
        colItemName.SetRes("ItemName")
        colNote2.SetRes("Note")
        colSerialNo2.SetRes("SerialNo")
        colToDate2.SetRes("To")
    End Sub
    Private Sub InitializeControls()
        Try
            ' The list control must be assigned before `LoadControl`, because the bar uses it to
            ' navigate from the given record id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ddlNationality.FillLookup(Model.Common.LookupTypeEnum.Country, False, "", True, True, -1, -1, "")
            ' Defaults nationality to the current company's country. This needs the country lookup
            ' filled first, and `BindDataRow` overwrites it for an existing record.
            ddlNationality.EditValue = PublicMdl.CurrentUser.CurrentCompany.CountryId
            rdoGender.FillLookup(Model.Common.LookupTypeEnum.Gender)
            ddlIdType.FillLookup(Model.Common.LookupTypeEnum.Id)
            ddlPassportType.FillLookup(Model.Common.LookupTypeEnum.Passport)
            ddlStatus.FillLookup(Model.Common.LookupTypeEnum.CustodianStatus, False, True, "", True, -1, -1, "")

            ' Defaults date of birth to the same day eighteen years before today. `Reset` repeats
            ' this default.
            dtpDOB.EditValue = Today.AddYears(-18)
            ddlIdType.SetReqField
            txtIdNumber.SetReqField
            txtMobileNo.SetReqField
            dtpPassportIssueDate.FormatAsDate
            dtpDOB.FormatAsDate
            dtpIdExpiryDate.FormatAsDate
            dtpPassportExpiryDate.FormatAsDate
            dtpContractStartDate.FormatAsDate
            dtpContractEndDate.FormatAsDate
            ' Defaults the contract to run from today for six months. `AddMonths` clamps to the
            ' month's last day when the target month is shorter.
            dtpContractStartDate.EditValue = Today
            dtpContractEndDate.EditValue = Today.AddMonths(6)
            QBVendor.SetReqField
            colFromDate2.FormatAsDate
            colToDate2.FormatAsDate
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Sub BindDataRow()
        Try
            ' Only a saved record is fetched. A new record just gets the "[New]" caption, and its
            ' controls keep the defaults from `InitializeControls`.
            If Not _RecordId = -1 Then
                Using wcf As New WCFReference.WCFServiceProvider
                    obj = wcf.channel.FACustodianRow(_RecordId)
                    lstFACustody = wcf.channel.FAItemCustodyByRefType(Model.Common.TransactionReferenceType.FACustodian, _RecordId)
                End Using
                ' The grid is bound even when the custodian row comes back Nothing. In that case
                ' the other controls keep whatever values they already showed.
                grdFACustody.DataSource = lstFACustody
                If obj IsNot Nothing Then
                    txtName.Text = obj.CustodianName
                    txtAltName.Text = obj.AltCustodianName
                    txtTag.Text = obj.Tag
                    txtNote.Text = obj.Note
                    ddlIdType.EditValue = obj.IdTypeId
                    txtIdNumber.Text = obj.IdNumber
                    dtpIdExpiryDate.EditValue = obj.IdExpiryDate

                    txtPassportNo.Text = obj.PassportNo
                    dtpPassportIssueDate.EditValue = obj.PassportIssueDate
                    dtpPassportExpiryDate.EditValue = obj.PassportExpiryDate
                    ddlPassportType.EditValue = obj.PassportTypeId

                    rdoGender.EditValue = obj.GenderId
                    dtpDOB.EditValue = obj.DOB
                    txtPOB.Text = obj.POB
                    ddlNationality.EditValue = obj.NationalityId

                    txtMobileNo.Text = obj.MobileNo
                    txtAltMobileNo.Text = obj.AltMobileNo
                    txtEmail.Text = obj.Email

                    txtAddressLine1.Text = obj.Address

                    dtpContractStartDate.EditValue = obj.ContractStartDate
                    dtpContractEndDate.EditValue = obj.ContractEndDate

                    ddlStatus.EditValue = obj.StatusId
                    QBVendor.EditValue = obj.VendorId

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.CustodianName
                End If


            Else
                Me.Text = PublicMdl.Res.GetRes("[New]")
            End If
            ' Runs for both new and existing records, so a new record binds documents with RefId
            ' -1.
            DocumentsCtrl1.RefName = "fnFACustodian"
            DocumentsCtrl1.RefId = _RecordId
            DocumentsCtrl1.BindData()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            ' A fresh local model that shadows the `obj` field, so a save never changes the row
            ' loaded by `BindDataRow`.
            Dim obj As New Model.Finance.FACustodian
            obj.CustodianId = _RecordId
            obj.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            obj.CustodianName = txtName.Text
            obj.AltCustodianName = txtAltName.Text
            obj.Tag = txtTag.Text
            obj.Note = txtNote.Text

            obj.IdTypeId = ddlIdType.EditValue
            obj.IdNumber = txtIdNumber.Text
            ' Optional dates use the nullable value so an empty editor saves as no date. Date of
            ' birth below instead takes `DateTime` directly.
            obj.IdExpiryDate = dtpIdExpiryDate.EditValueNullable

            obj.PassportTypeId = ddlPassportType.EditValue
            obj.PassportNo = txtPassportNo.Text
            obj.PassportIssueDate = dtpPassportIssueDate.EditValueNullable
            obj.PassportExpiryDate = dtpPassportExpiryDate.EditValueNullable

            obj.GenderId = rdoGender.EditValue
            obj.DOB = dtpDOB.DateTime
            obj.POB = txtPOB.Text
            obj.NationalityId = ddlNationality.EditValue

            obj.MobileNo = txtMobileNo.Text
            obj.AltMobileNo = txtAltMobileNo.Text
            obj.Email = txtEmail.Text

            obj.Address = txtAddressLine1.Text

            obj.ContractStartDate = dtpContractStartDate.EditValueNullable
            obj.ContractEndDate = dtpContractEndDate.EditValueNullable

            obj.StatusId = ddlStatus.EditValue
            obj.VendorId = QBVendor.EditValue

            Using wcf As New WCFReference.WCFServiceProvider
                ' The service returns the record's id, which replaces -1 after a first save. Later
                ' saves from this form then update that record rather than inserting another.
                _RecordId = wcf.channel.FACustodianSave(obj, PublicMdl.CurrentUser.UserId)
            End Using
            ' Documents are saved only after the custodian save succeeds, so they are attached
            ' under the id the service returned.
            DocumentsCtrl1.RefId = _RecordId
            DocumentsCtrl1.SaveDocs(_RecordId)
            Save = True
        Catch ex As Exception
            SMessage.Show(ex)
            ' Any exception from validation, the service or the documents save is shown to the
            ' user, and false is reported to the details bar.
            Save = False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Errors are cleared first so that each call reflects only the current control values.
        ' `HasErrors` at the end then decides the result.
        err.ClearErrors()
        If txtName.Text = "" Then
            Me.err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField"))
        End If
        ' The vendor picker uses -1 for no selection, which is the value `Reset` assigns.
        If QBVendor.EditValue = -1 Then
            Me.err.SetError(QBVendor.txtQBField, PublicMdl.Res.GetRes("RequiredField"))
        End If

        ' When status value 3 is chosen, every custody in the grid must have a `ToDate`. One open
        ' custody shows a warning box and marks the status field, which blocks the save.
        If ddlStatus.EditValueInt = 3 Then
            If lstFACustody IsNot Nothing AndAlso lstFACustody.Exists(Function(x) IsNothing(x.ToDate) = True) = True Then
                Dim strMsg As String = "Custodies should be returned."
                Windows.Forms.MessageBox.Show(strMsg, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                err.SetError(ddlStatus, strMsg)
            End If

        End If

        Return Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lookups and defaults are set up before binding, so values read from the record land on
        ' filled lists.
        InitializeControls()
        BindDataRow()
    End Sub


    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Navigating in the details bar reloads the whole form for the chosen record, including
        ' custodies and documents.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' The result goes back to the details bar through the ByRef event argument.
        e.Succeded = Save()
        ' After a successful "save and new", the form is cleared so the next save creates another
        ' record instead of updating the one just saved.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        ' Setting the id back to -1 makes the next save create a record and points the documents
        ' control at no record.
        _RecordId = -1
        txtName.Text = ""
        txtAltName.Text = ""
        txtTag.Text = ""
        txtNote.Text = ""
        ' Lookups are refilled here rather than assigned an `EditValue`, while nationality below
        ' is set back to the company's country.
        ddlIdType.FillLookup(Model.Common.LookupTypeEnum.Id)
        txtIdNumber.Text = ""
        dtpIdExpiryDate.EditValue = Nothing
        txtPassportNo.Text = ""
        dtpPassportIssueDate.EditValue = Nothing
        dtpPassportExpiryDate.EditValue = Nothing
        ddlPassportType.FillLookup(Model.Common.LookupTypeEnum.Passport)
        rdoGender.FillLookup(Model.Common.LookupTypeEnum.Gender)
        dtpDOB.EditValue = Today.AddYears(-18)
        txtPOB.Text = ""
        ddlNationality.EditValue = PublicMdl.CurrentUser.CurrentCompany.CountryId
        txtMobileNo.Text = ""
        txtAltMobileNo.Text = ""
        txtEmail.Text = ""
        txtAddressLine1.Text = ""
        dtpContractStartDate.EditValue = Today
        dtpContractEndDate.EditValue = Today.AddMonths(6)
        ddlStatus.FillLookup(Model.Common.LookupTypeEnum.CustodianStatus, False, True, "", True, -1, -1, "")
        QBVendor.EditValue = -1
        ' Clearing the custody list lets the status check in `IsValidForm` pass for the new
        ' record, as it does on a first load with -1.
        lstFACustody = Nothing
        grdFACustody.DataSource = Nothing
        DocumentsCtrl1.RefId = _RecordId
        DocumentsCtrl1.BindData()
        Me.Text = PublicMdl.Res.GetRes("[New]")
    End Sub

End Class
