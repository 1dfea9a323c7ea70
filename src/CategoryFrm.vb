' Creates or edits one inventory category through a WCF service. _RecordId selects the row, with
' -1 meaning a new, unsaved category. On load the details bar is linked to the caller's tree list,
' the caller's parent is preselected, and the stored row, if any, is shown. The details bar's
' record-change and save events drive reloading and saving. Save sends the form's values and keeps
' the id the service returns.
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Inventory

Public Class CategoryFrm
    ''' <summary>
    ''' -1 is the sentinel for a new category; BindDataRow and Save test it, and Reset restores it.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer
    Public tlControl As TreeListCtl

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblCategoryName.SetRes("CategoryName", ":")
        lblParent.SetRes("Parent", ":")
        chkIsActive.SetRes("Active")
        lblSortNo.SetRes("SortNo", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentTreeListControl = tlControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' Holds only for new records, since BindDataRow then overwrites it with the stored
            ' parent.
            qbParent.EditValue = _ParentId
            txtName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' For -1 nothing is fetched, so the fields keep whatever they hold and only the
            ' caption changes.
            If _RecordId <> -1 Then
                Dim cat As Category
                Using csp As New WCFServiceProvider
                    cat = csp.channel.CategoryRow(_RecordId)
                End Using
                ' If the service returns no row, the form keeps its current values.
                If cat IsNot Nothing Then
                    txtName.Text = cat.CategoryName
                    qbParent.EditValue = cat.ParentId
                    chkIsActive.Checked = cat.IsActive
                    txtSortNo.EditValue = cat.SortNo
                    PhotoCtl1.Photo = cat.Photo
                    DetailsBarCtl1.RecordInfo = cat.RecordInfo
                    Me.Text = cat.CategoryName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            Dim cat As New Category
            ' For a new category this sends -1.
            cat.CategoryId = _RecordId
            cat.CategoryName = txtName.Text
            cat.CompanyId = CurrentUser.CurrentCompany.CompanyId
            cat.ParentId = qbParent.EditValue
            cat.SortNo = txtSortNo.EditValue
            cat.IsActive = chkIsActive.Checked
            cat.Photo = PhotoCtl1.Photo
            Using csp As New WCFServiceProvider
                ' Storing the returned id means a later save in the same session sends this id
                ' instead of -1.
                _RecordId = csp.channel.CategorySave(cat, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only the name is required.
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField"))
        Return Not err.HasErrors
    End Function

#Region "Events"

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Only the id, name and caption are cleared, so parent, sort number, active flag and photo
    ''' carry over to the next entry.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]")
    End Sub
#End Region


End Class
