Imports LORSAZO.Model.Common
Imports DevExpress.XtraTreeList

''' <summary>
''' The tree list of one ListType (rows that name their parent by a Parent...Id member): New and
''' open on double-click through ListHelper.OpenDetailsForm, delete and restore, refresh and export.
''' As a quick browse it returns the chosen node through QBrowseSelected.
''' </summary>
Public Class TreeListCtl

#Region "Properties"

    ''' <summary>
    ''' Names the list to read and, through its name, the permissions that LoadListControl checks.
    ''' </summary>
    Public Property _ListType As ListType = ListType.enuNone
    ''' <summary>
    ''' The key and the naming text of a row. Left empty, they are taken from the rows' type.
    ''' </summary>
    Public Property _ValueMember As String = ""
    Public Property _DisplayMember As String = ""
    ''' <summary>
    ''' -1 lists the current company.
    ''' </summary>
    Public Property _CompanyId As Integer = -1
    ''' <summary>
    ''' As a quick browse, the control shows Select and hides Delete, and double-click or Enter
    ''' returns the node instead of opening it.
    ''' </summary>
    Public Property _QuickBrowse As Boolean = False
    Public Property Param1 As Integer = -1

    ''' <summary>
    ''' Raised by SelectRecord with a single result for the focused node.
    ''' </summary>
    Public Event QBrowseSelected(lst As List(Of QBrowseResult))
    ''' <summary>
    ''' Raised only with Cancel, when Escape is pressed in a quick browse.
    ''' </summary>
    Public Event DialogResultChanged(dlg As DialogResult)

    ''' <summary>
    ''' The class of the listed rows; the columns are rebuilt only when it changes.
    ''' </summary>
    Private RowType As Type
    ''' <summary>
    ''' Ids of the listed rows that are deleted, rebuilt on each BindData; they decide whether
    ''' Delete or Restore is enabled and are passed on when a record opens.
    ''' </summary>
    Private ReadOnly DeletedIds As New HashSet(Of Integer)
    ''' <summary>
    ''' Stops the with-deleted checkbox from reading data before LoadListControl has run; it is
    ''' cleared in Finally, so even a failed load lets the checkbox work.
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
        btnExpandAll.SetRes("ExpandAll")
        btnCollapseAll.SetRes("CollapseAll")
        chkWithDeleted.SetRes("WithDeleted")
    End Sub

    ''' <summary>
    ''' Sets the buttons by the user's permissions on the list; BindData then reads the rows.
    ''' </summary>
    Public Sub LoadListControl()
        Try
            If DesignMode Then Exit Sub
            Dim ListName As String = _ListType.ToString
            btnSelect.Visible = _QuickBrowse
            ' Each permission is the list's name plus a suffix, so for a list type X the check is
            ' X_New.
            btnNew.Visible = UserPermissions.HasPermission(CurrentUser, ListName & "_New")
            btnDelete.Visible = Not _QuickBrowse AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_Delete")
            ' Only users who may delete can choose to show deleted rows.
            chkWithDeleted.Visible = btnDelete.Visible
            btnExport.Visible = UserPermissions.HasPermission(CurrentUser, ListName & "_Export")
        Catch ex As Exception
            SMessage.Show(ex, "")
        Finally
            IsLoading = False
        End Try
    End Sub

#End Region

#Region "Data"

    Private Function GetListArgs() As ListArgs
        ' Any _CompanyId of 0 or less falls back to the current company.
        Return New ListArgs With {.ListType = _ListType, .CompanyId = If(_CompanyId > 0, _CompanyId, CurrentUser.CurrentCompany.CompanyId),
            .WithDeleted = chkWithDeleted.Checked, .Param1 = Param1}
    End Function

    ''' <summary>
    ''' Reads the rows again and keeps the focused record focused when it is still listed.
    ''' </summary>
    Public Sub BindData()
        Try
            If DesignMode Then Exit Sub
            ' The key is read before the data source changes, while the old node is still focused.
            Dim FocusedId As Integer = FocusedRecordId()
            Dim e As ListArgs = GetListArgs()
            Dim Data As IEnumerable(Of Object) = ListHelper.GetListData(e)
            Dim Rows As List(Of Object) = If(Data Is Nothing, New List(Of Object), Data.ToList())
            ' The first row's class sets the columns; an empty result keeps the previous columns
            ' and key member.
            If Rows.Count > 0 Then SetRowType(Rows(0).GetType())

            DeletedIds.Clear()
            ' The deleted set needs the key member, which SetRowType fills when the host left it
            ' empty.
            If e.WithDeleted AndAlso RowType IsNot Nothing AndAlso _ValueMember <> "" Then
                ' Rows that the list without deleted records leaves out are the deleted ones.
                e.WithDeleted = False
                Dim Active As IEnumerable(Of Object) = ListHelper.GetListData(e)
                Dim ActiveIds As New HashSet(Of Integer)(If(Active, New List(Of Object)).Select(Function(r) RecordIdOf(r)))
                For Each r In Rows
                    If Not ActiveIds.Contains(RecordIdOf(r)) Then DeletedIds.Add(RecordIdOf(r))
                Next
            End If

            trvList.DataSource = Rows
            trvList.ExpandAll()
            ' The old key is looked for among the new nodes; if it is gone, the tree keeps its own
            ' focus.
            If FocusedId > 0 AndAlso trvList.FindNodeByKeyID(FocusedId) IsNot Nothing Then trvList.FocusedNode = trvList.FindNodeByKeyID(FocusedId)
            ' The buttons follow the deleted state of whichever node is focused now.
            SetButtons()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tree columns for a row class from ListHelper's column definitions.
    ''' </summary>
    Private Sub SetRowType(ByVal t As Type)
        If t Is RowType Then Exit Sub
        RowType = t
        ' Only empty members are filled from the row class, so values set by the host win.
        If String.IsNullOrEmpty(_ValueMember) Then _ValueMember = ListHelper.GetValueMember(t)
        If String.IsNullOrEmpty(_DisplayMember) Then _DisplayMember = ListHelper.GetDisplayMember(t)
        ' The parent key is the first property whose name starts with "Parent" and ends with "Id",
        ' such as ParentId; with none, ParentFieldName is left empty.
        Dim Parent = t.GetProperties().FirstOrDefault(Function(p) p.Name.StartsWith("Parent") AndAlso p.Name.EndsWith("Id"))
        trvList.KeyFieldName = _ValueMember
        trvList.ParentFieldName = If(Parent Is Nothing, "", Parent.Name)
        trvList.Columns.Clear()
        For Each c As ListGridColumn In ListHelper.GetListColumns(t, _ValueMember)
            ' Hidden definitions are skipped, and the rest take visible indexes 0, 1, 2 and on in
            ' the order ListHelper returns them.
            If Not c.IsVisible Then Continue For
            Dim col As New Columns.TreeListColumn With {.FieldName = c.FieldName, .Caption = c.FieldCaption, .Name = "col" & c.FieldName}
            trvList.Columns.Add(col)
            col.VisibleIndex = trvList.Columns.Count - 1
            If c.ColumnWidth > 0 Then col.Width = c.ColumnWidth
            If c.CustomFormat <> "" Then
                col.Format.FormatType = DevExpress.Utils.FormatType.Custom
                col.Format.FormatString = c.CustomFormat
            End If
        Next
    End Sub

    Private Function RecordIdOf(ByVal Row As Object) As Integer
        Dim v As Object = Row.GetType().GetProperty(_ValueMember).GetValue(Row)
        ' A null key reads as -1, the same as no record.
        Return If(v Is Nothing, -1, CInt(v))
    End Function

    ''' <summary>
    ''' The key of the focused node, or -1.
    ''' </summary>
    Public Function FocusedRecordId() As Integer
        If _ValueMember = "" OrElse trvList.FocusedNode Is Nothing Then Return -1
        Dim v As Object = trvList.FocusedNode.GetValue(_ValueMember)
        Return If(v Is Nothing, -1, CInt(v))
    End Function

    Public Function FocusedRecordText() As String
        If _DisplayMember = "" OrElse trvList.FocusedNode Is Nothing Then Return ""
        Return Convert.ToString(trvList.FocusedNode.GetValue(_DisplayMember))
    End Function

    Private Sub SetButtons()
        Dim IsDeleted As Boolean = DeletedIds.Contains(FocusedRecordId())
        ' Restore shows only where deletes are allowed and deleted rows are listed; just one of
        ' Delete and Restore is enabled, depending on the focused record's state.
        btnRestore.Visible = btnDelete.Visible AndAlso chkWithDeleted.Checked
        btnRestore.Enabled = IsDeleted
        btnDelete.Enabled = Not IsDeleted
    End Sub

