' Edits a corporate profile through form fields. The Profile setter stores an object and copies
' its values into the controls, and the getter copies the controls back into that object before
' returning it. On load the control localizes its captions and right-to-left layout, fills the
' title and country lookups, and defaults the country to the current company's. Changing the
' country refills the area lookup for that country. Callers use IsValidForm to check the required
' name and phone before reading Profile, and Reset clears the fields and drops the stored object.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Res

Public Class CorporateProfileCtrl
    ''' <summary>
    ''' Labels get their resource text with a ":" suffix, while group boxes and tabs get no suffix.
    ''' Several labels share a key: both phone labels use "PhoneNo" and both email labels use
    ''' "Email".
    ''' </summary>
    Private Sub LocalizeMe()
        Me.SetRTL()
        lblIdNo.SetRes("IdNo", ":")
        lblAltName.SetRes("AltName", ":")
        lblAltPhoneNo.SetRes("AltPhoneNo", ":")
        lblContactName.SetRes("ContactName", ":")
        lblContactPhoneNo.SetRes("PhoneNo", ":")
        lblJobTitle.SetRes("JobTitle", ":")
        lblEmail.SetRes("Email", ":")
        lblIdNo.SetRes("IdNo", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblName.SetRes("Name", ":")
        lblPhoneNo.SetRes("PhoneNo", ":")
        lblWebsite.SetRes("Website", ":")
        lblFaxNo.SetRes("FaxNo", ":")
        lblBusiness.SetRes("Business", ":")
        lblAtlBusiness.SetRes("AltBusiness", ":")
        lblFileBoxNo.SetRes("FileBoxNo", ":")
        lblLine1.SetRes("Line1", ":")
        lblLine2.SetRes("Line2", ":")
        lblAltLine2.SetRes("AltLine2", ":")
        lblAltLine1.SetRes("AltLine1", ":")
        lblCountry.SetRes("Country", ":")
        lblArea.SetRes("Area", ":")
        lblBlock.SetRes("Block", ":")
        lblStreet.SetRes("Street", ":")
        lblBuilding.SetRes("Building", ":")
        lblFloor.SetRes("Floor", ":")
        lblOffice.SetRes("Office", ":")
        lblEmail2.SetRes("Email", ":")
        ' Group captions are set before the groups are switched to right-to-left layout.
        grpContactInfo.SetRes("ContactInfo", "")
        grpLogo.SetRes("Logo", "")
        grpMainInfo.SetRes("MainInfo", "")
        grpNote.SetRes("Note", "")
        grpCompanyInfo.SetRes("CompanyInfo", "")

        Me.grpContactInfo.SetRTL()
        Me.grpCompanyInfo.SetRTL()
        Me.grpLogo.SetRTL()
        Me.grpMainInfo.SetRTL()
        Me.grpNote.SetRTL()
        Me.tabAddress2Lines.SetRTL()
        tabAddressDetailed.SetRTL()

        tabAddress2Lines.SetRes("Address2Lines", "")
        tabAddressDetailed.SetRes("AddressDetailed", "")
    End Sub

    ''' <summary>
    ''' Starts as a new instance, so a read before any assignment still has an object to fill.
    ''' </summary>
    Private _Profile As New CorporateProfile
    ''' <summary>
    ''' Reading this property is not free of side effects: each read overwrites the stored object's
    ''' fields with whatever the controls currently show.
    ''' </summary>
    Public Property Profile As CorporateProfile
        Get
            GetProfile()
            Return _Profile
        End Get
        Set(ByVal value As CorporateProfile)
            _Profile = value
            SetProfile()
        End Set
    End Property

    ''' <summary>
    ''' Runs only at runtime, because the lookups and the current user's company are unavailable in
    ''' the designer.
    ''' </summary>
    Private Sub PersonalProfileCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        LocalizeMe()
        ddlTitle.FillLookup(LookupTypeEnum.PersonalTitle, False, "", True, True, -1, -1, "")
        ddlCountry.FillLookup(LookupTypeEnum.Country, False, "", True, True, -1, -1, "")
        ' The country list must be filled before its value is set. A change in value raises
        ' EditValueChanged, which then loads the areas for the company's country.
        ddlCountry.EditValue = PublicMdl.CurrentUser.CurrentCompany.CountryId
        ' Name and phone are the same two fields that IsValidForm checks.
        txtCorporateName.SetReqField()
        txtPhoneNo.SetReqField()
        txtCorporateName.SetColor(ThemeColorType.Mandatory)
    End Sub

    ''' <summary>
    ''' A Nothing profile leaves the controls as they are. An exception is shown to the user instead
    ''' of being raised, so the fields after the failing one keep their old values.
    ''' </summary>
    Private Sub SetProfile()
        Try
            If _Profile IsNot Nothing Then
                txtCorporateName.Text = _Profile.CorporateName
                txtIdNumber.Text = _Profile.IdNumber
                txtPhoneNo.Text = _Profile.PhoneNo
                txtAltName.Text = _Profile.AltCorporateName
                txtAltPhoneNo.Text = _Profile.AltPhoneNo
                txtWebsite.Text = _Profile.Website
                txtFaxNo.Text = _Profile.FaxNo
                txtEmail.Text = _Profile.Email
                txtLOB.Text = _Profile.LOB
                txtAltLOB.Text = _Profile.AltLOB
                ddlTitle.EditValue = _Profile.ContactTitleId
                txtContactFirstName.Text = _Profile.ContactFirstName
                txtContactLastName.Text = _Profile.ContactLastName
                txtContactJobTitle.Text = _Profile.ContactJobTitle
                txtContactEmail.Text = _Profile.ContactEmail
                txtContactMobileNo.Text = _Profile.ContactMobileNo
                txtContactPhoneNo.Text = _Profile.ContactPhoneNo
                txtContactExtension.Text = _Profile.ContactExtension

                ' Any value other than 1, including 0, selects the second page. GetProfile maps
                ' the second page back to 2, so a stored 0 is read back as 2.
                If _Profile.AddressTypeId = 1 Then
                    tabAddress.SelectedTabPageIndex = 0
                Else
                    tabAddress.SelectedTabPageIndex = 1
                End If

                ' Country is set before area so that the area list is refilled for that country
                ' before AreaId is applied to it.
                ddlCountry.EditValue = _Profile.CountryId
                ddlArea.EditValue = _Profile.AreaId
                txtBlock.Text = _Profile.Block
                txtStreet.Text = _Profile.Street
                txtBuilding.Text = _Profile.Building
                txtFloor.Text = _Profile.Floor
                txtOffice.Text = _Profile.Office
                txtAddressLine1.Text = _Profile.AddressLine1
                txtAddressLine2.Text = _Profile.AddressLine2
                txtAltAddressLine1.Text = _Profile.AltAddressLine1
                txtAltAddressLine2.Text = _Profile.AltAddressLine2
                txtNote.Text = _Profile.Note
                txtFileBoxNo.Text = _Profile.FileBoxNo
                PhotoCtl1.Photo = _Profile.Logo
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies every control into _Profile. Because errors are only displayed, the getter can still
    ''' return a partly updated object.
    ''' </summary>
    Private Sub GetProfile()
        Try
            ' Guards against a Nothing assigned through the Profile setter or left by Reset, so the getter never
            ' returns Nothing.
            If IsNothing(_Profile) Then _Profile = New CorporateProfile

            _Profile.CorporateName = txtCorporateName.Text
            _Profile.IdNumber = txtIdNumber.Text
            _Profile.PhoneNo = txtPhoneNo.Text
            _Profile.AltCorporateName = txtAltName.Text
            _Profile.AltPhoneNo = txtAltPhoneNo.Text
            _Profile.Website = txtWebsite.Text
            _Profile.FaxNo = txtFaxNo.Text
            _Profile.Email = txtEmail.Text
            ' An empty selection of Nothing converts to 0 through CInt.
            _Profile.ContactTitleId = CInt(ddlTitle.EditValue)
            _Profile.ContactFirstName = txtContactFirstName.Text
            _Profile.ContactLastName = txtContactLastName.Text
            _Profile.LOB = txtLOB.Text
            _Profile.AltLOB = txtAltLOB.Text
            _Profile.ContactJobTitle = txtContactJobTitle.Text
            _Profile.ContactMobileNo = txtContactMobileNo.Text
            _Profile.ContactPhoneNo = txtContactPhoneNo.Text
            _Profile.ContactEmail = txtContactEmail.Text
            _Profile.ContactExtension = txtContactExtension.Text

            ' Page index 0 maps to type 1 and any other page maps to type 2, mirroring SetProfile.
            If tabAddress.SelectedTabPageIndex = 0 Then
                _Profile.AddressTypeId = 1
            Else
                _Profile.AddressTypeId = 2
            End If
            _Profile.CountryId = CInt(ddlCountry.EditValue)
            _Profile.AreaId = CInt(ddlArea.EditValue)
            _Profile.Block = txtBlock.Text
            _Profile.Street = txtStreet.Text
            _Profile.Building = txtBuilding.Text
            _Profile.Floor = txtFloor.Text
            _Profile.Office = txtOffice.Text
            _Profile.AddressLine1 = txtAddressLine1.Text
            _Profile.AddressLine2 = txtAddressLine2.Text
            _Profile.AltAddressLine1 = txtAltAddressLine1.Text
            _Profile.AltAddressLine2 = txtAltAddressLine2.Text
            _Profile.Note = txtNote.Text
            _Profile.FileBoxNo = txtFileBoxNo.Text
            _Profile.Logo = PhotoCtl1.Photo
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Clears earlier errors first, so only the current check's results remain. Only an exactly
    ''' empty string fails, so text made only of spaces passes.
    ''' </summary>
    Public Function IsValidForm() As Boolean
        Me.err.ClearErrors()

        If txtCorporateName.Text = "" Then Me.err.SetError(txtCorporateName, PublicMdl.Res.GetRes("RequiredField", ""))
        If txtPhoneNo.Text = "" Then Me.err.SetError(txtPhoneNo, PublicMdl.Res.GetRes("RequiredField", ""))
        ' Returns True only when neither required field was flagged.
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Country, area and the selected address tab are left unchanged, so a Profile read after Reset
    ''' carries them over into the new object.
    ''' </summary>
    Public Sub Reset()
        txtAddressLine1.Text = ""
        txtAddressLine2.Text = ""
        txtAltAddressLine1.Text = ""
        txtAltAddressLine2.Text = ""
        txtAltName.Text = ""
        txtAltPhoneNo.Text = ""
        txtContactEmail.Text = ""
        txtContactJobTitle.Text = ""
        txtContactMobileNo.Text = ""
        txtContactFirstName.Text = ""
        txtContactLastName.Text = ""
        txtContactPhoneNo.Text = ""
        txtCorporateName.Text = ""
        txtFaxNo.Text = ""
        txtIdNumber.Text = ""
        txtNote.Text = ""
        txtPhoneNo.Text = ""
        txtWebsite.Text = ""
        txtBlock.Text = ""
        txtStreet.Text = ""
        txtBuilding.Text = ""
        txtFloor.Text = ""
        txtOffice.Text = ""
        txtLOB.Text = ""
        txtAltLOB.Text = ""
        txtContactExtension.Text = ""
        txtFileBoxNo.Text = ""
        ddlTitle.EditValue = Nothing
        txtEmail.Text = ""
        PhotoCtl1.Reset()
        ' Setting this to Nothing makes the next Profile read create a fresh object through the
        ' guard in GetProfile.
        _Profile = Nothing
    End Sub

    ''' <summary>
    ''' Fires on every country change, including those made during Load and SetProfile. Each time,
    ''' the area list is refilled with entries for the selected country id.
    ''' </summary>
    Private Sub ddlCountry_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCountry.EditValueChanged
        If Me.DesignMode Then Exit Sub
        ddlArea.FillLookup(LookupTypeEnum.Area, False, "", True, False, CInt(ddlCountry.EditValue), -1, "")
    End Sub
End Class
