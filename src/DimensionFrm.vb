' Edits one dimension record and its tree of values, which are loaded from and saved to a WCF
' service. On load, InitializeControls prepares the editors. BindDataRow then either fetches the
' record named by _RecordId or binds the empty value list of a new object. Each added value gets a
' negative placeholder id from a shared counter, and children can only hang under values with a
' key above zero, so Save reloads the record afterwards. Deleting only flags and hides a value,
' and F1 reparents the focused value through DimensionValueFrm.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports DevExpress.XtraTreeList

Public Class DimensionFrm
    ''' <summary>
    ''' -1 marks an unsaved record. BindDataRow branches on it, and Save replaces it with the id the
    ''' service returns.
    ''' </summary>
    Public _RecordId As Int32 = -1
    Public _ParentId As Int32 = -1
    Dim obj as New FDimension
    Public lControl As ListCtl
    ''' <summary>
    ''' Holds the value behind the tree's focused node, set by RefreshFocusedRow. Add child, delete
    ''' and F1 act on it and do nothing while it is Nothing.
    ''' </summary>
    Dim FocusedRow As FDimensionValue
    ''' <summary>
    ''' Counts down from -2 by one per added value, so unsaved rows get -2, -3 and so on. These
    ''' never equal each other or the -1 used as a root's ParentId.
    ''' </summary>
    Dim DimensionValueId As Integer = -2

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

#Region "Screen Initializing"

    Private Sub LocalizeMe()
        'Localize Tab pages
        tabGeneral.SetRes("General", "")

        'Localize Labels
        lblDimensionName.SetRes("DimensionName", ":")
        chkIsActive.SetRes("Active", "")
        lblSortNo.SetRes("SortNo", ":")

        'Localize Grid Column
        colValue.SetRes("Value", "")
        colSortNo.SetRes("SortNo", "")
    End Sub

    Private Sub InitializeControls()
        Try
            ddlType.FillLookup(LookupTypeEnum.DimensionType, False, "", "", "LookupName")
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            colValueNo.SetColor(ThemeColorType.HeaderColor)
            trvValues.InitiateTreeList
            txtDimensionName.SetReqField
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            'Open Existing Record
            If Not _RecordId = -1 Then
                Using client As New WCFReference.WCFServiceProvider
                    obj = client.channel.DimensionRow(_RecordId)
                End Using
                ' When the service returns Nothing, the controls keep whatever they showed before.
                If Not obj is Nothing Then
                    txtDimensionName.Text = obj.DimensionName
                    chkIsActive.Checked = obj.IsActive
                    txtSortNo.EditValue = obj.SortNo
                    With trvValues
                        ' The tree builds its hierarchy from the flat list by matching each
                        ' ParentId to a DimensionValueId.
                        .KeyFieldName = "DimensionValueId"
                        .ParentFieldName = "ParentId"
                        .ImageIndexFieldName = "ImageIndex"
                        .DataSource = obj.DimensionValues
                    End With
                    trvValues.ExpandAll
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.DimensionName
                End If
            Else
                ' A new dimension's values go in its own list, so the tree shows them to be named.
                trvValues.KeyFieldName = "DimensionValueId"
                trvValues.ParentFieldName = "ParentId"
                trvValues.DataSource = obj.DimensionValues
                Me.Text= Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

#End Region