#End Region

#Region "Actions"

    Private Sub OpenRecord(ByVal RecordId As Integer)
        Try
            Dim e As ListArgs = GetListArgs()
            e.SelectedRecordId = RecordId
            ' The details form is told whether the record is deleted, and the tree reloads only
            ' when the form returns OK.
            e.IsDeleted = DeletedIds.Contains(RecordId)
            e.TreeListControl = Me
            If ListHelper.OpenDetailsForm(e) = DialogResult.OK Then BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub DeleteOrRestoreRecord(ByVal IsDeleted As Boolean)
        Try
            Dim Id As Integer = FocusedRecordId()
            ' Nothing happens without a focused record, or when the record is already in the
            ' requested state, such as deleting a deleted record.
            If Id <= 0 OrElse DeletedIds.Contains(Id) = IsDeleted Then Exit Sub
            If ListHelper.DeleteOrRestoreRecord(_ListType, _ValueMember, Id.ToString, FocusedRecordText(), IsDeleted) Then BindData()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub SelectRecord()
        If FocusedRecordId() <= 0 Then Exit Sub
        RaiseEvent QBrowseSelected(New List(Of QBrowseResult) From {New QBrowseResult With {.QValue = FocusedRecordId(), .QText = FocusedRecordText()}})
    End Sub

