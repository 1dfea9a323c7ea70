Imports System.Linq
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit.API.Word
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports DevExpress.XtraVerticalGrid
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFInterface
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Common.LookTables
Imports LORSAZO.FR
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Public Class AdhocFrm
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Dim obj As New Adhoc 'Class object that is used to get/set data in database
    Dim FocusedRowParam As AdhocParameter
    Dim FocusedRowColumn As AdhocColumn
    Dim FocusedRowLabel As AdhocLabel
    ''' <summary>
    ''' The Sub New functon
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
        tabSecurity.SetRTL()
    End Sub

    ''' <summary>
    ''' List of all fields that will be used in localization
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        tabSecurity.SetRes("Security", "")
        lblDescription.SetRes("Description", ":")
        lblModule.SetRes("Module", ":")
        lblName.SetRes("Name", ":")
    End Sub
    ''' <summary>
    ''' Prepare the grid views, fill the lookups and mark the required fields
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeControls()
        Try
            ControlsExtensions.InitiateGridView(grdvColumns, -1)
            ControlsExtensions.InitiateGridView(grdvLabel, -1)
            ControlsExtensions.InitiateGridView(grdvParameters, -1)
            'Set list control so user can move from one record to another. Also pass record id that will be loaded
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.ListName = "coAdhoc"
            DetailsBarCtl1.LoadControl(_RecordId)
            'Fill all lookups used in this form
            LookupsControlsExtensions.FillLookup(ddlModule, LookupTypeEnum.AdhocModule, False, "", True, True, -1, -1, "")
            LookupsControlsExtensions.FillLookup(ddlParameterInput, LookupTypeEnum.ParameterInput, False, "", "", "LookupName")
            LookupsControlsExtensions.FillLookup(ddlAlignmentType, LookupTypeEnum.AlignmentType, False, "", "", "LookupName")
            LookupsControlsExtensions.FillLookup(ddlSummaryType, LookupTypeEnum.SummaryType, False, "", "", "LookupName")
            LookupsControlsExtensions.FillLookup(rdoOrientation, LookupTypeEnum.PageOrientation, False, "", True)
            LookupsControlsExtensions.FillLookup(ddlScheduleJobId, LookupTypeEnum.ScheduleJobs, False, "", True, True, -1, -1, "")

            ControlsExtensions.SetReqField(txtName) 'These fields are required in database, so it is user friendly to show user which field is required
            If Not CurrentUser.IsAdmin Then
                'If not admin user, no one need to use this table,stored proc or view
                tabSQLStatement.PageVisible = False
                tabParameters.PageVisible = False
                chkIsActive.Visible = False
            End If
            If Reg.Get("AdhocSQLTab", "0") = "1" And tabSQLStatement.PageVisible Then
                tabAll.SelectedTabPage = tabSQLStatement
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Move data from object to controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                'Get row from database
                Using ch As New WCFServiceProvider()
                    obj = ch.channel.AdhocRow(_RecordId)
                End Using
                'Move data from class to controls
                If Not obj Is Nothing Then
                    txtName.Text = obj.AdhocName
                    txtDescription.Text = obj.Description
                    txtSQLStatement.SQLText = obj.SQLStatement
                    ddlModule.EditValue = obj.ModuleId
                    txtGroup.Text = obj.GroupName
                    txtRowHeight.EditValue = obj.RowHeight
                    chkGroupByCount.Checked = obj.GroupByCount
                    rdoOrientation.EditValue = obj.OrientationId

                    txtSortNo.Value = obj.SortNo
                    txtPageHeaderHeight.Value = obj.PageHeaderHeight
                    txtLogoHeight.Value = obj.LogoHeight
                    txtLogoWidth.Value = obj.LogoWidth
                    txtMarginBottom.Value = obj.MarginBottom
                    txtMarginLeft.Value = obj.MarginLeft
                    txtMarginRight.Value = obj.MarginRight
                    txtMarginTop.Value = obj.MarginTop
                    chkWebEnabled.Checked = obj.WebEnabled
                    txtFReportName.Text = obj.FReportName
                    chkIsActive.Checked = obj.IsActive
                    chkIsScheduled.Checked = obj.IsScheduled
                    ddlScheduleJobId.EditValue = obj.ScheduleJobId
                    chkColumnAutoWidth.Checked = obj.ColumnAutoWidth
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo 'Display date for last create and update
                    Me.Text = obj.AdhocName
                End If
            Else
                'New record will only be initiated and form will default values if needed
                obj = New Adhoc()
                Me.Text = Res.GetRes("[New]", "") 'Set caption to New only if RefId =-1 
            End If
            grdColumns.DataSource = obj.Columns
            grdParameters.DataSource = obj.Parameters
            grdLabels.DataSource = obj.Labels
            AccessCtl1.RefId = _RecordId 'Get the list of users and groups who has access to this record
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' Save new or edited record
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns></returns>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            obj.AdhocId = _RecordId  'in case it is new record, RefId is -1. If it is not new, RefId will have record id
            'Move data from controls to object
            obj.AdhocName = txtName.Text
            obj.Description = txtDescription.Text
            obj.SQLStatement = txtSQLStatement.SQLText
            obj.ModuleId = CInt(ddlModule.EditValue)
            obj.GroupName = txtGroup.Text
            obj.RowHeight = CInt(txtRowHeight.EditValue)
            obj.ColumnAutoWidth = chkColumnAutoWidth.Checked
            obj.GroupByCount = chkGroupByCount.Checked
            obj.OrientationId = CInt(rdoOrientation.EditValue)
            obj.SortNo = txtSortNo.Value
            obj.PageHeaderHeight = txtPageHeaderHeight.Value
            obj.LogoHeight = txtLogoHeight.Value
            obj.LogoWidth = txtLogoWidth.Value
            obj.MarginBottom = txtMarginBottom.Value
            obj.MarginLeft = txtMarginLeft.Value
            obj.MarginRight = txtMarginRight.Value
            obj.MarginTop = txtMarginTop.Value
            obj.FReportName = txtFReportName.Text
            obj.WebEnabled = chkWebEnabled.Checked
            obj.IsActive = chkIsActive.Checked
            obj.IsScheduled = chkIsScheduled.Checked
            obj.ScheduleJobId = ddlScheduleJobId.EditValueInt()
            obj.Parameters = grdParameters.DataSource
            obj.Columns = grdColumns.DataSource
            obj.Labels = grdLabels.DataSource

            Using ch As New WCFServiceProvider()
                'At this point obj is prepared and will be passed to WCF (Business layer)
                _RecordId = ch.channel.AdhocSave(obj, CurrentUser.UserId)
            End Using
            grdColumns.DataSource = obj.Columns
            grdParameters.DataSource = obj.Parameters
            grdLabels.DataSource = obj.Labels
            AccessCtl1.SaveData(_RecordId)
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Validate if form is ready to be saved into database
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns></returns>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function

    'The main form is loaded, now initialize controls and bind controls with data. Check out the content of this function
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    'Handle event when user chnaged record form list control, it will initialize form to new record id
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId 'We have new record Id, assign it to _RecordId then bind all data again
        BindDataRow()
    End Sub
    'It handles save in case user clicks on save button in DetailsBarCtl1
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    'Reset form from previous record to new record
    Private Sub Reset()
        _RecordId = -1
        obj = New Adhoc()
        grdColumns.DataSource = obj.Columns
        grdParameters.DataSource = obj.Parameters
        grdLabels.DataSource = obj.Labels
        txtName.Text = ""
        AccessCtl1.RefId = -1
        Me.Text = Res.GetRes("[New]", "") 'Set caption to New only if _RecordId =-1 
    End Sub




    Private Sub BindParameters()
        grdvParameters.RefreshData()
    End Sub

    Private Sub grdvParameter_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvParameters.CustomRowFilter
        'This filter is important to hide records that marked as isdeleted 
        Dim row As AdhocParameter = CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not row Is Nothing Then
            If row.IsDeleted = True Then
                e.Visible = False
                e.Handled = True
            End If
        End If 'If row is not nothing
    End Sub

    Private Sub grdvParameters_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvParameters.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdvParameters_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvParameters.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        'Me gets the current selected record in grid view
        FocusedRowParam = CType(grdvParameters.GetRow(grdvParameters.FocusedRowHandle), AdhocParameter)
    End Sub

    Private Sub grdvParameters_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdvParameters.KeyDown
        Try
            If IsNothing(FocusedRowParam) Then
                CType(grdParameters.DataSource, BindingList(Of AdhocParameter)).Add(New AdhocParameter())
                RefreshFocusedRow()
            End If
            If Not FocusedRowParam Is Nothing Then
                'When use press delete button then mark IsDeleted of the record is true
                If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                    FocusedRowParam.IsDeleted = True
                    BindParameters()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


    Private Sub BindColumns()
        grdvColumns.RefreshData()
    End Sub
    Private Sub grdvColumns_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvColumns.CustomRowFilter
        'This filter is important to hide records that marked as isdeleted 
        Dim row As AdhocColumn = CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not row Is Nothing Then
            If row.IsDeleted = True Then
                e.Visible = False
                e.Handled = True
            End If
        End If 'If row is not nothing
    End Sub

    Private Sub grdvColumns_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvColumns.InitNewRow
        RefreshFocusedRowColumn()
    End Sub

    Private Sub grdvColumns_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvColumns.FocusedRowChanged
        RefreshFocusedRowColumn()
    End Sub

    Private Sub RefreshFocusedRowColumn()
        'Me gets the current selected record in grid view
        FocusedRowColumn = CType(grdvColumns.GetRow(grdvColumns.FocusedRowHandle), AdhocColumn)
    End Sub

    Private Sub grdvColumns_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdvColumns.KeyDown
        Try
            If IsNothing(FocusedRowColumn) Then
                CType(grdColumns.DataSource, BindingList(Of AdhocColumn)).Add(New AdhocColumn())
                RefreshFocusedRowColumn()
            End If
            If Not FocusedRowColumn Is Nothing Then
                'When use press delete button then mark IsDeleted of the record is true
                If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                    FocusedRowColumn.IsDeleted = True
                    BindColumns()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub DetailsBarCtl1_Duplicate() Handles DetailsBarCtl1.Duplicate
        If Not obj Is Nothing Then
            _RecordId = -1
            obj.AdhocId = -1
            For Each col As AdhocColumn In obj.Columns
                col.ColumnId = -1
                col.AdhocId = -1
            Next
            For Each param As AdhocParameter In obj.Parameters
                param.ParameterId = -1
                param.AdhocId = -1
            Next
            XtraMessageBox.Show("Adhoc report duplicated but not saved yet.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub grdvColumns_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdvColumns.CustomDrawCell
        Try
            If e.Column Is colThemeColorTypeId OrElse e.Column Is colFieldCaption Then
                Dim col As AdhocColumn = CType(grdvColumns.GetRow(e.RowHandle), AdhocColumn)
                If Not col Is Nothing Then
                    e.Appearance.BackColor = ThemeColorsMdl.ThemeBackColor(col.ThemeColorTypeId)
                    e.Appearance.ForeColor = ThemeColorsMdl.ThemeForeColor(col.ThemeColorTypeId)
                    e.CellValue = "Sample"
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindLabels()
        grdvLabel.RefreshData()
    End Sub
    Private Sub grdvLabel_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvLabel.CustomRowFilter
        'This filter is important to hide records that marked as isdeleted 
        Dim row As AdhocLabel = CType(sender, GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not row Is Nothing Then
            If row.IsDeleted = True Then
                e.Visible = False
                e.Handled = True
            End If
        End If 'If row is not nothing
    End Sub

    Private Sub grdvLabels_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvLabel.InitNewRow
        RefreshFocusedRowLabel()
    End Sub

    Private Sub grdvLabels_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvLabel.FocusedRowChanged
        RefreshFocusedRowLabel()
    End Sub

    Private Sub RefreshFocusedRowLabel()
        'Me gets the current selected record in grid view
        FocusedRowLabel = CType(grdvLabel.GetRow(grdvLabel.FocusedRowHandle), AdhocLabel)
    End Sub

    Private Sub grdvLabels_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdvLabel.KeyDown
        Try
            If IsNothing(FocusedRowLabel) Then
                CType(grdLabels.DataSource, BindingList(Of AdhocLabel)).Add(New AdhocLabel())
                RefreshFocusedRowLabel()
            End If
            If Not FocusedRowLabel Is Nothing Then
                'When use press delete button then mark IsDeleted of the record is true
                If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                    FocusedRowLabel.IsDeleted = True
                    BindLabels()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As System.EventArgs) Handles btnExport.Click
        Dim fName As String = FilesHelper.SaveDialog(txtName.Text, "xml")
        If fName <> "" Then
            Dim serializer As New System.Xml.Serialization.XmlSerializer(obj.GetType())
            Using writer As New System.IO.StreamWriter(fName)
                serializer.Serialize(writer, obj)
            End Using
        End If
    End Sub

    Private Sub btnImport_Click(sender As Object, e As System.EventArgs) Handles btnImport.Click
        Dim fName As String = FilesHelper.BrowseXMLFile()
        If fName <> "" Then
            Dim serializer As New System.Xml.Serialization.XmlSerializer(obj.GetType())
            Dim objNew As New Adhoc
            Try
                Using reader As New System.IO.StreamReader(fName)
                    objNew = serializer.Deserialize(reader)
                End Using
            Catch ex As Exception
                SMessage.Show(ex, "")
                Return
            End Try
            With objNew
                txtName.Text = .AdhocName
                txtDescription.Text = .Description
                txtSQLStatement.SQLText = .SQLStatement
                ddlModule.EditValue = .ModuleId
                txtGroup.Text = .GroupName
                txtRowHeight.EditValue = .RowHeight
                chkGroupByCount.Checked = .GroupByCount
                txtSortNo.Value = .SortNo
                Me.Text = .AdhocName
            End With
            Dim column As AdhocColumn
            For Each column In obj.Columns
                column.IsDeleted = True
            Next
            column = Nothing
            For Each newcolumn In objNew.Columns
                column = (From ff As AdhocColumn In obj.Columns Where ff.ColumnId = newcolumn.ColumnId).FirstOrDefault()
                If Not column Is Nothing Then
                    newcolumn.CopyPropertiesTo(column)
                Else
                    newcolumn.ColumnId = -1
                    newcolumn.AdhocId = obj.AdhocId
                    obj.Columns.Add(newcolumn)
                End If
            Next
            grdColumns.RefreshDataSource()

            Dim param As AdhocParameter
            For Each param In obj.Parameters
                param.IsDeleted = True
            Next
            param = Nothing
            For Each newparam In objNew.Parameters
                param = (From ff As AdhocParameter In obj.Parameters Where ff.ParameterId = newparam.ParameterId).FirstOrDefault()
                If Not param Is Nothing Then
                    newparam.CopyPropertiesTo(param)
                Else
                    newparam.ParameterId = -1
                    newparam.AdhocId = obj.AdhocId
                    obj.Parameters.Add(newparam)
                End If
            Next
            grdParameters.RefreshDataSource()
        End If
    End Sub

    Private Sub btnRestoreDefaults_Click(sender As Object, e As System.EventArgs) Handles btnRestoreDefaults.Click
        txtPageHeaderHeight.Value = 70
        txtLogoHeight.Value = 60
        txtLogoWidth.Value = 150
        txtMarginBottom.Value = 20
        txtMarginLeft.Value = 20
        txtMarginRight.Value = 20
        txtMarginTop.Value = 20
    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        If tabAll.SelectedTabPage.Name = tabSQLStatement.Name Then
            Reg.Set("AdhocSQLTab", "1")
        Else
            Reg.Set("AdhocSQLTab", "0")
        End If
    End Sub
End Class
