' Edits one log table record (table name, parent, module, enabled flag and key column name)
' against a WCF service. On load the controls are prepared first and the record is bound second.
' When _RecordId is -1, a new object is created in place of fetching one. The details bar drives
' the rest: picking another record rebinds the form, and its Save event validates the form, copies
' the controls into the shared obj and stores the id the service returns.
Imports LORSAZO.Model.Common

Public Class LogTableFrm
    ''' <summary>
    ''' -1 marks an unsaved record, and BindDataRow, Save and Reset all rely on that marker.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public _ParentId As Integer
    Public tlControl As TreeListCtl
    ''' <summary>
    ''' Save writes only the edited fields into this object, so any other values it holds are sent
    ''' back as they were loaded.
    ''' </summary>
    Dim obj As Model.Common.LogTable = Nothing
#Region "Form Functions"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        tabGeneral.SetRTL()

    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblParent.SetRes("Parent", ":")

    End Sub
    Private Sub InitializeControls()
        Try
            'load data
            ddlModule.FillLookup(LookupTypeEnum.Modules, False, "", True, True, -1, -1, "")

            DetailsBarCtl1.CurrentTreeListControl = tlControl
            ' The bar must know the tree list before it loads, since it is handed the current id
            ' here.
            DetailsBarCtl1.LoadControl(_RecordId)
            'Parent
            qbParent.EditValue = _ParentId

            'set control attributes

            txtTableName.SetReqField()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using p As New WCFReference.WCFServiceProvider
                    obj = p.channel.LogTableRow(_RecordId)
                End Using
                'Data to Form
                If Not IsNothing(obj) Then
                    txtTableName.Text = obj.TableName
                    qbParent.EditValue = obj.ParentId
                    ddlModule.EditValue = obj.ModuleId
                    chkEnabled.Checked = obj.Enabled
                    txtPKColumnName.Text = obj.PKColumnName
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo

                    Me.Text = obj.TableName
                End If
            Else
                obj = New Model.Common.LogTable
                Me.Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False

            'Set Values
            obj.LogTableId = _RecordId
            obj.TableName = txtTableName.Text
            obj.ModuleId = ddlModule.EditValue
            obj.ParentId = qbParent.EditValue
            obj.PKColumnName = txtPKColumnName.Text
            obj.Enabled = chkEnabled.Checked

            'Save
            Using p As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so after the first save of a new record the
                ' form refers to the stored one.
                _RecordId = p.channel.LogTableSave(obj, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        ' Errors from an earlier attempt are cleared, so only the current check decides the
        ' result.
        err.ClearErrors()
        If txtTableName.Text = "" Then err.SetError(txtTableName, Res.GetRes("RequiredField", ""))

        Return Not (err.HasErrors)
    End Function
#End Region
#Region "Form Events"
    Private Sub DetailsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        ' BindDataRow runs after InitializeControls so a loaded record's ParentId overrides the
        ' _ParentId default.
        BindDataRow()
    End Sub
    Private Sub DetailsBarCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset keeps obj and the other controls' values, but Save copies _RecordId (now -1) into
        ' LogTableId, so the next save is treated as a new record.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtTableName.Text = ""

        Me.Text = Res.GetRes("[New]", "")
    End Sub
#End Region

End Class