#End Region

#Region "Events"

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        OpenRecord(-1)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteOrRestoreRecord(True)
    End Sub

    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        DeleteOrRestoreRecord(False)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        trvList.ExportToExcel()
    End Sub

    Private Sub btnExpandAll_Click(sender As Object, e As EventArgs) Handles btnExpandAll.Click
        trvList.ExpandAll()
    End Sub

    Private Sub btnCollapseAll_Click(sender As Object, e As EventArgs) Handles btnCollapseAll.Click
        trvList.CollapseAll()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectRecord()
    End Sub

    Private Sub trvList_DoubleClick(sender As Object, e As EventArgs) Handles trvList.DoubleClick
        If FocusedRecordId() <= 0 Then Exit Sub
        ' The id check also keeps a quick browse from returning an empty pick.
        If _QuickBrowse Then SelectRecord() Else OpenRecord(FocusedRecordId())
    End Sub

    Private Sub trvList_KeyDown(sender As Object, e As KeyEventArgs) Handles trvList.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                trvList_DoubleClick(sender, e)
                e.Handled = True
            Case Keys.Delete
                ' The Delete key follows the button's visibility, so a quick browse or a user
                ' without the permission cannot delete this way.
                If btnDelete.Visible Then DeleteOrRestoreRecord(True)
                e.Handled = True
            Case Keys.Escape
                If _QuickBrowse Then RaiseEvent DialogResultChanged(DialogResult.Cancel)
        End Select
    End Sub

    Private Sub trvList_FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs) Handles trvList.FocusedNodeChanged
        SetButtons()
    End Sub

    Private Sub chkWithDeleted_CheckedChanged(sender As Object, e As EventArgs) Handles chkWithDeleted.CheckedChanged
        ' Ignored while loading; after that, each toggle reads the rows again.
        If Not IsLoading Then BindData()
    End Sub

#End Region

End Class
