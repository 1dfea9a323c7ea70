<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MissingDocumentsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MissingDocumentsFrm))
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDocName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIssueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIcon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlIcon = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colDocTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlDocType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDocNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGetDocuments = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(870, 524)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(127, 34)
        Me.btnExport.TabIndex = 13
        Me.btnExport.Text = "Export..."
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdList.Location = New System.Drawing.Point(3, 3)
        Me.grdList.MainView = Me.grdView
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlIcon, Me.ddlDocType})
        Me.grdList.Size = New System.Drawing.Size(994, 515)
        Me.grdList.TabIndex = 14
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDocName, Me.colIssueDate, Me.colExpiryDate, Me.colFileSize, Me.colIcon, Me.colDocTypeName, Me.colDocNo, Me.colRefName, Me.colRefId, Me.colFileName, Me.colFileExt, Me.colCreatedOn})
        Me.grdView.GridControl = Me.grdList
        Me.grdView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsView.ShowFooter = True
        '
        'colDocName
        '
        Me.colDocName.Caption = "Document Name"
        Me.colDocName.FieldName = "DocName"
        Me.colDocName.Name = "colDocName"
        Me.colDocName.Visible = True
        Me.colDocName.VisibleIndex = 1
        Me.colDocName.Width = 145
        '
        'colIssueDate
        '
        Me.colIssueDate.Caption = "Issue Date"
        Me.colIssueDate.FieldName = "IssueDate"
        Me.colIssueDate.Name = "colIssueDate"
        Me.colIssueDate.Width = 106
        '
        'colExpiryDate
        '
        Me.colExpiryDate.Caption = "Expiry Date"
        Me.colExpiryDate.FieldName = "ExpiryDate"
        Me.colExpiryDate.Name = "colExpiryDate"
        Me.colExpiryDate.Width = 88
        '
        'colFileSize
        '
        Me.colFileSize.AppearanceCell.Options.UseTextOptions = True
        Me.colFileSize.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFileSize.Caption = "Size"
        Me.colFileSize.FieldName = "FileSize"
        Me.colFileSize.Name = "colFileSize"
        Me.colFileSize.Visible = True
        Me.colFileSize.VisibleIndex = 7
        Me.colFileSize.Width = 40
        '
        'colIcon
        '
        Me.colIcon.Caption = " "
        Me.colIcon.ColumnEdit = Me.ddlIcon
        Me.colIcon.FieldName = "FileExt"
        Me.colIcon.MaxWidth = 24
        Me.colIcon.MinWidth = 24
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Width = 24
        '
        'ddlIcon
        '
        Me.ddlIcon.AutoHeight = False
        Me.ddlIcon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlIcon.Name = "ddlIcon"
        '
        'colDocTypeName
        '
        Me.colDocTypeName.Caption = "Doc. Type"
        Me.colDocTypeName.ColumnEdit = Me.ddlDocType
        Me.colDocTypeName.FieldName = "DocTypeId"
        Me.colDocTypeName.Name = "colDocTypeName"
        Me.colDocTypeName.Visible = True
        Me.colDocTypeName.VisibleIndex = 0
        Me.colDocTypeName.Width = 108
        '
        'ddlDocType
        '
        Me.ddlDocType.AutoHeight = False
        Me.ddlDocType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlDocType.Name = "ddlDocType"
        Me.ddlDocType.NullText = ""
        Me.ddlDocType.ShowFooter = False
        Me.ddlDocType.ShowHeader = False
        Me.ddlDocType.ShowLines = False
        '
        'colDocNo
        '
        Me.colDocNo.Caption = "Doc. #"
        Me.colDocNo.FieldName = "DocNo"
        Me.colDocNo.Name = "colDocNo"
        Me.colDocNo.Visible = True
        Me.colDocNo.VisibleIndex = 2
        Me.colDocNo.Width = 119
        '
        'colRefName
        '
        Me.colRefName.Caption = "Ref. Name"
        Me.colRefName.FieldName = "RefName"
        Me.colRefName.Name = "colRefName"
        Me.colRefName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "RefName", "{0}")})
        Me.colRefName.Visible = True
        Me.colRefName.VisibleIndex = 3
        '
        'colRefId
        '
        Me.colRefId.Caption = "Ref. Id"
        Me.colRefId.FieldName = "RefId"
        Me.colRefId.Name = "colRefId"
        Me.colRefId.Visible = True
        Me.colRefId.VisibleIndex = 4
        '
        'colFileName
        '
        Me.colFileName.Caption = "File Name"
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.Visible = True
        Me.colFileName.VisibleIndex = 5
        '
        'colFileExt
        '
        Me.colFileExt.Caption = "Ext"
        Me.colFileExt.FieldName = "FileExt"
        Me.colFileExt.Name = "colFileExt"
        Me.colFileExt.Visible = True
        Me.colFileExt.VisibleIndex = 6
        '
        'colCreatedOn
        '
        Me.colCreatedOn.Caption = "Created"
        Me.colCreatedOn.FieldName = "CreatedOn"
        Me.colCreatedOn.Name = "colCreatedOn"
        Me.colCreatedOn.Visible = True
        Me.colCreatedOn.VisibleIndex = 8
        '
        'btnGetDocuments
        '
        Me.btnGetDocuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGetDocuments.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGetDocuments.Appearance.Options.UseFont = True
        Me.btnGetDocuments.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnGetDocuments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGetDocuments.ImageOptions.SvgImage = CType(resources.GetObject("btnGetDocuments.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGetDocuments.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnGetDocuments.Location = New System.Drawing.Point(3, 524)
        Me.btnGetDocuments.Name = "btnGetDocuments"
        Me.btnGetDocuments.Size = New System.Drawing.Size(127, 34)
        Me.btnGetDocuments.TabIndex = 15
        Me.btnGetDocuments.Text = "Start Checking"
        '
        'MissingDocumentsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 563)
        Me.Controls.Add(Me.btnGetDocuments)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.btnExport)
        Me.Name = "MissingDocumentsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Missing Documents"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDocType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDocName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIssueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIcon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlIcon As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colDocTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlDocType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colDocNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGetDocuments As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colFileExt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedOn As DevExpress.XtraGrid.Columns.GridColumn
End Class
