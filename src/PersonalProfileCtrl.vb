' A user control for editing one person's profile: on load it applies localized captions and
' right-to-left layout, fills the lookup lists and marks required fields. Setting Profile copies a
' PersonProfile into the editors, and reading Profile copies the editors back into that same
' object and returns it. IsValidForm flags empty required editors through the error provider, and
' Reset blanks the text boxes and photo. Assigning Profile before Load runs lets Load overwrite
' country and nationality with the company defaults.
Option Explicit On
Option Strict On
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model.Common
Public Class PersonalProfileCtrl


    ''' <summary>
    ''' Labels get their resource caption with a ":" suffix, while group and tab captions get none.
    ''' </summary>
    Private Sub LocalizeMe()

        '---------------------------------
        Me.SetRTL()
        '---------------------------------
        lblAltIdNo.SetRes("AltIdNo", ":")
        lblAltName.SetRes("AltName", ":")
        lblAltNo.SetRes("AltNo", ":")
        lblCompany.SetRes("Company", ":")
        lblDOB.SetRes("DOB", ":")
        lblEmail.SetRes("Email", ":")
        lblGender.SetRes("Gender", ":")
        lblIdNo.SetRes("IdNo", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblName.SetRes("Name", ":")
        lblNationality.SetRes("Nationality", ":")
        lblFaxNo.SetRes("FaxNo", ":")

        grpMainInfo.SetRes("MainInfo", "")
        grpNote.SetRes("Note", "")
        grpPersonalInfo.SetRes("PersonalInfo", "")
        grpPhoto.SetRes("Photo", "")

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


        ' Right-to-left layout is applied to each group and tab container as well as to the
        ' control itself.
        grpPersonalInfo.SetRTL()
        grpPhoto.SetRTL()
        grpMainInfo.SetRTL()
        grpNote.SetRTL()
        tabAddress2Lines.SetRTL()
        tabAddressDetailed.SetRTL()

        tabAddress2Lines.SetRes("Address2Lines", "")
        tabAddressDetailed.SetRes("AddressDetailed", "")
        '--------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Holds the profile that was last assigned. The getter writes editor values into this same
    ''' instance, so the caller's object is changed whenever Profile is read.
    ''' </summary>
    Private _Profile As PersonProfile
    Public Property Profile() As PersonProfile
        Get
            ' Editor values are pulled in before returning. A new PersonProfile is created if none
            ' was assigned.
            Call GetProfile()
            Return _Profile
        End Get
        Set(ByVal value As PersonProfile)
            _Profile = value
            ' Values are pushed to the editors at once. Assigning Nothing leaves the editors as
            ' they are, because SetProfile exits.
            Call SetProfile()
        End Set
    End Property

    Private Sub PersonalProfileCtrl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup fills and the CurrentUser defaults are skipped in the designer.
        If DesignMode Then Exit Sub

        Call LocalizeMe()

        ddlTitle.FillLookup(LookupTypeEnum.Title, False, "", True, True, -1, -1, "")
        ddlCountry.FillLookup(LookupTypeEnum.Country, False, "", True, True, -1, -1, "")
        ddlNationality.FillLookup(LookupTypeEnum.Nationality, False, "", True, True, -1, -1, "")
        ddlTitle.FillLookup(LookupTypeEnum.Title, False, "", True, True, -1, -1, "")
        ddlIdType.FillLookup(LookupTypeEnum.CivilIdType, False, "", True, True, -1, -1, "")
        rdoGender.FillLookup(LookupTypeEnum.Gender, False, "", True)


        ' New entries default to the current company's country. Changing ddlCountry raises
        ' EditValueChanged, which fills ddlArea for that country.
        ddlCountry.EditValue = CurrentUser.CurrentCompany.CountryId
        ddlNationality.EditValue = CurrentUser.CurrentCompany.CountryId

        Me.txtFirstName.SetReqField()
        Me.txtLastName.SetReqField()
        Me.txtMobileNo.SetReqField()
        Me.ddlTitle.SetReqField()
        Me.ddlNationality.SetReqField()

        Me.txtFirstName.SetColor(ThemeColorType.Required)
        Me.txtMiddleName.SetColor(ThemeColorType.Required)
        Me.txtLastName.SetColor(ThemeColorType.Required)

    End Sub

    Private Sub SetProfile()
        If _Profile Is Nothing Then Exit Sub

        ddlTitle.EditValue = _Profile.TitleId
        txtFirstName.Text = _Profile.FirstName
        txtMiddleName.Text = _Profile.MiddleName
        txtLastName.Text = _Profile.LastName
        ddlIdType.EditValue = _Profile.IdTypeId
        txtIdNumber.Text = _Profile.IdNumber

        txtMobileNo.Text = _Profile.MobileNo

        txtCompanyName.Text = _Profile.CompanyName

        txtAltName.Text = _Profile.AltName
        txtAltIdNumber.Text = _Profile.AltIdNumber
        txtAltMobileNo.Text = _Profile.AltMobileNo
        rdoGender.EditValue = _Profile.GenderId
        dtpDOB.EditValue = _Profile.DOB
        ddlNationality.EditValue = _Profile.NationalityId
        txtEmail.Text = _Profile.Email


        txtFaxNo.Text = _Profile.FaxNo
        ' AddressTypeId 1 selects the first address tab page. Any other value, including 0,
        ' selects the second.
        If _Profile.AddressTypeId = 1 Then
            tabAddress.SelectedTabPageIndex = 0
        Else
            tabAddress.SelectedTabPageIndex = 1

        End If
        ' Country is assigned before area. The change handler then refills the area list for this
        ' country before AreaId is set on it.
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
        PhotoCtl1.Photo = _Profile.Photo

    End Sub

    ''' <summary>
    ''' Any exception is shown through SMessage and swallowed. Fields after the failing step keep
    ''' their old values, and the getter still returns the partly updated object.
    ''' </summary>
    Private Sub GetProfile()
        Try

            If IsNothing(_Profile) Then _Profile = New PersonProfile


            ' A lookup left empty keeps the profile's previous id rather than failing the
            ' conversion.
            If ddlTitle.EditValue IsNot Nothing Then _Profile.TitleId = CType(ddlTitle.EditValue, Integer)


            _Profile.FirstName = txtFirstName.Text
            _Profile.MiddleName = txtMiddleName.Text
            _Profile.LastName = txtLastName.Text

            If ddlIdType.EditValue IsNot Nothing Then _Profile.IdTypeId = CType(ddlIdType.EditValue, Integer)

            _Profile.IdNumber = txtIdNumber.Text

            _Profile.MobileNo = txtMobileNo.Text

            _Profile.CompanyName = txtCompanyName.Text


            _Profile.AltName = txtAltName.Text
            _Profile.AltIdNumber = txtAltIdNumber.Text
            _Profile.AltMobileNo = txtAltMobileNo.Text


            If rdoGender.EditValue IsNot Nothing Then
                _Profile.GenderId = CType(rdoGender.EditValue, Integer)
            End If
            If dtpDOB.EditValue IsNot Nothing Then _Profile.DOB = CType(dtpDOB.EditValue, DateTime)

            If ddlNationality.EditValue IsNot Nothing Then _Profile.NationalityId = CType(ddlNationality.EditValue, Integer)

            _Profile.Email = txtEmail.Text


            ' This is the inverse of the mapping in SetProfile: the first tab page gives 1, any
            ' other page gives 2.
            If tabAddress.SelectedTabPageIndex = 0 Then
                _Profile.AddressTypeId = 1
            Else
                _Profile.AddressTypeId = 2

            End If
            ' These two have no Nothing check. In VB, CType of Nothing to Integer yields 0, so an
            ' empty country or area is stored as 0.
            _Profile.CountryId = CType(ddlCountry.EditValue, Integer)
            _Profile.AreaId = CType(ddlArea.EditValue, Integer)
            _Profile.Block = txtBlock.Text
            _Profile.Street = txtStreet.Text
            _Profile.Building = txtBuilding.Text
            _Profile.Floor = txtFloor.Text
            _Profile.Office = txtOffice.Text
            _Profile.AddressLine1 = txtAddressLine1.Text
            _Profile.AddressLine2 = txtAddressLine2.Text
            _Profile.AltAddressLine1 = txtAltAddressLine1.Text
            _Profile.AltAddressLine2 = txtAltAddressLine2.Text

            _Profile.FaxNo = txtFaxNo.Text
            _Profile.Note = txtNote.Text

            _Profile.FileBoxNo = txtFileBoxNo.Text

            _Profile.Photo = PhotoCtl1.Photo

        Catch ex As Exception

            Call SMessage.Show(ex, "")

        End Try


    End Sub

    ''' <summary>
    ''' Errors from an earlier call are cleared first. Each empty required editor is then flagged,
    ''' and the result is True only when nothing was flagged. For example, an empty first name alone
    ''' returns False.
    ''' </summary>
    Public Function IsValidForm() As Boolean
        err.ClearErrors()

        If Me.txtFirstName.Text = "" Then
            err.SetError(txtFirstName, Res.GetRes("RequiredField", ""))
        End If

        If Me.txtLastName.Text = "" Then

            err.SetError(txtLastName, Res.GetRes("RequiredField", ""))

        End If

        If Me.txtMobileNo.Text = "" Then
            err.SetError(txtMobileNo, Res.GetRes("RequiredField", ""))
        End If

        ' A nationality of -1 counts as no choice, the same as Nothing.
        If IsNothing(ddlNationality.EditValue) OrElse CType(ddlNationality.EditValue, Integer) = -1 Then
            err.SetError(ddlNationality, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' Only the text boxes listed here and the photo are cleared. The lookups, gender, date of
    ''' birth, block, street, building, floor, office, file box number and the selected tab keep
    ''' their values. _Profile is not touched, so the next read of Profile copies these blanks into
    ''' it.
    ''' </summary>
    Public Sub Reset()
        txtAddressLine1.Text = ""
        txtAddressLine2.Text = ""
        txtAltAddressLine1.Text = ""
        txtAltAddressLine2.Text = ""
        txtAltIdNumber.Text = ""
        txtAltMobileNo.Text = ""
        txtAltName.Text = ""
        txtCompanyName.Text = ""
        txtEmail.Text = ""
        txtFirstName.Text = ""
        txtIdNumber.Text = ""
        txtLastName.Text = ""
        txtMiddleName.Text = ""
        txtMobileNo.Text = ""
        txtFaxNo.Text = ""

        txtNote.Text = ""

        PhotoCtl1.Reset()
    End Sub

    Private Sub ddlCountry_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCountry.EditValueChanged
        If DesignMode Then Exit Sub

        ' The area list is rebuilt for the newly chosen country. An empty country converts to 0.
        ddlArea.FillLookup(LookupTypeEnum.Area, False, "", True, False, CType(ddlCountry.EditValue, Integer), -1, "")
    End Sub

End Class
