<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LeavesAffectingDifferentMonthFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LeavesAffectingDifferentMonthFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContractTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlContractType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colLeaveTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAffectedMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblWKMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 40)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlContractType})
        Me.grdData.Size = New System.Drawing.Size(752, 453)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName, Me.colIdNumber, Me.colContractTypeId, Me.colLeaveTypeName, Me.colFromDate, Me.colToDate, Me.colAffectedMonth})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 0
        Me.colEmployeeName.Width = 196
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id #"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.VisibleIndex = 1
        Me.colIdNumber.Width = 86
        '
        'colContractTypeId
        '
        Me.colContractTypeId.Caption = "Contract Type"
        Me.colContractTypeId.ColumnEdit = Me.ddlContractType
        Me.colContractTypeId.FieldName = "ContractTypeId"
        Me.colContractTypeId.Name = "colContractTypeId"
        Me.colContractTypeId.Visible = True
        Me.colContractTypeId.VisibleIndex = 2
        Me.colContractTypeId.Width = 118
        '
        'ddlContractType
        '
        Me.ddlContractType.AutoHeight = False
        Me.ddlContractType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractType.Name = "ddlContractType"
        '
        'colLeaveTypeName
        '
        Me.colLeaveTypeName.Caption = "Leave Type"
        Me.colLeaveTypeName.FieldName = "LeaveTypeName"
        Me.colLeaveTypeName.Name = "colLeaveTypeName"
        Me.colLeaveTypeName.Visible = True
        Me.colLeaveTypeName.VisibleIndex = 3
        Me.colLeaveTypeName.Width = 73
        '
        'colFromDate
        '
        Me.colFromDate.Caption = "From"
        Me.colFromDate.FieldName = "FromDate"
        Me.colFromDate.Name = "colFromDate"
        Me.colFromDate.Visible = True
        Me.colFromDate.VisibleIndex = 4
        Me.colFromDate.Width = 76
        '
        'colToDate
        '
        Me.colToDate.Caption = "To"
        Me.colToDate.FieldName = "ToDate"
        Me.colToDate.Name = "colToDate"
        Me.colToDate.Visible = True
        Me.colToDate.VisibleIndex = 5
        Me.colToDate.Width = 92
        '
        'colAffectedMonth
        '
        Me.colAffectedMonth.Caption = "Affected Month"
        Me.colAffectedMonth.FieldName = "AffectedMonth"
        Me.colAffectedMonth.Name = "colAffectedMonth"
        Me.colAffectedMonth.Visible = True
        Me.colAffectedMonth.VisibleIndex = 6
        Me.colAffectedMonth.Width = 93
        '
        'lblWKMonth
        '
        Me.lblWKMonth.Location = New System.Drawing.Point(12, 12)
        Me.lblWKMonth.Name = "lblWKMonth"
        Me.lblWKMonth.Size = New System.Drawing.Size(34, 13)
        Me.lblWKMonth.TabIndex = 66
        Me.lblWKMonth.Text = "Month:"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = New Date(2017, 3, 1, 15, 37, 43, 0)
        Me.dtpFrom.Location = New System.Drawing.Point(52, 8)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.DisplayFormat.FormatString = "MMM,yyyy"
        Me.dtpFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.EditFormat.FormatString = "MMM,yyyy"
        Me.dtpFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpFrom.Properties.Mask.EditMask = "MMM,yyyy"
        Me.dtpFrom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dtpFrom.Properties.ShowMonthNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFrom.Properties.ShowToday = False
        Me.dtpFrom.Properties.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFrom.Size = New System.Drawing.Size(76, 20)
        Me.dtpFrom.TabIndex = 65
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(134, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(79, 23)
        Me.btnRefresh.TabIndex = 61
        Me.btnRefresh.Text = "Refresh"
        '
        'LeavesAffectingDifferentMonthFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 498)
        Me.Controls.Add(Me.lblWKMonth)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grdData)
        Me.Name = "LeavesAffectingDifferentMonthFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leaves Affecting Different Month"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContractTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeaveTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFromDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAffectedMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblWKMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlContractType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
