<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeSettlementReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeSettlementReportFrm))
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAt = New DevExpress.XtraEditors.LabelControl()
        Me.rdoIsDischarged = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpAtDate = New DevExpress.XtraEditors.DateEdit()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndEmployeeInfo = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEmployeeNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPositionName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOUName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colProjectName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJoiningDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLastWorkingDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGrossBasicSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndLeaveDays = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colLeaveDaysTotal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLostBalance = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLeaveDaysPaid = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLeaveBalanceDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLeaveBalanceSalary = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndIndemnityDays = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCalendaryDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUnpaidLeaveDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIndemnityDays = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFullIndemnity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpType = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rdoIsDischarged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnExport.Location = New System.Drawing.Point(1477, 7)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(128, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "Export to Excel"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(481, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(76, 23)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Refresh"
        '
        'lblAt
        '
        Me.lblAt.Location = New System.Drawing.Point(8, 13)
        Me.lblAt.Name = "lblAt"
        Me.lblAt.Size = New System.Drawing.Size(41, 13)
        Me.lblAt.TabIndex = 62
        Me.lblAt.Text = "At Date:"
        '
        'rdoIsDischarged
        '
        Me.rdoIsDischarged.Location = New System.Drawing.Point(169, 9)
        Me.rdoIsDischarged.Name = "rdoIsDischarged"
        Me.rdoIsDischarged.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoIsDischarged.Properties.Appearance.Options.UseBackColor = True
        Me.rdoIsDischarged.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoIsDischarged.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Active Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Discharged Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem(-1, "All Employees")})
        Me.rdoIsDischarged.Size = New System.Drawing.Size(300, 20)
        Me.rdoIsDischarged.TabIndex = 65
        '
        'dtpAtDate
        '
        Me.dtpAtDate.EditValue = Nothing
        Me.dtpAtDate.Location = New System.Drawing.Point(55, 9)
        Me.dtpAtDate.Name = "dtpAtDate"
        Me.dtpAtDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpAtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAtDate.Size = New System.Drawing.Size(108, 20)
        Me.dtpAtDate.TabIndex = 66
        Me.dtpAtDate.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.dtpAtDate.ToolTipTitle = "Discharge Date"
        '
        'grdMain
        '
        Me.grdMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdMain.Location = New System.Drawing.Point(4, 35)
        Me.grdMain.MainView = Me.grdView
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(1601, 407)
        Me.grdMain.TabIndex = 67
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.bndEmployeeInfo, Me.bndLeaveDays, Me.bndIndemnityDays})
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colEmployeeId, Me.colEmployeeName, Me.colEmployeeNo, Me.colIdNumber, Me.colJoiningDate, Me.colPositionName, Me.colOUName, Me.colProjectName, Me.colLastWorkingDate, Me.colGrossBasicSalary, Me.colLeaveDaysTotal, Me.colLostBalance, Me.colLeaveDaysPaid, Me.colLeaveBalanceDays, Me.colLeaveBalanceSalary, Me.colCalendaryDays, Me.colUnpaidLeaveDays, Me.colIndemnityDays, Me.colFullIndemnity})
        Me.grdView.GridControl = Me.grdMain
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsView.ColumnAutoWidth = False
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Columns.Add(Me.colEmployeeId)
        Me.GridBand1.Columns.Add(Me.colEmployeeName)
        Me.GridBand1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 259
        '
        'colEmployeeId
        '
        Me.colEmployeeId.Caption = "Id"
        Me.colEmployeeId.FieldName = "EmployeeId"
        Me.colEmployeeId.Name = "colEmployeeId"
        Me.colEmployeeId.Visible = True
        Me.colEmployeeId.Width = 53
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.Width = 206
        '
        'bndEmployeeInfo
        '
        Me.bndEmployeeInfo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndEmployeeInfo.AppearanceHeader.Options.UseFont = True
        Me.bndEmployeeInfo.Caption = "Employee Info"
        Me.bndEmployeeInfo.Columns.Add(Me.colEmployeeNo)
        Me.bndEmployeeInfo.Columns.Add(Me.colIdNumber)
        Me.bndEmployeeInfo.Columns.Add(Me.colPositionName)
        Me.bndEmployeeInfo.Columns.Add(Me.colOUName)
        Me.bndEmployeeInfo.Columns.Add(Me.colProjectName)
        Me.bndEmployeeInfo.Columns.Add(Me.colJoiningDate)
        Me.bndEmployeeInfo.Columns.Add(Me.colLastWorkingDate)
        Me.bndEmployeeInfo.Columns.Add(Me.colGrossBasicSalary)
        Me.bndEmployeeInfo.Name = "bndEmployeeInfo"
        Me.bndEmployeeInfo.VisibleIndex = 1
        Me.bndEmployeeInfo.Width = 569
        '
        'colEmployeeNo
        '
        Me.colEmployeeNo.Caption = "Employee#"
        Me.colEmployeeNo.FieldName = "EmployeeNo"
        Me.colEmployeeNo.Name = "colEmployeeNo"
        Me.colEmployeeNo.Visible = True
        Me.colEmployeeNo.Width = 67
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id #"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.Width = 96
        '
        'colPositionName
        '
        Me.colPositionName.Caption = "Position"
        Me.colPositionName.FieldName = "PositionName"
        Me.colPositionName.Name = "colPositionName"
        Me.colPositionName.Visible = True
        Me.colPositionName.Width = 96
        '
        'colOUName
        '
        Me.colOUName.Caption = "Org. Unit"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.Name = "colOUName"
        Me.colOUName.Visible = True
        Me.colOUName.Width = 96
        '
        'colProjectName
        '
        Me.colProjectName.Caption = "Project"
        Me.colProjectName.FieldName = "ProjectName"
        Me.colProjectName.Name = "colProjectName"
        Me.colProjectName.Width = 70
        '
        'colJoiningDate
        '
        Me.colJoiningDate.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.colJoiningDate.AppearanceCell.Options.UseForeColor = True
        Me.colJoiningDate.Caption = "Joing Date"
        Me.colJoiningDate.FieldName = "JoiningDate"
        Me.colJoiningDate.Name = "colJoiningDate"
        Me.colJoiningDate.Visible = True
        '
        'colLastWorkingDate
        '
        Me.colLastWorkingDate.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.colLastWorkingDate.AppearanceCell.Options.UseForeColor = True
        Me.colLastWorkingDate.Caption = "Last W. Day"
        Me.colLastWorkingDate.FieldName = "LastWorkingDate"
        Me.colLastWorkingDate.Name = "colLastWorkingDate"
        Me.colLastWorkingDate.Visible = True
        '
        'colGrossBasicSalary
        '
        Me.colGrossBasicSalary.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colGrossBasicSalary.AppearanceCell.Options.UseFont = True
        Me.colGrossBasicSalary.Caption = "G. B. Salary"
        Me.colGrossBasicSalary.FieldName = "GrossBasicSalary"
        Me.colGrossBasicSalary.Name = "colGrossBasicSalary"
        Me.colGrossBasicSalary.Visible = True
        Me.colGrossBasicSalary.Width = 64
        '
        'bndLeaveDays
        '
        Me.bndLeaveDays.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndLeaveDays.AppearanceHeader.Options.UseFont = True
        Me.bndLeaveDays.Caption = "Leaves Provision"
        Me.bndLeaveDays.Columns.Add(Me.colLeaveDaysTotal)
        Me.bndLeaveDays.Columns.Add(Me.colLostBalance)
        Me.bndLeaveDays.Columns.Add(Me.colLeaveDaysPaid)
        Me.bndLeaveDays.Columns.Add(Me.colLeaveBalanceDays)
        Me.bndLeaveDays.Columns.Add(Me.colLeaveBalanceSalary)
        Me.bndLeaveDays.Name = "bndLeaveDays"
        Me.bndLeaveDays.VisibleIndex = 2
        Me.bndLeaveDays.Width = 317
        '
        'colLeaveDaysTotal
        '
        Me.colLeaveDaysTotal.Caption = "Total"
        Me.colLeaveDaysTotal.FieldName = "LeaveDaysTotal"
        Me.colLeaveDaysTotal.Name = "colLeaveDaysTotal"
        Me.colLeaveDaysTotal.Visible = True
        Me.colLeaveDaysTotal.Width = 63
        '
        'colLostBalance
        '
        Me.colLostBalance.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.colLostBalance.AppearanceCell.Options.UseForeColor = True
        Me.colLostBalance.Caption = "Lost"
        Me.colLostBalance.FieldName = "LostBalance"
        Me.colLostBalance.Name = "colLostBalance"
        Me.colLostBalance.Visible = True
        Me.colLostBalance.Width = 54
        '
        'colLeaveDaysPaid
        '
        Me.colLeaveDaysPaid.Caption = "Paid"
        Me.colLeaveDaysPaid.FieldName = "LeaveDaysPaid"
        Me.colLeaveDaysPaid.Name = "colLeaveDaysPaid"
        Me.colLeaveDaysPaid.Visible = True
        Me.colLeaveDaysPaid.Width = 49
        '
        'colLeaveBalanceDays
        '
        Me.colLeaveBalanceDays.Caption = "Balance"
        Me.colLeaveBalanceDays.FieldName = "LeaveBalanceDays"
        Me.colLeaveBalanceDays.Name = "colLeaveBalanceDays"
        Me.colLeaveBalanceDays.Visible = True
        Me.colLeaveBalanceDays.Width = 59
        '
        'colLeaveBalanceSalary
        '
        Me.colLeaveBalanceSalary.Caption = "Leaves Provision"
        Me.colLeaveBalanceSalary.FieldName = "LeaveBalanceSalary"
        Me.colLeaveBalanceSalary.Name = "colLeaveBalanceSalary"
        Me.colLeaveBalanceSalary.Visible = True
        Me.colLeaveBalanceSalary.Width = 92
        '
        'bndIndemnityDays
        '
        Me.bndIndemnityDays.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bndIndemnityDays.AppearanceHeader.Options.UseFont = True
        Me.bndIndemnityDays.Caption = "Indemnity Provision"
        Me.bndIndemnityDays.Columns.Add(Me.colCalendaryDays)
        Me.bndIndemnityDays.Columns.Add(Me.colUnpaidLeaveDays)
        Me.bndIndemnityDays.Columns.Add(Me.colIndemnityDays)
        Me.bndIndemnityDays.Columns.Add(Me.colFullIndemnity)
        Me.bndIndemnityDays.Name = "bndIndemnityDays"
        Me.bndIndemnityDays.VisibleIndex = 3
        Me.bndIndemnityDays.Width = 327
        '
        'colCalendaryDays
        '
        Me.colCalendaryDays.Caption = "Cal. days"
        Me.colCalendaryDays.FieldName = "CalendarDays"
        Me.colCalendaryDays.Name = "colCalendaryDays"
        Me.colCalendaryDays.Visible = True
        Me.colCalendaryDays.Width = 100
        '
        'colUnpaidLeaveDays
        '
        Me.colUnpaidLeaveDays.Caption = "Unpaid"
        Me.colUnpaidLeaveDays.FieldName = "UnPaidLeaveDays"
        Me.colUnpaidLeaveDays.Name = "colUnpaidLeaveDays"
        Me.colUnpaidLeaveDays.Visible = True
        Me.colUnpaidLeaveDays.Width = 73
        '
        'colIndemnityDays
        '
        Me.colIndemnityDays.Caption = "Net"
        Me.colIndemnityDays.FieldName = "IndemnityDays"
        Me.colIndemnityDays.Name = "colIndemnityDays"
        Me.colIndemnityDays.Visible = True
        Me.colIndemnityDays.Width = 79
        '
        'colFullIndemnity
        '
        Me.colFullIndemnity.Caption = "Indemnity Provision"
        Me.colFullIndemnity.FieldName = "FullIndemnity"
        Me.colFullIndemnity.Name = "colFullIndemnity"
        Me.colFullIndemnity.Visible = True
        '
        'grpType
        '
        Me.grpType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpType.Location = New System.Drawing.Point(1319, 8)
        Me.grpType.Name = "grpType"
        Me.grpType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpType.Properties.Appearance.Options.UseBackColor = True
        Me.grpType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Leaves"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Indemnity")})
        Me.grpType.Size = New System.Drawing.Size(152, 20)
        Me.grpType.TabIndex = 68
        '
        'EmployeeSettlementReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1610, 448)
        Me.Controls.Add(Me.grpType)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.dtpAtDate)
        Me.Controls.Add(Me.rdoIsDischarged)
        Me.Controls.Add(Me.lblAt)
        Me.Controls.Add(Me.btnExport)
        Me.Name = "EmployeeSettlementReportFrm"
        Me.Text = "Employees Settlement Report"
        CType(Me.rdoIsDischarged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoIsDischarged As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dtpAtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colEmployeeId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEmployeeNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPositionName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOUName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colProjectName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJoiningDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLastWorkingDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colGrossBasicSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLeaveDaysTotal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLostBalance As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLeaveDaysPaid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLeaveBalanceDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCalendaryDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colUnpaidLeaveDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIndemnityDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndEmployeeInfo As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndLeaveDays As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colLeaveBalanceSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndIndemnityDays As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colFullIndemnity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grpType As DevExpress.XtraEditors.RadioGroup
End Class
