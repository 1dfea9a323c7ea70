' Edits a single contract template: its name, its file name and the contract types it applies to.
' On load, the form sets up the details bar and fills the contract-type grid. If _RecordId is not
' -1, it then reads the record through the WCF service. The details bar drives both navigation and
' saving: choosing another record rebinds the fields, and saving validates the form before sending
' a freshly built object.
Imports LORSAZO.Model.HR
Imports DevExpress.XtraEditors

Public Class ContractTemplateFrm
    Inherits XtraForm
    ''' <summary>
    ''' -1 marks a new, unsaved record. BindDataRow, Save and Reset all rely on this value, and Save
    ''' replaces it with the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Holds the last record loaded by BindDataRow; Save builds its own local object instead.
    ''' </summary>
    Dim obj As ContractTemplate = Nothing
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblTemplateName.SetRes("TemplateName", ":")
        lblFileName.SetRes("FileName", ":")
        btnDesign.SetRes("Design", "")


    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()
            txtFileName.SetReqField()


            grdContractType.DataSource = Lookups.GetLookupDataList(Model.Common.LookupTypeEnum.ContractType, False, "", True, -1, -1, "")

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using Proxy As New WCFReference.WCFServiceProvider
                    obj = Proxy.channel.ContractTemplateRow(_RecordId)
                End Using




                DetailsBarCtl1.RecordInfo = obj.RecordInfo

                txtName.Text = obj.TemplateName
                txtFileName.Text = obj.FileName
                grdvContractType.SetSelectedIds("LookupId", obj.ContractTypeIds)
                Me.Text = obj.TemplateName
            Else
                Me.Text = Res.GetRes("[New]", "")
                Exit Sub
            End If



        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            Dim obj As New ContractTemplate

            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            ' A new template is sent with -1. Storing the returned id means a second save updates
            ' the same record.
            obj.TemplateId = _RecordId
            obj.TemplateName = txtName.Text

            obj.FileName = txtFileName.Text

            obj.ContractTypeIds = grdvContractType.GetSelectedIds("LookupId")

            Using Proxy As New WCFReference.WCFServiceProvider

                _RecordId = Proxy.channel.ContractTemplateSave(obj, CurrentUser.UserId)

            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean

        ' Both fields are checked before returning, so every empty one is flagged at once.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))
        If txtFileName.Text = "" Then err.SetError(txtFileName, Res.GetRes("RequiredField", ""))

        Return Not err.HasErrors


    End Function
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid has to be filled first so that BindDataRow has rows to mark as selected.
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Me.Save
        ' Runs only after a successful save with SaveAndNew set, which puts the form back in
        ' new-record state.
        If e.Succeded And e.SaveAndNew Then Reset()

    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtFileName.Text = ""
        ' Reloading the data source also drops the previously selected contract types.
        grdContractType.DataSource = Lookups.GetLookupDataList(Model.Common.LookupTypeEnum.ContractType, False, "", True, -1, -1, "")
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnDesign_Click(sender As Object, e As EventArgs) Handles btnDesign.Click
        ' Uses whatever is typed in the box, even if it has not been saved yet.
        FReport.Designer(txtFileName.Text, "")
    End Sub
End Class
