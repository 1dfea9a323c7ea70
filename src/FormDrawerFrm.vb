' Shows one form drawer record for creating or editing, loading it from and saving it to the WCF
' service. The caller sets tlControl, _RecordId and _ParentId before the form loads, because Load
' runs InitializeControls and then BindDataRow. The details bar raises record-change and save
' events, and both feed back through _RecordId. A value of -1 means a new record. After a save,
' _RecordId holds the id the service returned.
Imports LORSAZO.Model
Imports LORSAZO.WCFReference
Public Class FormDrawerFrm
    ''' <summary>
    ''' The value -1 marks an unsaved record. BindDataRow, Save and Reset all rely on this.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer
    Public tlControl As TreeListCtl

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        LocalizeMe()

        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub


    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblName.SetRes("DrawerName", ":")
        lblParent.SetRes("Parent", ":")
        lblForm.SetRes("Form", ":")
    End Sub

    Private Sub InitializeControls()
        Try

            DetailsBarCtl1.CurrentTreeListControl = tlControl

            DetailsBarCtl1.LoadControl(_RecordId)

            rdoType.FillLookup(Common.LookupTypeEnum.FormDrawerTypeList, False, "", True)

            ' This default parent stays for new records. BindDataRow overwrites it when editing,
            ' since it runs after this on Load.
            qbParent.EditValue = _ParentId
            txtName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            ' When the id is -1, nothing is fetched and the title shows "[New]". When the service
            ' returns Nothing, the controls keep their current values.
            If _RecordId <> -1 Then
                Dim oRow As Utility.FormDrawer = Nothing
                Using oSvc As New WCFServiceProvider
                    oRow = oSvc.channel.FormDrawerRow(_RecordId)
                End Using
                If oRow IsNot Nothing Then
                    qbParent.EditValue = oRow.ParentId
                    ' This is set before the name boxes. Its change handler fills them from the
                    ' chosen form, and the next lines then replace that text with the stored
                    ' names.
                    qbFormId.EditValue = oRow.FormId
                    txtName.Text = oRow.DrawerName
                    txtNameSingular.Text = oRow.DrawerNameSingular
                    txtSortNo.EditValue = oRow.SortNo
                    rdoType.EditValue = oRow.TypeId
                    txtFormURL.Text = oRow.FormURL
                    txtSmallImageName.Text = oRow.SmallImageName
                    txtSmallImageColor.Text = oRow.SmallImageColor
                    chkIsActive.Checked = oRow.IsActive

                    DetailsBarCtl1.RecordInfo = oRow.RecordInfo
                    Me.Text = oRow.DrawerName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try

            If Not IsValidForm() Then
                Return False
            Else
                Dim oRow As New Utility.FormDrawer
                oRow.FormDrawerId = _RecordId
                oRow.DrawerName = txtName.Text
                oRow.DrawerNameSingular = txtNameSingular.Text
                oRow.FormId = qbFormId.EditValue
                oRow.ParentId = qbParent.EditValue
                oRow.TypeId = CInt(rdoType.EditValue)
                oRow.FormURL = txtFormURL.Text
                oRow.SortNo = CInt(txtSortNo.EditValue)
                oRow.SmallImageName = txtSmallImageName.Text
                oRow.SmallImageColor = txtSmallImageColor.Text
                oRow.IsActive = chkIsActive.Checked

                Using oSvc As New WCFServiceProvider
                    ' Keeping the returned id makes a second save of the same record send that id
                    ' instead of -1.
                    Me._RecordId = oSvc.channel.FormDrawerSave(oRow, PublicMdl.CurrentUser.UserId)
                End Using

                Return True
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
            ' Returning False sets e.Succeded to false, so Reset does not run on a failed save.
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' The name is the only required field. An empty name makes IsValidForm return False and
        ' stops the save.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function


    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    ''' <summary>
    ''' Save-and-new clears only the id, the name and the title, so the other fields carry over into
    ''' the next record.
    ''' </summary>
    Private Sub Reset()
        Me._RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub qbFormId_ValueChanged() Handles qbFormId.EditValueChanged
        txtName.Text = ""
        txtNameSingular.Text = ""
        ' The value -1 means no form is picked, so both names stay blank. Otherwise both names
        ' take the form's text.
        If qbFormId.EditValue <> -1 Then
            txtName.Text = qbFormId.QBText
            txtNameSingular.Text = qbFormId.QBText
        End If
    End Sub
End Class
