' Edits one finance category record in a details form. On load, the details bar is linked to the
' tree list and the record id, and the parent picker gets the preset parent; the record is then
' fetched through the WCF service and copied into the controls. A record id of -1 means a new
' record, so nothing is fetched and the caption reads "[New]". Saving checks the name, builds a
' category from the controls, sends it through the service and keeps the returned id. Picking
' another record on the details bar rebinds the form, and save-and-new resets it to the new-record
' state.
Imports LORSAZO.Model
Public Class FACategoryFrm
   ''' <summary>
   ''' -1 marks a new record: BindDataRow then skips the service call, and Save sends -1 as
   ''' CategoryId.
   ''' </summary>
   Public _RecordId As Int32 = -1
    Public _ParentId As Integer
    Public _ParentName As String
  Public tlControl As TreeListCtl

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        Me.tabGeneral.SetRTL()
    End Sub

     
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblCategoryName.SetRes("CategoryName", ":")
        lblParent.SetRes("Parent", ":")
        chkIsActive.SetRes("Active", "")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentTreeListControl = tlControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' _ParentId must be set before Load. The parent is applied here, and BindDataRow
            ' replaces it with the loaded record's parent.
            qbParent.EditValue = _ParentId
            txtName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub BindDataRow()
        Try
            If  _RecordId<> -1 Then
                Dim obj As Model.Finance.FACategory = Nothing
                Using comm As New WCFReference.WCFServiceProvider
                    obj = comm.channel.FACategoryRow(_RecordId)
                End Using

                ' When the service returns Nothing, the controls keep their current values and the
                ' caption is left unchanged.
                If Not obj Is Nothing Then
                    With obj
                        txtName.Text = .CategoryName
                        qbParent.EditValue = .ParentId
                        chkIsActive.Checked = .IsActive
                        DetailsBarCtl1.RecordInfo = .RecordInfo
                        Me.Text =   obj.CategoryName
                    End With

                End If
            Else
                Me.Text =   Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            Dim obj As New Model.Finance.FACategory
            With obj
                .CategoryId =   _RecordId
                .CategoryName = txtName.Text
                .CompanyId = CurrentUser.CurrentCompany.CompanyId
                .ParentId = qbParent.EditValue
                .IsActive = chkIsActive.Checked
            End With

            Using comm As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so the next save sends that id as CategoryId
                ' instead of -1.
                _RecordId = comm.channel.FACategorySave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try

    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only the name is checked here; the parent and active flag pass as they are.
        If txtName.Text = "" Then
           err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors

    End Function


    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub


    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset runs only when the save succeeded, so a failed save leaves the entered values in
        ' place.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Only the id, name and caption are reset, so the parent and the active checkbox carry
        ' over into the next new record.
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

End Class