#Region "Controller Methods"

    Private Function Save() As Boolean
        Try
            If not IsValidForm() Then Return False
            ' For a new record this sends -1 as the id.
            obj.DimensionId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.DimensionName = txtDimensionName.Text
            obj.IsActive = chkIsActive.Checked
            obj.SortNo = Me.txtSortNo.EditValue
            ' The list taken back from the tree still holds rows flagged IsDeleted, so the service
            ' receives those flags.
            obj.DimensionValues = trvValues.DataSource
            If not obj.DimensionValues Is Nothing Then
                For Each l As FDimensionValue In obj.DimensionValues
                    ' New and existing values alike are stamped with the current company.
                    l.CompanyId = CurrentUser.CurrentCompany.CompanyId
                Next
            End If
            Using client as New WCFReference.WCFServiceProvider
                ' Storing the returned id here makes the following BindDataRow load the saved
                ' record rather than the new-record branch.
                _RecordId = client.channel.DimensionSave(obj,CurrentUser.UserId)
            End Using
            ' Reloaded so the values carry their saved keys instead of the negative placeholders.
            BindDataRow
            Return True
        Catch ex As Exception
            ex.Show("")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' An empty name is the only rule checked before saving.
        If txtDimensionName.Text = "" Then err.SetError(txtDimensionName, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

#End Region

#Region "Form Events"

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeControls
        BindDataRow
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only when the save succeeded and save-and-new was asked for.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        'Reset Header
        _RecordId = -1
        ' A fresh object gives the tree a new empty list. DimensionValueId is not reset, so
        ' placeholders keep counting down from where they stopped.
        obj = New FDimension
        trvValues.DataSource = obj.DimensionValues
        txtDimensionName.Text = ""
        chkIsActive.Checked = True
        txtSortNo.EditValue = 0
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub BindObjItems()
        trvValues.RefreshDataSource
    End Sub

    Private Sub btnAddParent_Click(sender As Object, e As EventArgs) Handles btnAddParent.Click
        Dim obDetail As New FDimensionValue
        With obDetail
            ' ParentId -1 makes this a root node.
            .DimensionValueId = DimensionValueId
            .ParentId = -1
            .IsActive = True
            .ImageIndex = 0
            .SortNo = 0
        End With
        obj.DimensionValues.Add(obDetail)
        DimensionValueId -= 1
        trvValues.RefreshDataSource
    End Sub

    Private Sub btnAddChild_Click(sender As Object, e As EventArgs) Handles btnAddChild.Click
        If FocusedRow Is Nothing Then Return
        ' For example, a value added in this session has id -2, so adding a child under it shows
        ' the warning. Once Save reloads it with a key above zero, adding a child is allowed.
        If FocusedRow.DimensionValueId <= 0 Then
            XtraMessageBox.Show(Res.GetRes("RootValuesShouldBeSaved", "") ,MyBase.ProductName,MessageBoxButtons.OK,MessageBoxIcon.Warning)
            Return
        End If
        Dim obDetail As New FDimensionValue
        With obDetail
            .DimensionValueId = DimensionValueId
            .ParentId = FocusedRow.DimensionValueId
            .IsActive = True
            .ImageIndex = 0
            .SortNo = 0
        End With
        obj.DimensionValues.Add(obDetail)
        DimensionValueId -= 1
        trvValues.RefreshDataSource
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If FocusedRow Is Nothing Then Return
        ' Deletion is soft: the row stays in the list and its node is only hidden.
        FocusedRow.IsDeleted = True
        trvValues.FocusedNode.Visible = False
        trvValues.RefreshDataSource
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            ' The id stored in the focused node is matched against the list. If reading the node
            ' fails, the error is shown and FocusedRow keeps its previous value.
            FocusedRow =  obj.DimensionValues.FirstOrDefault(function (x) x.DimensionValueId = CInt(trvValues.FocusedNode.GetValue("DimensionValueId")))
        Catch ex As Exception
            ex.Show("")
        End Try
    End Sub

    Private Sub trvValues_FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs) Handles trvValues.FocusedNodeChanged
       RefreshFocusedRow 
    End Sub

    'Select Value
    Private Sub trvValues_KeyDown(sender As Object, e As KeyEventArgs) Handles trvValues.KeyDown
        If e.KeyCode = Keys.F1 Then
            If FocusedRow is Nothing Then Return
            Dim frm As New DimensionValueFrm
            With frm
                ' An unsaved dimension passes -1 here.
                .DimensionId = _RecordId
                .AllowAnySelect = True
                If Not frm.ShowDialog = DialogResult.OK Then Return
                ' Picking the focused value itself or one of its descendants is ignored so a value
                ' never becomes its own ancestor.
                Dim Parent = obj.DimensionValues.FirstOrDefault(Function(x) x.DimensionValueId = frm.SelectedValue)
                ' The loop walks up from the chosen value through ParentId links. For example,
                ' with focused value 5 and chosen 9 whose parent is 5, the walk stops at 5 and
                ' nothing changes. Choosing root 3 walks to ParentId -1, finds no match and ends
                ' at Nothing, so 3 becomes the new parent.
                Do Until Parent Is Nothing OrElse Parent.DimensionValueId = FocusedRow.DimensionValueId
                    Parent = obj.DimensionValues.FirstOrDefault(Function(x) x.DimensionValueId = Parent.ParentId)
                Loop
                If Parent Is Nothing Then
                    FocusedRow.ParentId = frm.SelectedValue
                    trvValues.RefreshDataSource
                End If
            End With
        End If
    End Sub

#End Region    

End Class
