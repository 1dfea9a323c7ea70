' Edits one inventory attribute record. On load it attaches the details bar to the list control
' and fills the attribute-type choices. It then fetches the record by id through the WCF service
' and copies its fields into the editors and its lookup values into the grid. Changing the type
' refills the display-type dropdown and shows one settings tab. Saving checks the name, copies the
' editors back into obj, sends obj to the service and stores the returned id. Deleting a lookup
' row only flags it IsDeleted, and a row filter hides it.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Inventory
Imports LORSAZO.Model.Common

Public Class AttributeFrm
	''' <summary>
	''' A value of -1 means a new record: BindDataRow skips the service fetch, and Save sends -1 as
	''' AttributeId.
	''' </summary>
	Public _RecordId As Integer = -1
	Public lControl As ListCtl
	''' <summary>
	''' The grid's data source is this object's lstAttributeLookup, so whenever obj is replaced the
	''' grid must be rebound, as BindDataRow and Reset do.
	''' </summary>
	Private obj As New Model.Inventory.Attribute
	''' <summary>
	''' Kept in step with the grid focus by RefreshFocusedRow; it is Nothing when no row is focused.
	''' </summary>
	Private FocusedRow As Model.Inventory.AttributeLookup

	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		LocalizeMe()
		Me.SetRTL
		tabGeneral.SetRTL
		tabLookup.SetRTL
		tabNothing.SetRTL
		tabNumeric.SetRTL
		tabText.SetRTL
	End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
        Me.tabLookup.SetRes("Lookup", "")
        Me.tabNothing.SetRes("Nothing", "")
        Me.tabNumeric.SetRes("Numeric", "")
        Me.tabProperties.SetRes("Properties", "")
        Me.tabText.SetRes("Text", "")

        colValues.SetRes("Values", "")
        colSortNo.SetRes("SortNo", "")

        lblDisplay.SetRes("Display", ":")
        lblName.SetRes("Name", ":")
        lblLength.SetRes("Length", ":")
        lblMin.SetRes("Min", ":")
        lblMax.SetRes("Max", ":")
        lblDecimal.SetRes("DecimalPlaces", ":")

    End Sub


    ''' <summary>
    ''' Load runs this before BindDataRow, so the type choices exist before the record's type id is
    ''' assigned to rdoAttributeType.
    ''' </summary>
    Private Sub InitializeControls()
		Try
			Me.DetailsBarCtl1.CurrentListControl = Me.lControl
			Me.DetailsBarCtl1.LoadControl(Me._RecordId)
			rdoAttributeType.FillLookup(Model.Common.LookupTypeEnum.AttributeType, False, "", True)
			txtName.SetReqField()
		Catch ex As Exception
			SMessage.Show(ex, "")
		End Try
	End Sub

	Private Sub rdoAttributeType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoAttributeType.SelectedIndexChanged
		' Nothing or -1 means no type is chosen, and then neither the display list nor the tabs
		' are touched.
		If Not rdoAttributeType.EditValue Is Nothing _
			AndAlso CInt(rdoAttributeType.EditValue) <> -1 Then
			Dim AttributeTypeId As Integer = -1
			AttributeTypeId = CInt(rdoAttributeType.EditValue)
			' Only Text, TextOnly and Lookup pass their own id to filter the display-type list;
			' any other type, for example Numeric, passes -1.
			Select Case AttributeTypeId
				Case Model.Common.AttributeTypeEnum.Text, Model.Common.AttributeTypeEnum.TextOnly, Model.Common.AttributeTypeEnum.Lookup
				Case Else
					AttributeTypeId = -1
			End Select
			ddlAttributeDisplay.FillLookup(Model.Common.LookupTypeEnum.AttributeDisplayType, False, "", True, False, AttributeTypeId, -1, "")

			' All four type tabs are hidden, then one is shown; TextOnly and any unlisted type
			' fall through to tabNothing.
			Me.tabText.PageVisible = False
			Me.tabNumeric.PageVisible = False
			Me.tabLookup.PageVisible = False
			Me.tabNothing.PageVisible = False
			Select Case CInt(rdoAttributeType.EditValue)
				Case Model.Common.AttributeTypeEnum.Text
					Me.tabText.PageVisible = True
				Case Model.Common.AttributeTypeEnum.Numeric
					Me.tabNumeric.PageVisible = True
				Case Model.Common.AttributeTypeEnum.Lookup
					Me.tabLookup.PageVisible = True
				Case Else
					Me.tabNothing.PageVisible = True
			End Select

		End If

	End Sub

	Private Sub BindDataRow()
		Try
			' Only an existing record is fetched; a new one keeps the current obj and gets the
			' localized "[New]" title.
			If Not Me._RecordId = -1 Then
				Using servicep As New WCFReference.WCFServiceProvider
					Me.obj = servicep.channel.AttributeRow(Me._RecordId)
				End Using
				If Not Me.obj Is Nothing Then
					txtName.Text = Me.obj.AttributeName
					rdoAttributeType.EditValue = Me.obj.AttributeTypeId
					ddlAttributeDisplay.EditValue = Me.obj.AttributeDisplayId
					Me.txtDecimalPlaces.EditValue = Me.obj.DecimalPlaces
					Me.txtNumericMax.EditValue = Me.obj.NumberMax
					Me.txtNumericMin.EditValue = Me.obj.NumberMin
					Me.txtTextLength.EditValue = Me.obj.TextLength
					Me.DetailsBarCtl1.RecordInfo = Me.obj.RecordInfo
					Me.Text = Me.obj.AttributeName
				End If
			Else
				Me.Text = PublicMdl.Res.GetRes("[New]", "")
			End If
			' The grid is bound in both branches, so its edits go into obj's own lookup list,
			' which Save sends along with obj.
			grdLookups.DataSource = Me.obj.lstAttributeLookup
		Catch ex As Exception
			SMessage.Show(ex, "")
		End Try
	End Sub

	Private Function Save() As Boolean
		Try
			If Not IsValidForm() Then Return False

			' The id the service returns replaces _RecordId, and later saves send that id as
			' AttributeId.
			Me.obj.AttributeId = Me._RecordId
			Me.obj.AttributeName = txtName.Text
			Me.obj.AttributeTypeId = CInt(rdoAttributeType.EditValue)
			Me.obj.AttributeDisplayId = CInt(ddlAttributeDisplay.EditValue)
			' All four numeric settings are copied whatever the type, including values from tabs
			' hidden for this type.
			Me.obj.DecimalPlaces = CInt(Me.txtDecimalPlaces.EditValue)
			Me.obj.NumberMax = CInt(Me.txtNumericMax.EditValue)
			Me.obj.NumberMin = CInt(Me.txtNumericMin.EditValue)
			Me.obj.TextLength = CInt(Me.txtTextLength.EditValue)
			Me.obj.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId

			Using servicep As New WCFReference.WCFServiceProvider
				Me._RecordId = servicep.channel.AttributeSave(Me.obj, PublicMdl.CurrentUser.UserId)
			End Using
			Return True
		Catch ex As Exception
			SMessage.Show(ex, "")
			Return False
		End Try
	End Function

	Private Function IsValidForm() As Boolean
		' Marks from an earlier attempt are cleared first; otherwise they would keep HasErrors
		' true after the name is filled.
		err.ClearErrors()

		If txtName.Text = "" Then
			err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField", ""))
		End If
		Return Not (err.HasErrors)
	End Function

	Private Sub DetailsFrm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
		InitializeControls()
		BindDataRow()
	End Sub

	Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
		_RecordId = RecordId
		BindDataRow()
	End Sub

	Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
		e.Succeded = Save()
		' The form is cleared for a new record only after a successful save; a failed save leaves
		' everything as it was.
		If e.Succeded And e.SaveAndNew Then Reset()

	End Sub

	''' <summary>
	''' Only the id, name, title and obj are reset. The other fields keep their previous values.
	''' </summary>
	Private Sub Reset()
		_RecordId = -1
		Me.obj = New Model.Inventory.Attribute
		' Rebinding points the grid at the new object's list; otherwise lookup edits would still
		' go into the saved object's list.
		grdLookups.DataSource = Me.obj.lstAttributeLookup
		txtName.Text = ""
		Me.Text = PublicMdl.Res.GetRes("[New]", "")
	End Sub

	Private Sub BindObjItems()
		grdView.RefreshData()
	End Sub

	Private Sub grdView_CustomRowFilter(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdView.CustomRowFilter
		' The row is read from the list source, so the IsDeleted test sees the underlying
		' AttributeLookup.
		Dim Item As AttributeLookup = CType(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), AttributeLookup)

		' Flagged rows stay in the list but are hidden, and Handled makes the grid accept this
		' decision.
		If Not Item Is Nothing AndAlso Item.IsDeleted Then
			e.Visible = False
			e.Handled = True
		End If
	End Sub
	Private Sub grdView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
		' New rows start with HasChanged set, just like rows edited through CellValueChanged.
		grdView.SetRowCellValue(e.RowHandle, "HasChanged", True)
		RefreshFocusedRow()
	End Sub

	Private Sub grdView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
		RefreshFocusedRow()
	End Sub

	Private Sub RefreshFocusedRow()
		Try
			FocusedRow = CType(grdView.GetRow(grdView.FocusedRowHandle), AttributeLookup)
		Catch ex As Exception
			SMessage.Show(ex, "")
		End Try
	End Sub

	Private Sub grdView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdView.KeyDown
		Try
			' On an empty grid, any key first appends a blank AttributeLookup to the bound
			' BindingList and then re-reads the focused row.
			If IsNothing(FocusedRow) Then
				CType(grdLookups.DataSource, System.ComponentModel.BindingList(Of AttributeLookup)).Add(New AttributeLookup)
				RefreshFocusedRow()
			End If
			' Delete only sets the flag; RefreshData reruns CustomRowFilter, which then hides the
			' row.
			If Not FocusedRow Is Nothing AndAlso e.KeyCode = Keys.Delete Then
				Me.FocusedRow.IsDeleted = True
				BindObjItems()
			End If
		Catch ex As Exception
			SMessage.Show(ex, "")
		End Try
	End Sub

	Private Sub grdView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdView.CellValueChanged
		' The flag goes on the focused row, which is taken to be the row being edited.
		If Not FocusedRow Is Nothing Then FocusedRow.HasChanged = True
	End Sub
End Class
