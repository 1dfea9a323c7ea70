Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The grid list of one ListType: its rows from ListHelper.GetListData with the list's filters
''' (period, active only, with deleted, company), New and open on double-click through
''' ListHelper.OpenDetailsForm, delete and restore, refresh, export and print. As a quick browse it
''' returns the chosen rows through QBrowseSelected.
''' </summary>
Public Class ListCtl

#Region "Properties"

    Public Property _ListType As ListType = ListType.enuNone
    Public Property _LookupTypeId As Integer = -1
    ''' <summary>
    ''' The key and the naming text of a row. Left empty, they are taken from the rows' type.
    ''' </summary>
    Public Property _ValueMember As String = ""
    Public Property _DisplayMember As String = ""
    ''' <summary>
    ''' -1 lists the current company.
    ''' </summary>
    Public Property _CompanyId As Integer = -1
    Public Property _ListRefTypeId As Integer = -1
    Public Property ListRefId As Integer = -1
    Public Property _WithPeriodFilter As Boolean = False
    Public Property FromDate As Date
    Public Property ToDate As Date
    Public Property _QuickBrowse As Boolean = False
    Public Property _ActiveOnly As Boolean = False
    Public Property _MultiSelectQBrowse As Boolean = False
    Public Property Param1 As Integer = -1
    Public Property Param2 As Integer = -1
    Public Property _FormIcon As Icon

    Public Event QBrowseSelected(lst As List(Of QBrowseResult))
    Public Event DialogResultChanged(dlg As DialogResult)

    ''' <summary>
    ''' The class of the rows shown; the columns are built for it.
    ''' </summary>
    Private RowType As Type
    ''' <summary>
    ''' Ids of the deleted rows shown with "With Deleted".
    ''' </summary>
    Private ReadOnly DeletedIds As New HashSet(Of Integer)
    ''' <summary>
    ''' True while LoadListControl sets the filters, so their change events do not reload the list.
    ''' </summary>
    Private IsLoading As Boolean = True

#End Region

#Region "Control"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        btnSelect.SetRes("Select")
        btnNew.SetRes("New")
        btnDelete.SetRes("Delete")
        btnRestore.SetRes("Restore")
        btnRefresh.SetRes("Refresh")
        btnExport.SetRes("ExportToExcel")
        btnPrint.SetRes("Print")
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        lblCompany.SetRes("Company", ":")
        chkActiveOnly.SetRes("ActiveOnly")
        chkWithDeleted.SetRes("WithDeleted")
    End Sub

    ''' <summary>
    ''' A lookup manager sets enuNone and a lookup type: that is the Lookup list of the type.
    ''' </summary>
    Private ReadOnly Property CurrentListType As ListType
        Get
            If _ListType = ListType.enuNone AndAlso _LookupTypeId > 0 Then Return ListType.Lookup
            Return _ListType
        End Get
    End Property

    ''' <summary>
    ''' Sets the buttons by the user's permissions on the list and the filters from the properties. The
    ''' properties must be set before; BindData then reads the rows.
    ''' </summary>
    Public Sub LoadListControl()
        Try
            If DesignMode Then Exit Sub
            IsLoading = True
            Dim ListName As String = CurrentListType.ToString
            btnSelect.Visible = _QuickBrowse
            btnNew.Visible = UserPermissions.HasPermission(CurrentUser, ListName & "_New")
            btnDelete.Visible = Not _QuickBrowse AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_Delete")
            chkWithDeleted.Visible = btnDelete.Visible
            btnExport.Visible = UserPermissions.HasPermission(CurrentUser, ListName & "_Export")
            chkActiveOnly.Checked = _ActiveOnly

            lblFrom.Visible = _WithPeriodFilter
            dtpFrom.Visible = _WithPeriodFilter
            lblTo.Visible = _WithPeriodFilter
            dtpTo.Visible = _WithPeriodFilter
            If _WithPeriodFilter Then
                ' With no period given the list shows the current year.
                If FromDate = Date.MinValue Then FromDate = New Date(Today.Year, 1, 1)
                If ToDate = Date.MinValue Then ToDate = New Date(Today.Year, 12, 31)
                dtpFrom.DateTime = FromDate
                dtpTo.DateTime = ToDate
            End If

            Dim Companies As List(Of CompanyMini) = CurrentUser.Companies
            ddlCompany.Properties.DataSource = Companies
            ddlCompany.Properties.ValueMember = "CompanyId"
            ddlCompany.Properties.DisplayMember = "CompanyName"
            ddlCompany.EditValue = If(_CompanyId > 0, _CompanyId, CurrentUser.CurrentCompany.CompanyId)
            lblCompany.Visible = Companies IsNot Nothing AndAlso Companies.Count > 1
            ddlCompany.Visible = lblCompany.Visible

            grdView.InitiateGridView()
            grdView.OptionsSelection.MultiSelect = Not _QuickBrowse OrElse _MultiSelectQBrowse
            grdView.OptionsSelection.MultiSelectMode = If(_QuickBrowse AndAlso _MultiSelectQBrowse, GridMultiSelectMode.CheckBoxRowSelect, GridMultiSelectMode.RowSelect)
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            IsLoading = False
        End Try
    End Sub

