' Creates and edits a form record kept behind a WCF service, including its module, flags,
' description, icon and access settings. On load it links the details bar to the owning list
' control, fills the module lookup, and then loads the record for _RecordId or shows a new-record
' title. Saving validates the required fields and builds a model from the controls. It sends that
' model with the current user's id, stores the returned id in _RecordId and saves the access
' settings under that id. The details bar drives navigation and saving through events, while
' colour buttons and a picker recolour the SVG icon by cloning it with a new fill.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.PublicMdl.CurrentUser
Imports LORSAZO.PublicMdl.Res

Public Class FormFrm
    ''' <summary>
    ''' -1 marks a new, unsaved record; BindDataRow and Reset rely on this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Handed to the details bar in InitializeControls, so it must be assigned before the form
    ''' loads.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' Last colour chosen; UpdateStyle reads it for every element while an icon is cloned.
    ''' </summary>
    Private IconColor As Color
    Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General")
        SetRes(lblFormCode, "FormCode", ":")
        SetRes(lblFormName, "FormName", ":")
        SetRes(lblModule, "Module", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            FillLookup(ddlModule, LookupTypeEnum.Utility, False)
            SetReqField(ddlModule)
            SetReqField(txtFormCode)
            SetReqField(txtName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub BindDataRow()
        Try
            ' If the service returns Nothing, the controls keep whatever values they already held.
            If _RecordId <> -1 Then
                Dim _Form As Model.Utility.utForm = Nothing
                Using Service As New WCFReference.WCFServiceProvider
                    _Form = Service.channel.FormRow(_RecordId)
                End Using
                If Not _Form Is Nothing Then
                    txtName.Text = _Form.FormName
                    txtFormCode.Text = _Form.FormCode
                    chkHasAddNew.Checked = _Form.HasAddNew
                    chkHasQuickSearch.Checked = _Form.HasQuickSearch
                    ddlModule.EditValue = _Form.ModuleId
                    SvgCtl1.SVGImageSize = trkSize.Value
                    SvgCtl1.SVGBytes = _Form.SVGImage
                    txtDescription.Text = _Form.FormDescription
                    DetailsBarCtl1.RecordInfo = _Form.RecordInfo
                    Me.Text = _Form.FormName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
            ' Set for both branches, so a new record gives the access control -1.
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            Dim _Form As New Model.Utility.utForm
            _Form.FormId = _RecordId
            _Form.FormName = txtName.Text
            _Form.FormDescription = txtDescription.Text
            _Form.HasAddNew = chkHasAddNew.Checked
            _Form.HasQuickSearch = chkHasQuickSearch.Checked
            _Form.FormCode = txtFormCode.Text
            ' IsValidForm has already rejected an empty module, so EditValue is not Nothing here.
            _Form.ModuleId = CInt(ddlModule.EditValue)
            _Form.SVGImage = SvgCtl1.SVGBytes
            Using Service As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so the access data saved next is keyed to
                ' the id the service issued.
                _RecordId = Service.channel.FormSave(_Form, CurrentUser.UserId)
            End Using

            'save security part
            AccessCtl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        'clear all errors
        err.ClearErrors()
        ' Every check runs, so all empty required fields are marked at once instead of stopping at
        ' the first.
        If IsNothing(ddlModule.EditValue) Then err.SetError(ddlModule, Res.GetRes("RequiredField"))
        If txtFormCode.Text = "" Then err.SetError(txtFormCode, Res.GetRes("RequiredField"))
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField"))
        If SvgCtl1.IsEmpty Then err.SetError(SvgCtl1.picPhoto, Res.GetRes("RequiredField"))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Reset runs only when the save succeeded and the user asked for save-and-new.
        e.Succeded = Save()
        'reset if save and new
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    ''' <summary>
    ''' Only the code, name, title and access reference are cleared; the description, module, check
    ''' boxes and icon carry over into the next new record.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtFormCode.Text = ""
        txtName.Text = ""
        AccessCtl1.RefId = -1
        Me.Text = Res.GetRes("[New]")
    End Sub
    Private Sub trkSize_EditValueChanged(sender As Object, e As EventArgs) Handles trkSize.EditValueChanged
        SvgCtl1.SVGImageSize = trkSize.Value
    End Sub
    Private Sub btnCol1_Click(sender As Object, e As EventArgs) Handles btnCol5.Click, btnCol4.Click, btnCol3.Click, btnCol2.Click, btnCol1.Click
        Dim _Btn As SimpleButton = CType(sender, SimpleButton)
        IconColor = _Btn.Appearance.BackColor
        ChangeColor()
    End Sub
    Private Sub colIcon_EditValueChanged(sender As Object, e As EventArgs) Handles colIcon.EditValueChanged
        IconColor = colIcon.Color
        ChangeColor()
    End Sub
    Private Sub ChangeColor()
        ' With no image loaded there is nothing to recolour, and the chosen colour is only kept in
        ' IconColor.
        If SvgCtl1.SVGImage Is Nothing Then Return
        ' Clone calls UpdateStyle for each element with that element's style table, producing a
        ' new image that replaces the shown one.
        Dim _NewImage As DevExpress.Utils.Svg.SvgImage = SvgCtl1.SVGImage.Clone(AddressOf UpdateStyle)
        SvgCtl1.SVGImage = _NewImage
    End Sub
    Private Sub UpdateStyle(ByVal element As DevExpress.Utils.Svg.SvgElement, ByVal hashtable As Hashtable)
        ' The colour is written as a hex fill, so R=255, G=128, B=0 gives "#FF8000", and every
        ' element receives this same fill.
        hashtable("Fill") = String.Format("#{0:X2}{1:X2}{2:X2}", IconColor.R, IconColor.G, IconColor.B)
    End Sub

End Class
