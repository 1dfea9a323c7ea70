<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyLicenseReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompanyLicenseReportFrm))
        Me.grpExpiry = New DevExpress.XtraEditors.GroupControl()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlDoctype = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLicenseNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colActivityName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCivilId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnifiedNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIssueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlDocTypeGrid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCommercialRegNo = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExpiry.SuspendLayout()
        CType(Me.ddlDoctype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDocTypeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpExpiry
        '
        Me.grpExpiry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpExpiry.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpExpiry.AppearanceCaption.Options.UseFont = True
        Me.grpExpiry.Controls.Add(Me.lblType)
        Me.grpExpiry.Controls.Add(Me.ddlDoctype)
        Me.grpExpiry.Controls.Add(Me.lblTo)
        Me.grpExpiry.Controls.Add(Me.dtpTo)
        Me.grpExpiry.Controls.Add(Me.lblFrom)
        Me.grpExpiry.Controls.Add(Me.dtpFrom)
        Me.grpExpiry.Location = New System.Drawing.Point(5, 6)
        Me.grpExpiry.Name = "grpExpiry"
        Me.grpExpiry.Size = New System.Drawing.Size(169, 173)
        Me.grpExpiry.TabIndex = 0
        Me.grpExpiry.Text = "Expiry Date"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(8, 120)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 30
        Me.lblType.Text = "Type:"
        '
        'ddlDoctype
        '
        Me.ddlDoctype.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlDoctype.Location = New System.Drawing.Point(8, 139)
        Me.ddlDoctype.Name = "ddlDoctype"
        Me.ddlDoctype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDoctype.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDoctype.Properties.NullText = ""
        Me.ddlDoctype.Properties.ShowHeader = False
        Me.ddlDoctype.Size = New System.Drawing.Size(153, 20)
        Me.ddlDoctype.TabIndex = 2
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(8, 74)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 28
        Me.lblTo.Text = "To:"
        '
        'dtpTo
        '
        Me.dtpTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(8, 94)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(153, 20)
        Me.dtpTo.TabIndex = 1
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(8, 29)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 26
        Me.lblFrom.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(8, 48)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(153, 20)
        Me.dtpFrom.TabIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnPrintPreview)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpExpiry)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(989, 467)
        Me.SplitContainerControl1.SplitterPosition = 176
        Me.SplitContainerControl1.TabIndex = 19
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Far
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(10, 185)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(162, 25)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Far
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(10, 216)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(162, 25)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "Export to Excel..."
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintPreview.Appearance.Options.UseFont = True
        Me.btnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrintPreview.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Far
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrintPreview.Location = New System.Drawing.Point(10, 247)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(162, 25)
        Me.btnPrintPreview.TabIndex = 3
        Me.btnPrintPreview.Text = "Print Preview..."
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlDocTypeGrid})
        Me.grdData.Size = New System.Drawing.Size(808, 467)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLicenseNo, Me.colCompanyName, Me.colActivityName, Me.colCivilId, Me.colUnifiedNo, Me.colDocNo, Me.colIssueDate, Me.colExpiryDate, Me.colDocType, Me.colCommercialRegNo})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsPrint.RtfPageHeader = resources.GetString("grdvData.OptionsPrint.RtfPageHeader")
        Me.grdvData.OptionsPrint.RtfReportHeader = resources.GetString("grdvData.OptionsPrint.RtfReportHeader")
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'colLicenseNo
        '
        Me.colLicenseNo.Caption = "License #"
        Me.colLicenseNo.FieldName = "LicenseNo"
        Me.colLicenseNo.Name = "colLicenseNo"
        Me.colLicenseNo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "LicenseNo", "{0}")})
        Me.colLicenseNo.Visible = True
        Me.colLicenseNo.VisibleIndex = 0
        Me.colLicenseNo.Width = 63
        '
        'colCompanyName
        '
        Me.colCompanyName.Caption = "Company Name"
        Me.colCompanyName.FieldName = "CompanyName"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.Visible = True
        Me.colCompanyName.VisibleIndex = 2
        Me.colCompanyName.Width = 124
        '
        'colActivityName
        '
        Me.colActivityName.Caption = "Activity"
        Me.colActivityName.FieldName = "ActivityName"
        Me.colActivityName.Name = "colActivityName"
        Me.colActivityName.Visible = True
        Me.colActivityName.VisibleIndex = 3
        Me.colActivityName.Width = 76
        '
        'colCivilId
        '
        Me.colCivilId.Caption = "Civil Id"
        Me.colCivilId.FieldName = "CivilIdNo"
        Me.colCivilId.Name = "colCivilId"
        Me.colCivilId.Visible = True
        Me.colCivilId.VisibleIndex = 4
        Me.colCivilId.Width = 65
        '
        'colUnifiedNo
        '
        Me.colUnifiedNo.Caption = "Unified #"
        Me.colUnifiedNo.FieldName = "UnifiedNo"
        Me.colUnifiedNo.Name = "colUnifiedNo"
        Me.colUnifiedNo.Visible = True
        Me.colUnifiedNo.VisibleIndex = 5
        Me.colUnifiedNo.Width = 61
        '
        'colDocNo
        '
        Me.colDocNo.Caption = "Document #"
        Me.colDocNo.FieldName = "DocNo"
        Me.colDocNo.Name = "colDocNo"
        Me.colDocNo.Visible = True
        Me.colDocNo.VisibleIndex = 7
        Me.colDocNo.Width = 56
        '
        'colIssueDate
        '
        Me.colIssueDate.Caption = "Issue Date"
        Me.colIssueDate.FieldName = "IssueDate"
        Me.colIssueDate.Name = "colIssueDate"
        Me.colIssueDate.Visible = True
        Me.colIssueDate.VisibleIndex = 8
        Me.colIssueDate.Width = 61
        '
        'colExpiryDate
        '
        Me.colExpiryDate.Caption = "Expiry Date"
        Me.colExpiryDate.FieldName = "ExpiryDate"
        Me.colExpiryDate.Name = "colExpiryDate"
        Me.colExpiryDate.Visible = True
        Me.colExpiryDate.VisibleIndex = 9
        Me.colExpiryDate.Width = 107
        '
        'colDocType
        '
        Me.colDocType.Caption = "Doc. Type"
        Me.colDocType.ColumnEdit = Me.ddlDocTypeGrid
        Me.colDocType.FieldName = "DocTypeId"
        Me.colDocType.Name = "colDocType"
        Me.colDocType.Visible = True
        Me.colDocType.VisibleIndex = 6
        Me.colDocType.Width = 58
        '
        'ddlDocTypeGrid
        '
        Me.ddlDocTypeGrid.AutoHeight = False
        Me.ddlDocTypeGrid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocTypeGrid.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupTypeName", "LookupTypeName")})
        Me.ddlDocTypeGrid.Name = "ddlDocTypeGrid"
        Me.ddlDocTypeGrid.NullText = ""
        Me.ddlDocTypeGrid.ShowFooter = False
        Me.ddlDocTypeGrid.ShowHeader = False
        Me.ddlDocTypeGrid.ShowLines = False
        '
        'colCommercialRegNo
        '
        Me.colCommercialRegNo.Caption = "Commercial Reg. #"
        Me.colCommercialRegNo.FieldName = "CommercialRegNo"
        Me.colCommercialRegNo.Name = "colCommercialRegNo"
        Me.colCommercialRegNo.Visible = True
        Me.colCommercialRegNo.VisibleIndex = 1
        Me.colCommercialRegNo.Width = 103
        '
        'CompanyLicenseReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(989, 467)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "CompanyLicenseReportFrm"
        Me.Text = "Company Licenses Reports"
        CType(Me.grpExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExpiry.ResumeLayout(False)
        Me.grpExpiry.PerformLayout()
        CType(Me.ddlDoctype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDocTypeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpExpiry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlDoctype As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colLicenseNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCivilId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnifiedNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIssueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlDocTypeGrid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCommercialRegNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colActivityName As DevExpress.XtraGrid.Columns.GridColumn
End Class
