' A dialog for editing one Contact. On load it fills the title lookup. If the caller assigned obj,
' it copies that contact's fields and both business-card photos into the controls; otherwise it
' creates a new Contact. OK validates the three required fields, writes the controls back into
' that same obj and closes with DialogResult OK. Cancel closes without touching obj.
Imports LORSAZO.Model.Common

Public Class ContactFrm
    ''' <summary>
    ''' The caller sets this before showing the form to edit an existing contact and reads it after
    ''' OK, because edits are written back into this instance.
    ''' </summary>
    Public obj As Contact

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()

        Me.SetRTL()
        tabGeneral.SetRTL()
        tabFront.SetRTL()
        tabBack.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabBack.SetRes("BackSide", "")
        tabFront.SetRes("FrontSide", "")

        lblEmail.SetRes("Email", ":")
        lblExtension.SetRes("Extension", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblName.SetRes("Name", ":")
        lblPhoneNo.SetRes("PhoneNo", ":")
        lblPosition.SetRes("Position", ":")

        btnOK.SetRes("OK", "")
        btnCancel.SetRes("Cancel", "")
        Me.SetRes("Contact", "")
    End Sub

    Private Sub ContactFrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ddlTitle.FillLookup(LookupTypeEnum.People_Title, False, "", True, True, -1, -1, "")

        txtFirstName.SetReqField()
        txtLastName.SetReqField()
        txtMobileNo.SetReqField()

        If obj IsNot Nothing Then
            txtEmail.Text = obj.Email
            txtJobTitle.Text = obj.JobTitle
            txtFirstName.Text = obj.FirstName
            txtLastName.Text = obj.LastName
            txtMobileNo.Text = obj.MobileNo
            txtPhoneNo.Text = obj.PhoneNo
            txtExtension.Text = obj.Extension
            ddlTitle.EditValue = obj.TitleId

            phtBCFront.Photo = obj.BCFront
            phtBCBack.Photo = obj.BCBack
        Else
            ' Creating the instance here means btnOK_Click always has an object to fill, even when
            ' the caller assigned none.
            obj = New Contact
            obj.ContactId = -1
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        If IsValidForm() Then
            obj.Email = txtEmail.Text
            obj.JobTitle = txtJobTitle.Text
            obj.FirstName = txtFirstName.Text
            obj.LastName = txtLastName.Text
            obj.MobileNo = txtMobileNo.Text
            obj.PhoneNo = txtPhoneNo.Text
            obj.Extension = txtExtension.Text
            ' CInt turns a Nothing EditValue into 0.
            obj.TitleId = CInt(ddlTitle.EditValue)

            obj.BCFront = phtBCFront.Photo
            obj.BCBack = phtBCBack.Photo

            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Function IsValidForm() As Boolean
        ' Errors are cleared first so a field fixed since the last click no longer blocks. All
        ' three checks run, so every empty required field is flagged at once.
        err.ClearErrors()

        ' Only an exact empty string fails; text of spaces passes.
        If txtFirstName.Text = "" Then
            err.SetError(txtFirstName, Res.GetRes("RequiredField", ""))
        End If
        If txtLastName.Text = "" Then
            err.SetError(txtLastName, Res.GetRes("RequiredField", ""))
        End If
        If txtMobileNo.Text = "" Then
            err.SetError(txtMobileNo, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' obj keeps whatever Load gave it.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
