<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonResumedLeavesFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonResumedLeavesFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLeaveTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlLeaveType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContractTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlContractType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colEmployeeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalDays = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLeaveCalendarDays = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsOutOfCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResumeDutyStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlResumeDutyStatusId = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colSupposedResumeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResumeNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIncludeDischarged = New DevExpress.XtraEditors.CheckEdit()
        Me.btnResumeNote = New DevExpress.XtraEditors.SimpleButton()
        Me.colIsHold = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLeaveType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlResumeDutyStatusId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludeDischarged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(7, 40)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlContractType, Me.ddlLeaveType, Me.ddlResumeDutyStatusId})
        Me.grdData.Size = New System.Drawing.Size(1185, 403)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName, Me.colLeaveTypeId, Me.colFromDate, Me.colToDate, Me.colContractTypeId, Me.colEmployeeNo, Me.colIdNumber, Me.colOUName, Me.colTotalDays, Me.colLeaveCalendarDays, Me.colIsOutOfCountry, Me.colResumeDutyStatusId, Me.colSupposedResumeDate, Me.colResumeNote, Me.colIsHold})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "EmployeeName", "{0}")})
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 2
        Me.colEmployeeName.Width = 129
        '
        'colLeaveTypeId
        '
        Me.colLeaveTypeId.Caption = "Leave Type"
        Me.colLeaveTypeId.ColumnEdit = Me.ddlLeaveType
        Me.colLeaveTypeId.FieldName = "LeaveTypeId"
        Me.colLeaveTypeId.Name = "colLeaveTypeId"
        Me.colLeaveTypeId.Visible = True
        Me.colLeaveTypeId.VisibleIndex = 5
        Me.colLeaveTypeId.Width = 74
        '
        'ddlLeaveType
        '
        Me.ddlLeaveType.AutoHeight = False
        Me.ddlLeaveType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLeaveType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Name1")})
        Me.ddlLeaveType.Name = "ddlLeaveType"
        Me.ddlLeaveType.NullText = ""
        Me.ddlLeaveType.ShowFooter = False
        Me.ddlLeaveType.ShowHeader = False
        Me.ddlLeaveType.ShowLines = False
        '
        'colFromDate
        '
        Me.colFromDate.Caption = "From"
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 6
        Me.colFromDate.Width = 73
        '
        'colToDate
        '
        Me.colToDate.Caption = "To"
        Me.colToDate.FieldName = "ToDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.VisibleIndex = 7
        Me.colToDate.Width = 73
        '
        'colContractTypeId
        '
        Me.colContractTypeId.Caption = "Contract Type"
        Me.colContractTypeId.ColumnEdit = Me.ddlContractType
        Me.colContractTypeId.FieldName = "ContractTypeId"
        Me.colContractTypeId.Name = "colContractTypeId"
        Me.colContractTypeId.Visible = True
        Me.colContractTypeId.VisibleIndex = 4
        Me.colContractTypeId.Width = 80
        '
        'ddlContractType
        '
        Me.ddlContractType.AutoHeight = False
        Me.ddlContractType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractType.Name = "ddlContractType"
        '
        'colEmployeeNo
        '
        Me.colEmployeeNo.Caption = "Emp. #"
        Me.colEmployeeNo.FieldName = "EmployeeNo"
        Me.colEmployeeNo.Name = "colEmployeeNo"
        Me.colEmployeeNo.OptionsColumn.FixedWidth = True
        Me.colEmployeeNo.Visible = True
        Me.colEmployeeNo.VisibleIndex = 0
        Me.colEmployeeNo.Width = 53
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id #"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.VisibleIndex = 1
        Me.colIdNumber.Width = 84
        '
        'colOUName
        '
        Me.colOUName.Caption = "Department"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.Name = "colOUName"
        Me.colOUName.Visible = True
        Me.colOUName.VisibleIndex = 3
        Me.colOUName.Width = 91
        '
        'colTotalDays
        '
        Me.colTotalDays.Caption = "Leave Days"
        Me.colTotalDays.FieldName = "LeaveTotalDays"
        Me.colTotalDays.Name = "colTotalDays"
        Me.colTotalDays.Visible = True
        Me.colTotalDays.VisibleIndex = 9
        Me.colTotalDays.Width = 62
        '
        'colLeaveCalendarDays
        '
        Me.colLeaveCalendarDays.Caption = "Cal. Days"
        Me.colLeaveCalendarDays.FieldName = "LeaveCalendarDays"
        Me.colLeaveCalendarDays.Name = "colLeaveCalendarDays"
        Me.colLeaveCalendarDays.Visible = True
        Me.colLeaveCalendarDays.VisibleIndex = 10
        Me.colLeaveCalendarDays.Width = 56
        '
        'colIsOutOfCountry
        '
        Me.colIsOutOfCountry.Caption = "OOC"
        Me.colIsOutOfCountry.FieldName = "IsOutOfCountry"
        Me.colIsOutOfCountry.Name = "colIsOutOfCountry"
        Me.colIsOutOfCountry.Visible = True
        Me.colIsOutOfCountry.VisibleIndex = 11
        Me.colIsOutOfCountry.Width = 65
        '
        'colResumeDutyStatusId
        '
        Me.colResumeDutyStatusId.Caption = "Status"
        Me.colResumeDutyStatusId.ColumnEdit = Me.ddlResumeDutyStatusId
        Me.colResumeDutyStatusId.FieldName = "ResumeDutyStatusId"
        Me.colResumeDutyStatusId.Name = "colResumeDutyStatusId"
        Me.colResumeDutyStatusId.Visible = True
        Me.colResumeDutyStatusId.VisibleIndex = 12
        Me.colResumeDutyStatusId.Width = 61
        '
        'ddlResumeDutyStatusId
        '
        Me.ddlResumeDutyStatusId.AutoHeight = False
        Me.ddlResumeDutyStatusId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlResumeDutyStatusId.Name = "ddlResumeDutyStatusId"
        '
        'colSupposedResumeDate
        '
        Me.colSupposedResumeDate.Caption = "Supposed Resume Date"
        Me.colSupposedResumeDate.FieldName = "SupposedResumeDate"
        Me.colSupposedResumeDate.Name = "colSupposedResumeDate"
        Me.colSupposedResumeDate.Visible = True
        Me.colSupposedResumeDate.VisibleIndex = 8
        Me.colSupposedResumeDate.Width = 120
        '
        'colResumeNote
        '
        Me.colResumeNote.Caption = "Note"
        Me.colResumeNote.FieldName = "ResumeNote"
        Me.colResumeNote.Name = "colResumeNote"
        Me.colResumeNote.Visible = True
        Me.colResumeNote.VisibleIndex = 14
        Me.colResumeNote.Width = 101
        '
        'btnRefresh
        '
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(218, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(109, 28)
        Me.btnRefresh.TabIndex = 32
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(448, 6)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(109, 28)
        Me.btnExport.TabIndex = 33
        Me.btnExport.Text = "Export..."
        '
        'chkIncludeDischarged
        '
        Me.chkIncludeDischarged.Location = New System.Drawing.Point(7, 12)
        Me.chkIncludeDischarged.Name = "chkIncludeDischarged"
        Me.chkIncludeDischarged.Properties.Caption = "Included Discharged Employees"
        Me.chkIncludeDischarged.Size = New System.Drawing.Size(205, 19)
        Me.chkIncludeDischarged.TabIndex = 34
        '
        'btnResumeNote
        '
        Me.btnResumeNote.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnResumeNote.Appearance.Options.UseFont = True
        Me.btnResumeNote.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnResumeNote.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnResumeNote.ImageOptions.SvgImage = CType(resources.GetObject("btnResumeNote.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnResumeNote.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnResumeNote.Location = New System.Drawing.Point(333, 7)
        Me.btnResumeNote.Name = "btnResumeNote"
        Me.btnResumeNote.Size = New System.Drawing.Size(109, 28)
        Me.btnResumeNote.TabIndex = 35
        Me.btnResumeNote.Text = "Add Note..."
        '
        'colIsHold
        '
        Me.colIsHold.Caption = "Hold"
        Me.colIsHold.FieldName = "IsHold"
        Me.colIsHold.Name = "colIsHold"
        Me.colIsHold.Visible = True
        Me.colIsHold.VisibleIndex = 13
        Me.colIsHold.Width = 45
        '
        'NonResumedLeavesFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 447)
        Me.Controls.Add(Me.btnResumeNote)
        Me.Controls.Add(Me.chkIncludeDischarged)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grdData)
        Me.Name = "NonResumedLeavesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Non-Resumed Leaves"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLeaveType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlResumeDutyStatusId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludeDischarged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeaveTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlLeaveType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colFromDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContractTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlContractType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colEmployeeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalDays As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colLeaveCalendarDays As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsOutOfCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIncludeDischarged As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colResumeDutyStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlResumeDutyStatusId As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSupposedResumeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResumeNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnResumeNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colOUName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsHold As DevExpress.XtraGrid.Columns.GridColumn
End Class
