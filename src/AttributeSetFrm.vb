' Creates or edits a single attribute set through a WCF service. On load, the form connects the
' details bar to the list control, then reads the record if an id is set. Saving validates the
' name and sends it with the current company and user. It then keeps the returned id and saves the
' associations under that id. _RecordId of -1 marks an unsaved record and is changed by loading,
' navigation, saving and reset.
Imports LORSAZO.Model.Inventory
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Public Class AttributeSetFrm
    ''' <summary>
    ''' -1 means a new, unsaved record; BindDataRow, Save and Reset all rely on this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblAttributeSetName.SetRes("AttributeSetName", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The list control is assigned before LoadControl, which receives the current id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try

            If _RecordId <> -1 Then
                Dim oReader As AttributeSet
                Using channel = New WCFReference.WCFServiceProvider()
                    oReader = channel.channel.AttributeSetRow(_RecordId)
                End Using
                ' If the service returns Nothing, the fields keep their previous values, but the
                ' associations below still reload.
                If oReader IsNot Nothing Then
                    txtName.Text = oReader.AttributeSetName
                    DetailsBarCtl1.RecordInfo = oReader.RecordInfo
                    Me.Text = oReader.AttributeSetName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
            ' Runs for both new and existing records, so with -1 the association control is loaded
            ' for a new record.
            AssociateCtrl1.LoadData(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try

            If (IsValidForm() = False) Then Return False
            Dim oAttributeSet As New AttributeSet
            oAttributeSet.AttributeSetId = _RecordId
            oAttributeSet.AttributeSetName = txtName.Text
            oAttributeSet.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Using channel = New WCFReference.WCFServiceProvider()
                ' The returned id replaces _RecordId, so a new record's -1 becomes the saved id
                ' before the associations are saved with it.
                _RecordId = channel.channel.AttributeSetSave(oAttributeSet, CurrentUser.UserId)
            End Using
            AssociateCtrl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try

    End Function

    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()

        ' Only an empty name fails; a name of spaces passes.
        If txtName.Text = "" Then
            Me.err.SetError(txtName, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Reset runs only when the save succeeded and save-and-new was requested.
        e.Succeded() = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = Res.GetRes("[New]")
        AssociateCtrl1.LoadData(_RecordId)
    End Sub
End Class
