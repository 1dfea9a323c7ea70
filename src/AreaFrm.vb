' A form for viewing, creating and editing one area record through the WCF service. On load it
' passes the list control and record id to the details bar, fills the country lookup with the
' company's country as default, and then binds the record. The details bar drives everything after
' that: it switches records through SelectedRecordChanged and asks to save through its Save event.
' Saving validates the name, builds an Area from the controls, and stores the id the service
' returns. Associated data is then saved under that id.
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Public Class AreaFrm
    ''' <summary>
    ''' A value of -1 marks an unsaved record. BindDataRow then shows the "[New]" title, and Save
    ''' sends -1 as the AreaId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Read only once, at load, when it is handed to the details bar.
    ''' </summary>
    Public lControl As ListCtl
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub LocalizeMe()
        'Set Resource Language
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.lblAreaName, "AreaName", ":")
        SetRes(Me.lblAreaGroup, "AreaGroup", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            FillLookup(Me.ddlCountry, Model.Common.LookupTypeEnum.Country, False, "", True, True, -1, -1, "")
            ' Setting the country after filling it raises EditValueChanged, which loads the
            ' governates and area groups for the company's country.
            Me.ddlCountry.EditValue = CurrentUser.CurrentCompany.CountryId
            SetReqField(txtName)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Governates and area groups are filtered by country, so both lists are refilled whenever the
    ''' selected country changes.
    ''' </summary>
    Private Sub ddlCountry_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlCountry.EditValueChanged
        If Me.ddlCountry.EditValue IsNot Nothing And CType(Me.ddlCountry.EditValue, Integer) > -1 Then
            FillLookup(Me.ddlGovernate, Model.Common.LookupTypeEnum.Governates, False, "", True, False, CType(Me.ddlCountry.EditValue, Integer), -1, "")
            FillLookup(Me.ddlAreaGroup, Model.Common.LookupTypeEnum.Area_Group, False, "", True, False, CType(Me.ddlCountry.EditValue, Integer), -1, "")
        End If
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim c As Model.Common.Area = Nothing
                Using s As New WCFServiceProvider
                    c = s.channel.AreaRow(_RecordId)
                End Using

                If c IsNot Nothing Then
                    txtName.Text = c.AreaName
                    Me.txtAltAreaName.Text = c.AltAreaName
                    ' The country is assigned before the group and governate, so their lists
                    ' already hold the country's items when those values are set.
                    Me.ddlCountry.EditValue = c.CountryId
                    Me.ddlAreaGroup.EditValue = c.GroupId
                    Me.ddlGovernate.EditValue = c.GovernateId
                    DetailsBarCtl1.RecordInfo = c.RecordInfo
                    Me.Text = c.AreaName
                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
            ' Runs for new records too, passing -1.
            Me.AssociateCtrl1.LoadData(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False
            Dim lData As New Model.Common.Area
            lData.AreaId = _RecordId
            lData.AreaName = Me.txtName.Text
            lData.AltAreaName = Me.txtAltAreaName.Text
            lData.CountryId = CType(Me.ddlCountry.EditValue, Integer)
            lData.GroupId = CType(Me.ddlAreaGroup.EditValue, Integer)
            lData.GovernateId = CType(Me.ddlGovernate.EditValue, Integer)
            Using s As New WCFServiceProvider
                ' Keeping the returned id means later saves update this record, and associated
                ' data is saved under the same id.
                _RecordId = s.channel.AreaSave(lData, CurrentUser.UserId)
            End Using
            Me.AssociateCtrl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        ' Errors are cleared first, so a field fixed since the last attempt no longer blocks
        ' saving.
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function
#Region "Form Events/Handles"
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
        ' The form is reset only after a successful save-and-new; a failed save keeps the user's
        ' input.
        If e.Succeded = True And e.SaveAndNew = True Then
            Reset()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Only the id, name and title are cleared; the other fields carry their values into the next
    ''' new record.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        Me.txtName.Text = ""
        Text = Res.GetRes("[New]", "")
    End Sub


End Class
