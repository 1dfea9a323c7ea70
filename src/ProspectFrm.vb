' Edits one prospect record in a form. On load the lookups and the details bar are prepared first,
' then the record identified by _RecordId is fetched through the service and copied into the
' controls, or new-record defaults are set. Saving validates the fields, builds a Prospect from
' the controls, sends it to the service and stores the returned id in _RecordId. The details bar
' drives navigation and save requests through its events, and _RecordId is the shared state every
' method reads to tell a new record from an existing one.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model

Public Class ProspectFrm
    ''' <summary>
    ''' A value of -1 marks a new, unsaved prospect, and BindDataRow, Save, IsValidForm and Reset
    ''' all branch on or pass this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' This is handed to the details bar in InitializeControls, so it must be assigned before the
    ''' form's Load event fires.
    ''' </summary>
    Public lControl As ListCtl
    Sub New()
        InitializeComponent()
        LocalizeMe()
        ControlsExtensions.SetRTL(Me)
        ControlsExtensions.SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        ControlsExtensions.SetRes(tabGeneral, "General", "")
        ControlsExtensions.SetRes(lblDate, "Date", ":")
        ControlsExtensions.SetRes(lblFullName, "FullName", ":")
        ControlsExtensions.SetRes(lblOwner, "Owner", ":")
    End Sub

    ''' <summary>
    ''' The load handler runs this before BindDataRow, so the lookups are already filled when
    ''' BindDataRow assigns their values.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' Today is only the default; BindDataRow overwrites it with the stored CreatedOn for
            ' an existing record.
            dtpCreatedOn.EditValue = Today
            dtpCreatedOn.FormatAsDate()
            ddlOwner.FillLookup(LookupTypeEnum.Employee, False, "", True, True, -1, -1, "")
            ddlStatus.FillLookup(LookupTypeEnum.Prospect_Status, False, True, "", True, -1, -1, "")
            ddlEmailValidationStatus.FillLookup(LookupTypeEnum.EmailValidationStatus, False, True, "", True, -1, -1, "")
            txtProspectName.SetReqField()
            txtEmail.SetReqField()
            txtMobileNo.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' For -1 the form gets the new-record title and the owner defaults to the current
            ' user. Otherwise the service row is loaded, and a Nothing result leaves the controls
            ' as they were.
            If _RecordId <> -1 Then
                Dim Item As Prospect
                Using srv = New WCFReference.WCFServiceProvider
                    Item = srv.channel.ProspectRow(_RecordId)
                End Using
                If Item IsNot Nothing Then
                    txtProspectName.Text = Item.ProspectName
                    txtCompany.Text = Item.Company
                    txtEmail.Text = Item.Email
                    ddlEmailValidationStatus.EditValue = Item.EmailValidationStatusId
                    txtMobileNo.Text = Item.MobileNo
                    txtTag.Text = Item.Tag
                    txtSource.Text = Item.Source
                    txtNote.Text = Item.Note
                    txtPosition.Text = Item.Position
                    ddlOwner.EditValue = Item.OwnerId
                    dtpCreatedOn.EditValue = Item.CreatedOn
                    chkIsSubscribed.Checked = Item.IsSubscribed
                    ddlStatus.EditValue = Item.StatusId
                    DetailsBarCtl1.RecordInfo = Item.RecordInfo
                    Me.Text = Item.ProspectName
                End If
            Else
                Text = Res.GetRes("[New]", "")
                ddlOwner.EditValue = CurrentUser.UserId
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            ' Any validation error stops the save before the service is called.
            If Not IsValidForm() Then Return False
            Dim obj As New Prospect
            obj.ProspectId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.ProspectName = txtProspectName.Text
            obj.Company = txtCompany.Text
            obj.Email = txtEmail.Text
            ' If a lookup has no selection and EditValue is Nothing, CInt yields 0.
            obj.EmailValidationStatusId = CInt(ddlEmailValidationStatus.EditValue)
            obj.MobileNo = txtMobileNo.Text
            obj.Tag = txtTag.Text
            obj.Source = txtSource.Text
            obj.Note = txtNote.Text
            obj.Position = txtPosition.Text
            obj.StatusId = CInt(ddlStatus.EditValue)
            obj.OwnerId = CInt(ddlOwner.EditValue)
            obj.IsSubscribed = chkIsSubscribed.Checked
            Using srv = New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so a later save from the same form passes
                ' that id instead of -1.
                _RecordId = srv.channel.ProspectSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' The required error appears only when all three fields are blank. For example, a form
        ' with only a mobile number filled passes this check.
        If txtProspectName.Text = "" And txtEmail.Text = "" And txtMobileNo.Text = "" Then
            err.SetError(txtProspectName, Res.GetRes("RequiredField", ""))
            err.SetError(txtEmail, Res.GetRes("RequiredField", ""))
            err.SetError(txtMobileNo, Res.GetRes("RequiredField", ""))
        End If
        ' The service is asked about a duplicate email only once the format check passes, and it
        ' receives _RecordId along with the address.
        If txtEmail.Text <> "" Then
            If Not Expressions.IsEmailFormat(txtEmail.Text) Then
                err.SetError(txtEmail, "Invalid Email Format")
            Else
                Dim exists As Boolean
                Using srv = New WCFReference.WCFServiceProvider
                    exists = srv.channel.Exists(ListType.Prospect, "ProspectId", "Email", txtEmail.Text, _RecordId)
                End Using
                If exists Then err.SetError(txtEmail, "Email already exists!")
            End If
        End If
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Each navigation in the details bar rebinds the controls from the newly selected id.
    ''' </summary>
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset runs only after a successful save that was requested as save-and-new. It sets
        ' _RecordId back to -1, so the next save creates a fresh record.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtProspectName.Text = ""
        txtMobileNo.Text = ""
        txtEmail.Text = ""
        txtCompany.Text = ""
        txtPosition.Text = ""
        txtNote.Text = ""
        ' Subscription is checked by default for the next new entry.
        chkIsSubscribed.Checked = True
        Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnSendEmail_Click(sender As Object, e As EventArgs) Handles btnSendEmail.Click
        ' This opens a new message addressed to whatever is in the email box, with a fixed subject
        ' and no check that the address is filled.
        SOutlook.OpenNewMessage(Nothing, "Upgrade Your HR Management with LORSAZO-HRMS", "", txtEmail.Text, "", "", "")
    End Sub

End Class
