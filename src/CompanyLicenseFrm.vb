' Edits one company licence record. It fills the lookups and default dates, loads the record from
' the WCF service into the controls, and on save copies the controls back into the same model
' object before sending it. Load runs InitializeControls before BindDataRow, so the lookups and
' date formats exist before any record values are assigned. _RecordId is the shared state: -1
' means a new record, BindDataRow and the details bar read it, and Save replaces it with the id
' the service returns. The details bar drives navigation and saving through its events, and the
' documents control is keyed to the same id and company.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model

Public Class CompanyLicenseFrm

    ''' <summary>
    ''' -1 marks an unsaved record. BindDataRow then builds an empty model instead of fetching one,
    ''' and Save sends this value as LicenseId.
    ''' </summary>
    Public _RecordId As Integer = -1

    Public _ParentId As Integer
    ''' <summary>
    ''' Passed to the details bar only during Load, so it has to be assigned before the form is
    ''' shown to have any effect.
    ''' </summary>
    Public lControl As ListCtl

    ''' <summary>
    ''' Kept between load and save. Save fills this loaded object rather than a fresh one, so any
    ''' property no control maps to, such as RecordInfo, keeps its loaded value.
    ''' </summary>
    Private obj As Model.HR.CompanyLicense = Nothing

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
        tabDocuments.SetRTL
        grpAddress.SetRTL
        grpAuthorizedSignatory.SetRTL
        grpIssueExpiry.SetRTL
        grpLicenseInfo.SetRTL
    End Sub
    
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabDocuments.SetRes("Documents", "")
        grpAddress.SetRes("Address", "")
        grpAuthorizedSignatory.SetRes("AuthorizedSignatory", "")
        grpIssueExpiry.SetRes("IssueExpiry", "")
        grpLicenseInfo.SetRes("LicenseInfo", "")

        lblActivity.SetRes("Activity", ":")
        lblAltActivity.SetRes("AltActivity", ":")
        lblAltCompanyName.SetRes("AltCompanyName", ":")
        lblArea.SetRes("Area", ":")
        lblBlockNo.SetRes("BlockNo", ":")
        lblBuilding.SetRes("Building", ":")
        lblCivilId.SetRes("CivilId", ":")
        lblCommercialName.SetRes("CommercialName", ":")
        lblCommercialRegNo.SetRes("CommercialRegNo", ":")
        lblCompanyFileNo.SetRes("CompanyFileNo", ":")
        lblCompanyName.SetRes("CompanyName", ":")
        lbleAddress.SetRes("EAddress", ":")
        lblExpiryDate.SetRes("ExpiryDate", ":")
        lblFloor.SetRes("FloorNo", ":")
        lblGovernate.SetRes("Governate", ":")
        lblIssueDate.SetRes("IssueDate", ":")
        lblJaddah.SetRes("Jaddah", ":")
        lblLicenseFileNo.SetRes("LicenseFileNo", ":")
        lblLicenseNo.SetRes("LicenseNo", ":")
        lblMailCode.SetRes("MailCode", ":")
        lblOfficeNo.SetRes("OfficeNo", ":")
        lblPhone.SetRes("PhoneNo", ":")
        lblPlotNo.SetRes("PlotNo", ":")
        lblPOBox.SetRes("POBox", ":")
        lblSignAltName.SetRes("AltName", ":")
        lblSigNationality.SetRes("Nationality", ":")
        lblSignCivilId.SetRes("CivilId", ":")
        lblSignName.SetRes("Name", ":")
        lblSocialSecurityNo.SetRes("SocialSecurityNo", ":")
        lblStreet.SetRes("Street", ":")
        lblUnifiedNo.SetRes("UnifiedNo", ":")

    End Sub 
    
    Private Sub InitializeControls()
        Try            
            ' Governates are filtered by the current company's country. The area list stays empty
            ' until a governate is chosen, because only ddlGovernate_EditValueChanged fills it.
            ddlGovernate.FillLookup(LookupTypeEnum.Governate, False, "", True, True, PublicMdl.CurrentUser.CurrentCompany.CountryId, -1, "")
            ddlSignatoryNationality.FillLookup(LookupTypeEnum.Nationality, False, "", True, True, -1, -1, "")
            ' The company's country id is used as the default nationality key for the signatory.
            ddlSignatoryNationality.EditValue = PublicMdl.CurrentUser.CurrentCompany.CountryId
            dtpIssueDate.FormatAsDate
            dtpExpiryDate.FormatAsDate
            ' These defaults stand for a new record: the issue date is today and the expiry date
            ' is one year later. BindDataRow overwrites both when it loads an existing row.
            dtpIssueDate.DateTime = Today
            dtpExpiryDate.DateTime = Today.AddYears(1)
            DetailsBarCtl1.CurrentListControl = lControl
            ' The bar receives the current id, so it can show and navigate from the record being
            ' edited.
            DetailsBarCtl1.LoadControl(_RecordId)
            txtLicenseNo.SetReqField
            txtLicenseNo.SetColor(ThemeColorType.ReqField)
            txtCompanyName.SetColor(ThemeColorType.HighlightField)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using wfs As New WCFReference.WCFServiceProvider
                    obj = wfs.channel.CompanyLicenseRow(_RecordId)                    
                End Using

                ' The controls are filled only when the service returns a row. Otherwise they keep
                ' whatever they showed before.
                If Not obj Is Nothing Then

                    txtLicenseNo.Text = obj.LicenseNo
                    txtCompanyName.Text = obj.CompanyName
                    txtAltCompanyName.Text = obj.AltCompanyName
                    txtCommercialName.Text = obj.CommercialName
                    txtActivityName.Text = obj.ActivityName
                    txtAltActivityName.Text = obj.AltActivityName
                    txtCivilId.Text = obj.CivilIdNo
                    txtCompanyFileNo.Text = obj.CompanyFileNo
                    txtUnifiedNo.Text = obj.UnifiedNo
                    txtLicenseFileNo.Text = obj.LicenseFileNo
                    txtSocialSecurityNo.Text = obj.SocialSecurityNo
                    txtCommercialRegNo.Text = obj.CommercialRegNo
                    dtpIssueDate.DateTime = obj.IssueDate
                    dtpExpiryDate.DateTime = obj.ExpiryDate
                    txtSignatoryName.Text = obj.SignatoryName
                    txtAltSignatoryName.Text = obj.AltSignatoryName
                    txtSignatoryCivilIdNo.Text = obj.SignatoryCivilIdNo
                    ddlSignatoryNationality.EditValue = obj.SignatoryNationalityId
                    ddlGovernate.EditValue = obj.GovernateId                    
                    ' The handler is called directly so the area list is refilled for the loaded
                    ' governate before AreaId is assigned. Without it, the area would be looked up
                    ' in the previous governate's list or an empty one.
                    ddlGovernate_EditValueChanged(Nothing,Nothing)
                    ddlArea.EditValue = obj.AreaId
                    txtBlockNo.Text = obj.BlockNo
                    txtJaddah.Text = obj.Jaddah
                    txtPlotNo.Text = obj.PlotNo
                    txtStreet.Text = obj.Street
                    txtBuilding.Text = obj.Building
                    txtFloor.Text = obj.FloorNo 
                    txtOffficeNo.Text = obj.OfficeNo
                    txtPOBox.Text = obj.POBoxNo
                    txtMailCode.Text = obj.MailCode
                    txtPhone.Text = obj.PhoneNo
                    txtEAddress.Text = obj.ElectronicAddress
                    chkDominatesCompanyLH.Checked = obj.DominatesCompanyLH
                    ' The photo controls are cleared, then filled only for records that use a custom
                    ' logo and letterhead.
                    phLogo.Reset()
                    phLetterHead.Reset()
                    If obj.DominatesCompanyLH Then
                        phLogo.Photo = obj.Logo
                        phLetterHead.Photo = obj.LetterHeadImage
                    End If

                    ' The bar receives the audit details of the loaded row.
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = String.Format("{0}: {1}", obj.CompanyName,obj.LicenseNo)

                    ' Documents are keyed by this reference name plus the licence id, within the
                    ' licence's company. All three must be set before BindData, which loads the
                    ' list.
                    DocumentsCtrl1.RefName = "hrCompanyLicense"
                    DocumentsCtrl1.RefId = _RecordId
                    DocumentsCtrl1._CompanyId = obj.CompanyId
                    DocumentsCtrl1.BindData()

                End If
            Else
                ' A blank model is created so that Save has an object to fill for a new record.
                obj = New Model.HR.CompanyLicense
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Function Save() As Boolean
        Try
            ' When validation fails, the method returns False before obj or the service is
            ' touched, and the error provider shows the reason.
            If Not IsValidForm() Then
                Return False
            End If

            obj.LicenseId = _RecordId            
            ' The company always comes from the current user, replacing the company of the loaded
            ' row.
            obj.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            obj.LicenseNo = txtLicenseNo.Text
            obj.CompanyName = txtCompanyName.Text
            obj.AltCompanyName = txtAltCompanyName.Text
            obj.CommercialName = txtCommercialName.Text
            obj.ActivityName = txtActivityName.Text
            obj.AltActivityName = txtAltActivityName.Text
            obj.CivilIdNo = txtCivilId.Text
            obj.CompanyFileNo = txtCompanyFileNo.Text
            obj.UnifiedNo = txtUnifiedNo.Text
            obj.LicenseFileNo = txtLicenseFileNo.Text
            obj.SocialSecurityNo = txtSocialSecurityNo.Text
            obj.CommercialRegNo = txtCommercialRegNo.Text
            obj.IssueDate = dtpIssueDate.DateTime
            obj.ExpiryDate = dtpExpiryDate.DateTime
            obj.SignatoryName = txtSignatoryName.Text
            obj.AltSignatoryName = txtAltSignatoryName.Text
            obj.SignatoryCivilIdNo = txtSignatoryCivilIdNo.Text
            obj.SignatoryNationalityId = ddlSignatoryNationality.EditValue
            obj.GovernateId = ddlGovernate.EditValue
            obj.AreaId = ddlArea.EditValue
            obj.BlockNo = txtBlockNo.Text
            obj.Jaddah = txtJaddah.Text
            obj.PlotNo = txtPlotNo.Text
            obj.Street = txtStreet.Text
            obj.Building = txtBuilding.Text
            obj.FloorNo = txtFloor.Text
            obj.OfficeNo = txtOffficeNo.Text
            obj.POBoxNo = txtPOBox.Text
            obj.MailCode = txtMailCode.Text
            obj.PhoneNo = txtPhone.Text
            obj.ElectronicAddress = txtEAddress.Text
            obj.DominatesCompanyLH = chkDominatesCompanyLH.Checked
            ' Clearing the flag leaves the previously loaded images on the object. They are only
            ' replaced while the flag is set.
            If obj.DominatesCompanyLH Then
                obj.Logo = phLogo.Photo
                obj.LetterHeadImage = phLetterHead.Photo
            End If

            Using wfs As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId. The documents call below and any later save
                ' therefore carry it instead of -1.
                _RecordId = wfs.channel.CompanyLicenseSave(obj,PublicMdl.CurrentUser.UserId)
            End Using
            ' Runs after the licence save so documents attach to the id the service returned, not
            ' -1 for a new record. They are stored under the licence's company, as the load path reads them.
            DocumentsCtrl1.SaveDocs(_RecordId, "", obj.CompanyId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        'Mandatory 
        err.ClearErrors()
        ' The licence number is the only mandatory field, and only an exactly empty string fails.
        ' A value made of spaces passes.
        If txtLicenseNo.Text = "" Then
            err.SetError(txtLicenseNo, PublicMdl.Res.GetRes("RequiredField", ""))
        End If
        
        ' The result depends on all errors set after the ClearErrors call, so any check added
        ' above it is picked up here.
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        ' Order matters: the lookups must be filled before BindDataRow assigns EditValue keys to
        ' them.
        BindDataRow()
    End Sub

    Private Sub DetailsBarCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Navigating in the details bar reloads the form for the chosen id through the same path
        ' as the first load.
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' The save result is reported back through the event args. Only a successful save-and-new
        ' resets the form.
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Only the id, the documents reference and the licence number are cleared. Other fields
        ' keep their values, and obj remains the same instance, so the next Save sends it with
        ' LicenseId -1.
        _RecordId = -1
        DocumentsCtrl1.RefId = -1
        txtLicenseNo.Text = ""
        Me.Text = PublicMdl.Res.GetRes("[New]", "")
    End Sub
    
    Private Sub ddlGovernate_EditValueChanged(sender As Object, e As EventArgs) Handles ddlGovernate.EditValueChanged
        ' The area list is filled only for a governate key above -1. Choosing no governate leaves
        ' the previous area list in place.
        If Not ddlGovernate.EditValue Is Nothing And CInt(ddlGovernate.EditValue) > -1 Then
            ddlArea.FillLookup(LookupTypeEnum.Area, False, "", True, False, -1, CInt(ddlGovernate.EditValue), "")
        End If
    End Sub
    
    Private Sub chkDominatesCompanyLH_CheckedChanged(sender As Object, e As EventArgs) Handles chkDominatesCompanyLH.CheckedChanged
        ' The logo tab is shown only while the box is ticked. Load and save likewise read or write
        ' the images only when the flag is set.
        tabLogo.PageVisible = chkDominatesCompanyLH.Checked
    End Sub
    
End Class
