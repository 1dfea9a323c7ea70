' Edits one notification plan: its header fields and a grid of plan items. On load, the details
' bar and lookups are set up first, then the plan is fetched through the WCF service when
' _RecordId is not -1 and its fields and item list are bound to the controls. Saving rebuilds a
' NotfPlan from the controls, sends it to the service, and takes the returned id as the new
' _RecordId, which also keys the access control. Delete in the grid only flags an item IsDeleted,
' and the custom row filter hides flagged items.
Imports LORSAZO.Model.Utility
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Employee
Imports LORSAZO.PublicMdl
Imports LORSAZO.WCFReference

Public Class NotfPlanFrm
    ''' <summary>
    ''' -1 marks a new, unsaved plan; BindDataRow, Save and Reset all branch on or reset to this
    ''' value.
    ''' </summary>
    Public _RecordId As Integer = -1     'selected record id
    Public lControl As ListCtl
    Dim obj As New NotfPlan
    ''' <summary>
    ''' Item under the grid cursor, refreshed on focus change and on new-row init; KeyDown treats
    ''' Nothing here as an empty grid.
    ''' </summary>
    Dim FocusedRow As NotfPlanItem

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

#Region "Common Members"
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblPlanName.SetRes("PlanName", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' The details bar's SelectedRecordChanged event later feeds a chosen id back into
            ' BindDataRow.
            DetailsBarCtl1.LoadControl(_RecordId)
            ddlGraceId.FillLookup(LookupTypeEnum.GraceType, False, "", "", "LookupName")
            ddlValueType.FillLookup(LookupTypeEnum.TimeUnitType, False, "", "", "LookupName")

            ddlImageIndex.FillLookup(LookupTypeEnum.SystemImage, False, True, "", True, -1, -1, "")
            txtName.SetReqField()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Using channel As New WCFServiceProvider
                    obj = channel.channel.NotfPlanRow(_RecordId)
                End Using

                If Not obj Is Nothing Then
                    txtName.Text = obj.PlanName
                    chkIsActive.Checked = obj.IsActive
                    clrColor.EditValue = obj.Color
                    chkSendToReportingTo.Checked = obj.SendToReportingTo

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.PlanName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' This runs for both branches, so a new form binds the grid to the item list of the
            ' NotfPlan created with the form.
            grdItems.DataSource = obj.PlanItems
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False

            ' This local obj shadows the form field, so the plan is rebuilt entirely from the
            ' controls rather than from the loaded record.
            Dim obj As New NotfPlan
            ' When this is -1 the service returns the id to use afterwards.
            obj.PlanId = _RecordId
            obj.PlanName = txtName.Text
            obj.IsActive = chkIsActive.Checked
            ' The colour is stored as its ARGB integer.
            obj.Color = clrColor.Color.ToArgb
            obj.SendToReportingTo = chkSendToReportingTo.Checked
            ' The bound list is sent as is, so items flagged IsDeleted reach the service along
            ' with the rest.
            obj.PlanItems = grdItems.DataSource

            Using channel As New WCFServiceProvider
                _RecordId = channel.channel.NotfPlanSave(obj, PublicMdl.CurrentUser.UserId)
            End Using
            grdItems.DataSource = obj.PlanItems
            ' Access settings are saved only after the service returned an id, so a new plan's
            ' access rows get its real id.
            AccessCtl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only the name is required; an empty name shows an error on the field and makes Save
        ' return False.
        If txtName.Text = "" Then err.SetError(txtName, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

#End Region

#Region "Details"
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared for Save and New only after a successful save, so a failed save
        ' keeps the user's input.
        If e.Succeded And e.SaveAndNew Then Me.Reset()
    End Sub
    Private Sub Reset()
        ' With the id back at -1, the next Save sends a new plan.
        _RecordId = -1
        txtName.Text = ""
        txtName.Text = ""
        AccessCtl1.RefId = -1

        Me.Text = Res.GetRes("[New]", "")
    End Sub

#End Region

#Region "New Grid"


    Private Sub BindObjItems()
        ' Refreshing re-runs CustomRowFilter, so newly flagged items disappear from view.
        grdView.RefreshData()
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
        'hide deleted items
        Dim cItem As NotfPlanItem = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not cItem Is Nothing Then

            ' Rows not flagged keep the grid's normal filtering because Handled stays False.
            If cItem.IsDeleted = True Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub
    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If IsNothing(FocusedRow) Then
                ' On an empty grid any key first adds a blank item to the bound list so there is a
                ' row to act on; the cast needs the DataSource to be a BindingList(Of
                ' NotfPlanItem).
                CType(grdItems.DataSource, System.ComponentModel.BindingList(Of NotfPlanItem)).Add(New NotfPlanItem)
                RefreshFocusedRow()
            End If
            If FocusedRow IsNot Nothing Then
                If e.KeyCode = Keys.Delete Then
                    ' The item stays in the list and is hidden by CustomRowFilter.
                    FocusedRow.IsDeleted = True
                    BindObjItems()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


#End Region

End Class
