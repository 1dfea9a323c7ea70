' An editor form for one OU record that loads and saves through a WCF service channel. On load,
' InitializeControls sets up the lookups, details bar and parent picker, then BindDataRow fills
' the fields from the service, or starts a blank OU when _RecordId is -1. The details bar drives
' the form: its SelectedRecordChanged event rebinds for another id, and its Save event calls Save.
' Save validates, copies the fields back into the shared obj, stores it, and then saves documents
' and user roles under the returned id.
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

Public Class OUFrm

#Region "Variables"
    ''' <summary>
    ''' -1 marks a new record. Save replaces it with the id the service returns, and Reset sets it
    ''' back to -1.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer
    Public tlControl As TreeListCtl
    ''' <summary>
    ''' Set by BindDataRow. Save writes into this same instance, so BindDataRow must run before
    ''' Save.
    ''' </summary>
    Dim obj As OU = Nothing
#End Region

#Region "Constructor"
    Sub New()
        Me.InitializeComponent()
        Me.LocalizeMe()
        ControlsExtensions.SetRTL(Me)
        ControlsExtensions.SetRTL(tabGeneral)
    End Sub
#End Region

#Region "Functions"
    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
        Me.lblOUName.SetRes("OUName", ":")
        Me.lblAltOUName.SetRes("AltOUName", ":")
        Me.lblParent.SetRes("Parent", ":")
        Me.lblType.SetRes("Type", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            ddlOUType.FillLookup(LookupTypeEnum.OU_Types, False, "", True, True, -1, -1, "")

            DetailsBarCtl1.CurrentTreeListControl = tlControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' A default for new records. BindDataRow later overwrites it with obj.ParentId when an
            ' existing record is loaded.
            qbParent.EditValue = _ParentId
            txtName.SetReqField()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using proxy As New WCFServiceProvider
                    obj = proxy.channel.OURow(_RecordId)
                End Using
                If obj Is Nothing Then
                Else
                    Me.txtName.Text = obj.OUName
                    Me.txtAltOUName.Text = obj.AltOUName
                    qbParent.EditValue = obj.ParentId
                    ddlOUType.EditValue = obj.OUTypeId
                    txtDescription.Text = obj.Description
                    chkIsActive.Checked = obj.IsActive
                    txtSortNo.Value = obj.SortNo
                    txtLatitude.Value = obj.Latitude
                    txtLongitude.Value = obj.Longitude
                    txtMaxDistance.Value = obj.MaxDistance

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo

                    Me.Text = obj.OUName

                    DocumentsCtrl1.RefName = "coOU"
                    DocumentsCtrl1.RefId = _RecordId
                    DocumentsCtrl1._CompanyId = _RecordId
                    DocumentsCtrl1.BindData()
                End If
            Else
                obj = New OU
                Me.Text = Res.GetRes("[New]", "")

            End If
            ' User roles and dimensions are bound after the branch, so they load for both new and
            ' existing records.
            UserRoleOUCtl1.ReferId = _RecordId
            UserRoleOUCtl1.BindData()

            DimensionsCtrl1.DimensionValues = obj.Dimensions
            DimensionsCtrl1.BindData()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            ' For a new record this is -1 until OUSave returns the stored id.
            obj.OUId = _RecordId
            obj.OUName = txtName.Text
            obj.AltOUName = txtAltOUName.Text
            ' The company id is found by matching the current company's id within
            ' CurrentUser.Companies.
            obj.CompanyId = (From c In CurrentUser.Companies
                             Where c.CompanyId = CurrentUser.CurrentCompany.CompanyId).SingleOrDefault.CompanyId
            obj.ParentId = qbParent.EditValue
            obj.OUTypeId = ddlOUType.EditValue
            obj.Dimensions = DimensionsCtrl1.GetData
            obj.Description = txtDescription.Text
            obj.IsActive = chkIsActive.Checked
            obj.SortNo = txtSortNo.Value
            obj.Latitude = txtLatitude.Value
            obj.Longitude = txtLongitude.Value
            obj.MaxDistance = txtMaxDistance.Value

            Using proxy As New WCFServiceProvider
                ' Keeping the returned id means later saves update this record instead of creating
                ' another.
                _RecordId = proxy.channel.OUSave(obj, CurrentUser.UserId)
            End Using

            ' Documents and roles are saved after the OU, because a new OU has no id until OUSave
            ' returns.
            DocumentsCtrl1.SaveDocs(_RecordId, "", _RecordId, Nothing)
            UserRoleOUCtl1.ReferId = _RecordId
            UserRoleOUCtl1.SaveData()

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first, so a corrected field loses its mark. Only the name is
        ' required.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))

        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' InitializeControls runs before BindDataRow, so loaded record values replace the defaults it
    ''' sets.
    ''' </summary>
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
#End Region

#Region "Controls"
    Private Sub DetailsBarCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Save-and-new only clears the form when the save succeeded, so a failed save keeps the
        ' entered data.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Only the id, document reference, name, user roles and caption are reset. Other fields keep
    ''' their values.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        DocumentsCtrl1.RefId = -1
        Me.txtName.Text = ""
        UserRoleOUCtl1.Reset()

        Me.Text = Res.GetRes("[New]", "")
    End Sub
#End Region

    Private Sub btnGoogleMaps_Click(sender As Object, e As EventArgs) Handles btnGoogleMaps.Click
        ' Opens a map at the entered coordinates, passing zoom 18 and the "roadmap" view.
        GoogleMapHelper.OpenGoogleMaps(txtLatitude.Value, txtLongitude.Value, 18, "roadmap")
    End Sub
End Class
