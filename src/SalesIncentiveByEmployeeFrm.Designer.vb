<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesIncentiveByEmployeeFrm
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
        Dim FormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesIncentiveByEmployeeFrm))
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colProjectName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJobRole = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIncentiveDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colWKDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSalesIncentiveNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSalesInsuranceNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIsPaid = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.ddlPDType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'qbEmployee
        '
        Me.qbEmployee.EditValue = -1
        Me.qbEmployee.Location = New System.Drawing.Point(75, 13)
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.QBActiveOnly = True
        Me.qbEmployee.QBEnabled = True
        Me.qbEmployee.QBParam1 = -1
        Me.qbEmployee.QBParam2 = -1
        Me.qbEmployee.QBText = ""
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbEmployee.Size = New System.Drawing.Size(223, 20)
        Me.qbEmployee.TabIndex = 0
        Me.qbEmployee.TextFontSize = 8.25!
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Employee:"
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 43)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPDType})
        Me.grdData.Size = New System.Drawing.Size(929, 541)
        Me.grdData.TabIndex = 44
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3})
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colProjectName, Me.colJobRole, Me.colIncentiveDate, Me.colWKDate, Me.colNote, Me.colAmount, Me.colIsPaid, Me.colSalesIncentiveNote, Me.colSalesInsuranceNote})
        FormatRule1.ApplyToRow = True
        FormatRule1.Column = Me.colIsPaid
        FormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        FormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvData.FormatRules.Add(FormatRule1)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Sales Incentive Info."
        Me.GridBand1.Columns.Add(Me.colProjectName)
        Me.GridBand1.Columns.Add(Me.colJobRole)
        Me.GridBand1.Columns.Add(Me.colIncentiveDate)
        Me.GridBand1.Columns.Add(Me.colWKDate)
        Me.GridBand1.Columns.Add(Me.colNote)
        Me.GridBand1.Columns.Add(Me.colSalesIncentiveNote)
        Me.GridBand1.Columns.Add(Me.colSalesInsuranceNote)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 734
        '
        'colProjectName
        '
        Me.colProjectName.Caption = "Project"
        Me.colProjectName.FieldName = "ProjectName"
        Me.colProjectName.Name = "colProjectName"
        Me.colProjectName.Visible = True
        Me.colProjectName.Width = 113
        '
        'colJobRole
        '
        Me.colJobRole.Caption = "Job Role"
        Me.colJobRole.FieldName = "JobRoleName"
        Me.colJobRole.Name = "colJobRole"
        Me.colJobRole.Visible = True
        Me.colJobRole.Width = 82
        '
        'colIncentiveDate
        '
        Me.colIncentiveDate.Caption = "Incentive Date"
        Me.colIncentiveDate.FieldName = "IncentiveDate"
        Me.colIncentiveDate.Name = "colIncentiveDate"
        Me.colIncentiveDate.Visible = True
        Me.colIncentiveDate.Width = 79
        '
        'colWKDate
        '
        Me.colWKDate.Caption = "Payroll Month"
        Me.colWKDate.FieldName = "WKDate"
        Me.colWKDate.Name = "colWKDate"
        Me.colWKDate.Visible = True
        Me.colWKDate.Width = 81
        '
        'colNote
        '
        Me.colNote.Caption = "Employee Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.Width = 112
        '
        'colSalesIncentiveNote
        '
        Me.colSalesIncentiveNote.Caption = "Sales Incentive Note"
        Me.colSalesIncentiveNote.FieldName = "SalesIncentiveNote"
        Me.colSalesIncentiveNote.Name = "colSalesIncentiveNote"
        Me.colSalesIncentiveNote.Visible = True
        Me.colSalesIncentiveNote.Width = 142
        '
        'colSalesInsuranceNote
        '
        Me.colSalesInsuranceNote.Caption = "Sales Insurance Note"
        Me.colSalesInsuranceNote.FieldName = "SalesInsuranceNote"
        Me.colSalesInsuranceNote.Name = "colSalesInsuranceNote"
        Me.colSalesInsuranceNote.Visible = True
        Me.colSalesInsuranceNote.Width = 125
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Sales Incentive Info."
        Me.gridBand2.Columns.Add(Me.colAmount)
        Me.gridBand2.Columns.Add(Me.colIsPaid)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 142
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.Width = 64
        '
        'colIsPaid
        '
        Me.colIsPaid.Caption = "Paid"
        Me.colIsPaid.FieldName = "IsPaid"
        Me.colIsPaid.Name = "colIsPaid"
        Me.colIsPaid.Visible = True
        Me.colIsPaid.Width = 78
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Current Month"
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Visible = False
        Me.gridBand3.VisibleIndex = -1
        Me.gridBand3.Width = 82
        '
        'ddlPDType
        '
        Me.ddlPDType.AutoHeight = False
        Me.ddlPDType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPDType.Name = "ddlPDType"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(304, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(98, 26)
        Me.btnRefresh.TabIndex = 52
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(837, 10)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(98, 26)
        Me.btnExport.TabIndex = 53
        Me.btnExport.Text = "Export"
        '
        'SalesIncentiveByEmployeeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 589)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.qbEmployee)
        Me.Name = "SalesIncentiveByEmployeeFrm"
        Me.Text = "Sales Incentive By Employee"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents qbEmployee As QBrowseFieldCtrl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colProjectName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJobRole As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIsPaid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlPDType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colIncentiveDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colWKDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSalesIncentiveNote As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSalesInsuranceNote As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
