' Edits a single VhrType record fetched from and saved through a WCF service, using -1 in
' _RecordId to mark a new record. On load, InitializeControls sets up the details bar, lookup and
' required markers, and then BindDataRow fills the controls. The details bar drives the rest:
' selecting another record rebinds the form, and its Save event runs validation and the service
' save, followed by Reset for save-and-new. Access rights and the security tab are tied to the
' secured checkbox.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

Public Class VhrTypeFrm

    ''' <summary>
    ''' -1 means an unsaved record. Save overwrites it with the id the service returns, so later
    ''' saves send that id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Sub New()
        ' This call is required by the Windows Form Designer
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
        Me.tabSecurity.SetRTL
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabSecurity.SetRes("Security", "")
        lblCode.SetRes("Code", ":")
        lblName.SetRes("Name", ":")
        lblNature.SetRes("Nature", ":")
        lblSortNo.SetRes("SortNo", ":")
        chkIsSecured.SetRes("Secured", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlVhrTypeCategory.FillLookup(LookupTypeEnum.FnVhrTypeCategory, False, "", True, True, -1, -1, "")

            txtVhrTypeCode.SetReqField
            txtVhrTypeName.SetReqField
            ddlVhrTypeCategory.SetReqField

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' A new record makes no service call and only gets the localized "[New]" title.
            If _RecordId <> -1 Then
                Dim VhrTypeRow As VhrType = Nothing
                Using Provider = New WCFServiceProvider()
                    VhrTypeRow = Provider.channel.VhrTypeRow(_RecordId)
                End Using
                ' If the service returns no row, the controls keep whatever they already showed.
                If Not VhrTypeRow Is Nothing Then
                    txtVhrTypeCode.Text = VhrTypeRow.VhrTypeCode
                    txtVhrTypeName.Text = VhrTypeRow.VhrTypeName
                    txtSortNo.EditValue = VhrTypeRow.SortNo
                    ddlVhrTypeCategory.EditValue = VhrTypeRow.VhrTypeCategoryId
                    chkIsSecured.Checked = VhrTypeRow.IsSecured
                    DetailsBarCtl1.RecordInfo = VhrTypeRow.RecordInfo
                    Me.Text = VhrTypeRow.VhrTypeName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' This is set in both branches, so the access control always follows the current id,
            ' including -1.
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim VhrTyperow As New VhrType
            VhrTyperow.VhrTypeId = _RecordId
            VhrTyperow.VhrTypeCode = txtVhrTypeCode.Text
            VhrTyperow.VhrTypeName = txtVhrTypeName.Text
            ' If CInt cannot convert a value, the exception goes to the Catch below, which reports
            ' it and returns False.
            VhrTyperow.SortNo = CInt(txtSortNo.EditValue)
            VhrTyperow.VhrTypeCategoryId = CInt(ddlVhrTypeCategory.EditValue)
            VhrTyperow.IsSecured = chkIsSecured.Checked
            Using Provider = New WCFServiceProvider()
                ' The returned id is what AccessCtl1.SaveData receives. A new record sent with -1
                ' therefore gets its rights saved under its assigned id.
                _RecordId = Provider.channel.VhrTypeSave(VhrTyperow, CurrentUser.UserId)
            End Using

            If chkIsSecured.Checked Then AccessCtl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' Every check runs, so all empty required fields are marked in one pass.
        If txtVhrTypeCode.Text = "" Then err.SetError(txtVhrTypeCode, Res.GetRes("RequiredField", ""))
        If txtVhrTypeName.Text = "" Then err.SetError(txtVhrTypeName, Res.GetRes("RequiredField", ""))
        ' Convert.ToString turns a null EditValue into an empty string, which fails this check.
        If String.IsNullOrEmpty(Convert.ToString(ddlVhrTypeCategory.EditValue)) Then err.SetError(ddlVhrTypeCategory, Res.GetRes("RequiredField", ""))

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' And evaluates both operands. The form resets only after a successful save-and-new.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    ''' <summary>
    ''' Only the code, the name and the id are cleared. The sort number, category and secured flag
    ''' carry over into the next entry.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtVhrTypeCode.Text = ""
        txtVhrTypeName.Text = ""
        AccessCtl1.RefId = _RecordId
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub chkIsSecured_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsSecured.CheckedChanged
        ' This also fires when BindDataRow sets Checked, so loading a secured record reveals the
        ' tab.
        tabSecurity.PageVisible = chkIsSecured.Checked
    End Sub
End Class