#End Region

#Region "Data"

    Private Function GetListArgs() As ListArgs
        Dim CompanyId As Integer = If(_CompanyId > 0, _CompanyId, CurrentUser.CurrentCompany.CompanyId)
        If ddlCompany.EditValue IsNot Nothing AndAlso IsNumeric(ddlCompany.EditValue) AndAlso CInt(ddlCompany.EditValue) > 0 Then CompanyId = CInt(ddlCompany.EditValue)
        Return New ListArgs With {.ListType = CurrentListType, .LookupTypeId = _LookupTypeId, .CompanyId = CompanyId,
            .WithDeleted = chkWithDeleted.Checked, .ActiveOnly = chkActiveOnly.Checked, .FromDate = FromDate, .ToDate = ToDate,
            .Param1 = Param1, .Param2 = Param2, .RefId = ListRefId, .RefTypeId = _ListRefTypeId}
    End Function

    ''' <summary>
    ''' Reads the rows again. KeepFocus keeps the focused record focused when it is still listed.
    ''' </summary>
    Public Sub BindData(ByVal KeepFocus As Boolean)
        Try
            If DesignMode Then Exit Sub
            Dim FocusedId As Integer = If(KeepFocus, FocusedRecordId(), -1)
            Dim e As ListArgs = GetListArgs()
            Dim Data As IEnumerable(Of Object) = ListHelper.GetListData(e)
            Dim Rows As List(Of Object) = If(Data Is Nothing, New List(Of Object), Data.ToList())
            If Rows.Count > 0 Then SetRowType(Rows(0).GetType())

            DeletedIds.Clear()
            If e.WithDeleted AndAlso RowType IsNot Nothing AndAlso _ValueMember <> "" Then
                Dim DeletedMember = RowType.GetProperty("IsDeleted")
                If DeletedMember IsNot Nothing AndAlso DeletedMember.PropertyType Is GetType(Boolean) Then
                    For Each r In Rows
                        If CBool(DeletedMember.GetValue(r)) Then DeletedIds.Add(RecordIdOf(r))
                    Next
                Else
                    ' Rows that the list without deleted records leaves out are the deleted ones.
                    e.WithDeleted = False
                    Dim Active As IEnumerable(Of Object) = ListHelper.GetListData(e)
                    Dim ActiveIds As New HashSet(Of Integer)(If(Active, New List(Of Object)).Select(Function(r) RecordIdOf(r)))
                    For Each r In Rows
                        If Not ActiveIds.Contains(RecordIdOf(r)) Then DeletedIds.Add(RecordIdOf(r))
                    Next
                End If
            End If

            grdList.DataSource = Rows
            If FocusedId > 0 Then SetFocusedRecord(FocusedId)
            ShowTotal()
            SetButtons()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid columns for a row class from ListHelper's column definitions.
    ''' </summary>
    Private Sub SetRowType(ByVal t As Type)
        If t Is RowType Then Exit Sub
        RowType = t
        If String.IsNullOrEmpty(_ValueMember) Then _ValueMember = ListHelper.GetValueMember(t)
        If String.IsNullOrEmpty(_DisplayMember) Then _DisplayMember = ListHelper.GetDisplayMember(t)
        grdView.Columns.Clear()
        For Each c As ListGridColumn In ListHelper.GetListColumns(t, _ValueMember)
            Dim col As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = c.FieldName, .Caption = c.FieldCaption, .Name = "col" & c.FieldName}
            grdView.Columns.Add(col)
            col.VisibleIndex = If(c.IsVisible, grdView.Columns.Count - 1, -1)
            If c.ColumnWidth > 0 Then col.Width = c.ColumnWidth
            col.OptionsColumn.FixedWidth = c.FixedWidth
            If c.CustomFormat <> "" Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                col.DisplayFormat.FormatString = c.CustomFormat
            End If
            If c.GroupBy Then col.GroupIndex = 0
            If c.ColColor <> 0 Then col.SetColor(c.ColColor)
        Next
    End Sub

    Private Function RecordIdOf(ByVal Row As Object) As Integer
        Dim v As Object = Row.GetType().GetProperty(_ValueMember).GetValue(Row)
        Return If(v Is Nothing, -1, CInt(v))
    End Function

    Private Function FocusedRecordId() As Integer
        If _ValueMember = "" OrElse Not grdView.IsDataRow(grdView.FocusedRowHandle) Then Return -1
        Dim v As Object = grdView.GetRowCellValue(grdView.FocusedRowHandle, _ValueMember)
        Return If(v Is Nothing, -1, CInt(v))
    End Function

    Private Sub SetFocusedRecord(ByVal RecordId As Integer)
        Dim RowHandle As Integer = grdView.LocateByValue(_ValueMember, RecordId)
        If RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then Exit Sub
        grdView.FocusedRowHandle = RowHandle
        grdView.ClearSelection()
        grdView.SelectRow(RowHandle)
    End Sub

    ''' <summary>
    ''' The ids of the selected rows, or of the focused row when none is selected.
    ''' </summary>
    Private Function SelectedRecordIds() As List(Of Integer)
        Dim Ids As New List(Of Integer)
        If _ValueMember = "" Then Return Ids
        Dim Selected As Integer() = grdView.GetSelectedRows()
        ' Outside the checked quick browse, a selection that leaves out the focused row is stale:
        ' the focused row alone counts.
        If (_QuickBrowse AndAlso _MultiSelectQBrowse) OrElse Selected.Contains(grdView.FocusedRowHandle) Then
            For Each RowHandle As Integer In Selected
                If grdView.IsDataRow(RowHandle) Then Ids.Add(CInt(grdView.GetRowCellValue(RowHandle, _ValueMember)))
            Next
        End If
        If Ids.Count = 0 AndAlso FocusedRecordId() > 0 Then Ids.Add(FocusedRecordId())
        Return Ids
    End Function

    Private Sub ShowTotal()
        lblRecords.Text = String.Format(Res.GetRes("XRecordsFound"), grdView.DataRowCount)
    End Sub

    ''' <summary>
    ''' Delete serves a listed record, Restore a deleted one (shown with "With Deleted").
    ''' </summary>
    Private Sub SetButtons()
        Dim IsDeleted As Boolean = DeletedIds.Contains(FocusedRecordId())
        btnRestore.Visible = btnDelete.Visible AndAlso chkWithDeleted.Checked
        btnRestore.Enabled = IsDeleted
        btnDelete.Enabled = Not IsDeleted
    End Sub

