' Edits one company record: on load it fills the currency lookup, then either loads the record
' from the WCF service or starts a blank one when the id is -1. Saving validates through the
' corporate profile control, copies the editor values into the bound object, sends it to the
' service and keeps the returned id. Attached documents are then saved under that id. The details
' bar drives navigation, saving and save-and-new, and each color picker repaints a sample label as
' soon as its value changes.
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports LORSAZO.Model.Common
Public Class CompanyFrm
    ''' <summary>
    ''' -1 means a new, unsaved company; BindDataRow, Save and Reset all branch on or set this
    ''' value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Save writes into this instance rather than building a new one, so BindDataRow or Reset must
    ''' have assigned it first.
    ''' </summary>
    Dim obj As Model.Common.Company
    Public lControl As ListCtl
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
        tabSetup.SetRTL
        tabDocuments.SetRTL
        grpSample.SetRTL
        PanelControl1.SetRTL
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabSetup.SetRes("Setup", "")
        tabDocuments.SetRes("Documents", "")
        lblCurrency.SetRes("Currency", ":")
        grpSample.SetRes("Sample", "")
        lblDefaultBankAccount.SetRes("DefaultBankAccount", ":")
        btnClone.SetRes("NewCompanySetup", "")

        lblHeading.SetRes("Heading", ":")
        lblHeading1.SetRes("Heading", ":")

        ' These two labels get their text straight from Res with two leading spaces instead of
        ' SetRes; the color pickers below paint their back and fore colors as samples.
        lblPrimary.Text = "  " & Res.GetRes("Primary", "")
        lblPrimaryColor.SetRes("PrimaryColor", ":")
        lblPrimaryForeColor.SetRes("PrimaryForeColor", ":")

        lblSecondary.Text = "  " & Res.GetRes("Secondary", "")
        lblSecondaryColor.SetRes("SecondaryColor", ":")
        lblSecondaryForeColor.SetRes("SecondaryForeColor", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' The details bar is given the list control before it loads the record id.
            DetailsBarCtl1.LoadControl(_RecordId)
            ddlLCCurrency.FillLookup(LookupTypeEnum.Currency, False, "", True, True, -1, -1, "")
            ddlLCCurrency.SetReqField()
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            ' With -1 nothing is fetched, and a blank Company is created so Save has an object to
            ' fill.
            If _RecordId <> -1 Then
                Using WCFServiceProvider as new WCFReference.WCFServiceProvider
                    obj = WCFServiceProvider.channel.CompanyRow(_RecordId, CurrentLanguage.LanguageId, True, True)
                End Using

                ' When the service returns no row, every field keeps whatever it showed before.
                If Not obj Is Nothing Then
                    ddlLCCurrency.EditValue = obj.LCCurrencyId
                    clrHeading.EditValue = obj.HeadingForeColor
                    clrPrimaryColor.EditValue = obj.PrimaryColor
                    clrSecondaryColor.EditValue = obj.SecondaryColor

                    clrPrimaryForeColor.EditValue = obj.PrimaryForeColor
                    clrSecondaryForeColor.EditValue = obj.SecondaryForeColor
                    qbDefaultBankAccount.EditValue = obj.DefaultBankAccountId
                    phoLetterHead.Photo = obj.LetterHeadImage
                    txtPublicGUID.Text = obj.PublicGUID
                    ' Documents are keyed by the reference name "coCompany", with the company id
                    ' used as both reference id and company id.
                    DocumentsCtrl1.RefName = "coCompany"
                    DocumentsCtrl1.RefId = _RecordId
                    DocumentsCtrl1._CompanyId = _RecordId
                    DocumentsCtrl1.BindData()
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    CorporateProfileCtrl1.Profile = obj.CorporatProfile
                    Me.Text = obj.CompanyName
                End If
            Else
                obj = new Model.Common.Company
                Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub
    Private Function Save()  as Boolean
        Try
            ' Only the corporate profile control is validated, after the error provider is
            ' cleared.
            If not IsValidForm() Then Return False
            obj.CompanyId = _RecordId
            obj.LCCurrencyId  = CInt(ddlLCCurrency.EditValue)
            ' Colors are stored as ARGB integers; opaque red, for example, becomes -65536
            ' (0xFFFF0000).
            obj.HeadingForeColor = clrHeading.Color.ToArgb
            obj.PrimaryColor = clrPrimaryColor.Color.ToArgb
            obj.SecondaryColor = clrSecondaryColor.Color.ToArgb

            obj.PrimaryForeColor = clrPrimaryForeColor.Color.ToArgb
            obj.SecondaryForeColor = clrSecondaryForeColor.Color.ToArgb
            obj.DefaultBankAccountId = qbDefaultBankAccount.EditValue
            obj.CorporatProfile = CorporateProfileCtrl1.Profile
            obj.LetterHeadImage = phoLetterHead.Photo
            Using WCFServiceProvider as new WCFReference.WCFServiceProvider
                ' The id returned by the service replaces _RecordId, so after a first save a new
                ' company is treated as existing and later saves update it.
                _RecordId = WCFServiceProvider.channel.CompanyeSave(obj, CurrentUser.UserId)
            End Using

            ' Documents are saved only after the company, so they are stored under the id the
            ' service just returned.
            DocumentsCtrl1.SaveDocs(_RecordId, "", _RecordId, Nothing)
            Save=True
        Catch ex As Exception
            ex.Show("")
            Return False
        End Try
    End Function
    Private Function IsValidForm()  as Boolean
        err.ClearErrors
        Return CorporateProfileCtrl1.IsValidForm 
    End Function
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        ' The form is reset only when the save succeeded and save-and-new was requested; otherwise
        ' it stays on the saved record.
        If Not (e.Succeded And e.SaveAndNew) Then Return
        Reset
    End Sub
    Private Sub Reset()
        ' Only the id, the bound object, the document reference and the profile are reset; the
        ' other editors keep the values they showed.
        _RecordId = -1
        obj = New Model.Common.Company
        DocumentsCtrl1.RefId = -1
        CorporateProfileCtrl1.Reset
        Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub clrHeading_EditValueChanged(sender As Object, e As EventArgs) Handles clrHeading.EditValueChanged
        lblHeading.ForeColor = clrHeading.Color
    End Sub


    Private Sub clrPrimaryColor_EditValueChanged(sender As Object, e As EventArgs) Handles clrPrimaryColor.EditValueChanged
        lblPrimary.BackColor = clrPrimaryColor.Color
    End Sub

    Private Sub clrPrimaryForeColor_EditValueChanged(sender As Object, e As EventArgs) Handles clrPrimaryForeColor.EditValueChanged
        lblPrimary.ForeColor = clrPrimaryForeColor.Color
    End Sub

    Private Sub clrSecondaryColor_EditValueChanged(sender As Object, e As EventArgs) Handles clrSecondaryColor.EditValueChanged
        lblSecondary.BackColor = clrSecondaryColor.Color
    End Sub

    Private Sub clrSecondaryForeColor_EditValueChanged(sender As Object, e As EventArgs) Handles clrSecondaryForeColor.EditValueChanged
        lblSecondary.ForeColor = clrSecondaryForeColor.Color
    End Sub

    Private Sub btnClone_Click(sender As Object, e As EventArgs) Handles btnClone.Click
        Dim f as new CompanyCloneFrm
        ' For an unsaved company this passes -1 as the target id.
        f.ToCompanyId = _RecordId
        f.ToCompanyName = CorporateProfileCtrl1.txtCorporateName.Text
        f.Show()
    End Sub
End Class
