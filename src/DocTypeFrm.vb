' A Windows form that edits one document type record: a reference, a name and a module, plus its
' access settings. On load it fills the module lookup and wires the details bar, then BindDataRow
' reads the record through the WCF service when _RecordId is not -1. The details bar drives
' navigation and saving through its events. Save validates, sends the record, keeps the id the
' service returns, and then saves access data against that id.
Imports LORSAZO.Model.DMS
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

Public Class DocTypeFrm
    '------------------------------------------------------------------------------------------------------------------------------
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    '------------------------------------------------------------------------------------------------------------------------------
    '//Handling Tab direction RightToLeft, Best On Tab Container Code
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        ControlsExtensions.SetRTL(Me)
        ControlsExtensions.SetRTL(tabGeneral)
        ControlsExtensions.SetRTL(tabSecurity)
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabSecurity.SetRes("Security", "")
        lblReference.SetRes("Reference", ":")
        lblName.SetRes("Name", ":")
        lblModule.SetRes("Module", ":")
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub InitializeControls()
        Try
            ' Runs before BindDataRow on load, so the module lookup is filled before BindDataRow
            ' sets its EditValue.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            Call ddlModule.FillLookup(LookupTypeEnum.[Module], False, "", True, True, -1, -1, "")
            txtRefName.SetReqField()
            txtTypeName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim doc As DocType = Nothing

                Using service As New WCFServiceProvider()
                    doc = service.channel.DocTypeRow(_RecordId)
                End Using

                ' If no record comes back, the fields and caption keep their previous values.
                If Not doc Is Nothing Then
                    txtRefName.Text = doc.RefName
                    txtTypeName.Text = doc.TypeName
                    ddlModule.EditValue = doc.ModuleId

                    DetailsBarCtl1.RecordInfo = doc.RecordInfo

                    Me.Text = doc.TypeName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If

            ' Set in both branches, so the access control always follows the current id, including
            ' -1 for a new record.
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try

            If Not IsValidForm() Then Return False


            Dim status As New DocType
            status.TypeId = _RecordId
            status.RefName = txtRefName.Text
            status.TypeName = txtTypeName.Text
            status.ModuleId = ddlModule.EditValue

            Using service As New WCFServiceProvider()
                ' The returned id replaces _RecordId, so a new record at -1 gets its real id
                ' before AccessCtl1.SaveData uses it.
                _RecordId = service.channel.DocTypeSave(status, CurrentUser.UserId)
            End Using

            AccessCtl1.SaveData(_RecordId)

            Save = True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Save = False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only an exactly empty string is flagged; text made only of spaces passes.
        If txtRefName.Text = "" Then err.SetError(txtRefName, Res.GetRes("RequiredField", ""))
        If txtTypeName.Text = "" Then err.SetError(txtTypeName, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function
    '--------------------------------------------------------------------------------------------------------------------------------    

    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset runs only after a successful save with SaveAndNew set; it clears the text boxes
        ' but leaves ddlModule at its last value.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtRefName.Text = ""
        txtTypeName.Text = ""

        AccessCtl1.RefId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub

End Class