#End Region

#Region "Actions"

    ''' <summary>
    ''' Opens the record's details form joined to this list (-1 a new record).
    ''' </summary>
    Private Sub OpenRecord(ByVal RecordId As Integer)
        Try
            Dim e As ListArgs = GetListArgs()
            e.SelectedRecordId = RecordId
            e.IsDeleted = DeletedIds.Contains(RecordId)
            e.ListControl = Me
            If ListHelper.OpenDetailsForm(e) = DialogResult.OK Then BindData(True)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub DeleteOrRestoreRecords(ByVal IsDeleted As Boolean)
        Try
            ' Deleting skips rows already deleted; restoring skips rows that are not.
            Dim Ids As List(Of Integer) = SelectedRecordIds().Where(Function(id) DeletedIds.Contains(id) <> IsDeleted).ToList()
            If Ids.Count = 0 Then Exit Sub
            Dim Title As String = ""
            If Ids.Count = 1 AndAlso _DisplayMember <> "" Then
                Title = Convert.ToString(grdView.GetRowCellValue(grdView.LocateByValue(_ValueMember, Ids(0)), _DisplayMember))
            End If
            If ListHelper.DeleteOrRestoreRecord(CurrentListType, _ValueMember, String.Join(",", Ids), Title, IsDeleted, _LookupTypeId) Then BindData(True)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Quick browse: returns the chosen rows (checked ones with multi-select, else the focused one).
    ''' </summary>
    Private Sub SelectRecords()
        Dim lst As New List(Of QBrowseResult)
        For Each Id As Integer In SelectedRecordIds()
            Dim Text As String = ""
            If _DisplayMember <> "" Then Text = Convert.ToString(grdView.GetRowCellValue(grdView.LocateByValue(_ValueMember, Id), _DisplayMember))
            lst.Add(New QBrowseResult With {.QValue = Id, .QText = Text})
        Next
        If lst.Count > 0 Then RaiseEvent QBrowseSelected(lst)
    End Sub

#End Region

#Region "Events"

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        OpenRecord(-1)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteOrRestoreRecords(True)
    End Sub

    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        DeleteOrRestoreRecords(False)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData(True)
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        grdView.ExportToExcel()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ShowPrintPreviewCustom(grdList, If(ParentForm Is Nothing, CurrentListType.ToString, ParentForm.Text), "", PrintOrientation.Landscape)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectRecords()
    End Sub

    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick
        If FocusedRecordId() <= 0 Then Exit Sub
        If _QuickBrowse Then SelectRecords() Else OpenRecord(FocusedRecordId())
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                grdView_DoubleClick(sender, e)
                e.Handled = True
            Case Keys.Delete
                If btnDelete.Visible Then DeleteOrRestoreRecords(True)
                e.Handled = True
            Case Keys.Escape
                If _QuickBrowse Then RaiseEvent DialogResultChanged(DialogResult.Cancel)
        End Select
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        SetButtons()
    End Sub

    Private Sub grdView_RowCountChanged(sender As Object, e As EventArgs) Handles grdView.RowCountChanged
        ShowTotal()
    End Sub

    ''' <summary>
    ''' A changed filter reads the list again.
    ''' </summary>
    Private Sub Filter_Changed(sender As Object, e As EventArgs) Handles chkActiveOnly.CheckedChanged, chkWithDeleted.CheckedChanged,
        dtpFrom.EditValueChanged, dtpTo.EditValueChanged, ddlCompany.EditValueChanged
        If IsLoading Then Exit Sub
        If _WithPeriodFilter Then
            FromDate = dtpFrom.DateTime
            ToDate = dtpTo.DateTime
        End If
        BindData(True)
    End Sub

#End Region

End Class
