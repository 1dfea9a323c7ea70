<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentUploadBulkFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentUploadBulkFrm))
        Me.colHasError = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIssueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTags = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpValidate = New DevExpress.XtraEditors.GroupControl()
        Me.prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.chkShowErrors = New DevExpress.XtraEditors.CheckEdit()
        Me.btnValidate = New DevExpress.XtraEditors.SimpleButton()
        Me.grpUpload = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFolder = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlDocType = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnSelectFolder = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpValidate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpValidate.SuspendLayout()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowErrors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUpload.SuspendLayout()
        CType(Me.grpFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFolder.SuspendLayout()
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colHasError
        '
        Me.colHasError.Caption = "Has Error"
        Me.colHasError.FieldName = "HasError"
        Me.colHasError.Name = "colHasError"
        Me.colHasError.OptionsColumn.AllowEdit = False
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(0, 0)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(1124, 574)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFileName, Me.colFileExt, Me.colFileSize, Me.colIssueDate, Me.colExpiryDate, Me.colNote, Me.colTags, Me.colDocName, Me.colDocNo, Me.colEmployeeName, Me.colEmployeeNo, Me.colHasError})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colHasError
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvData.FormatRules.Add(GridFormatRule1)
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsView.ShowGroupPanel = False
        '
        'colFileName
        '
        Me.colFileName.Caption = "File Name"
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.Visible = True
        Me.colFileName.VisibleIndex = 0
        Me.colFileName.Width = 159
        '
        'colFileExt
        '
        Me.colFileExt.Caption = "Ext."
        Me.colFileExt.FieldName = "FileExt"
        Me.colFileExt.Name = "colFileExt"
        Me.colFileExt.OptionsColumn.AllowEdit = False
        Me.colFileExt.Visible = True
        Me.colFileExt.VisibleIndex = 7
        Me.colFileExt.Width = 43
        '
        'colFileSize
        '
        Me.colFileSize.Caption = "Size (KB)"
        Me.colFileSize.FieldName = "FileSize"
        Me.colFileSize.Name = "colFileSize"
        Me.colFileSize.OptionsColumn.AllowEdit = False
        Me.colFileSize.Visible = True
        Me.colFileSize.VisibleIndex = 8
        Me.colFileSize.Width = 68
        '
        'colIssueDate
        '
        Me.colIssueDate.Caption = "Issue Date"
        Me.colIssueDate.FieldName = "IssueDate"
        Me.colIssueDate.Name = "colIssueDate"
        Me.colIssueDate.Visible = True
        Me.colIssueDate.VisibleIndex = 3
        Me.colIssueDate.Width = 85
        '
        'colExpiryDate
        '
        Me.colExpiryDate.Caption = "Expiry Date"
        Me.colExpiryDate.FieldName = "ExpiryDate"
        Me.colExpiryDate.Name = "colExpiryDate"
        Me.colExpiryDate.Visible = True
        Me.colExpiryDate.VisibleIndex = 4
        Me.colExpiryDate.Width = 85
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 5
        Me.colNote.Width = 85
        '
        'colTags
        '
        Me.colTags.Caption = "Tags"
        Me.colTags.FieldName = "Tags"
        Me.colTags.Name = "colTags"
        Me.colTags.Visible = True
        Me.colTags.VisibleIndex = 6
        Me.colTags.Width = 113
        '
        'colDocName
        '
        Me.colDocName.Caption = "Doc. Name"
        Me.colDocName.FieldName = "DocName"
        Me.colDocName.Name = "colDocName"
        Me.colDocName.Visible = True
        Me.colDocName.VisibleIndex = 2
        Me.colDocName.Width = 85
        '
        'colDocNo
        '
        Me.colDocNo.Caption = "Doc #"
        Me.colDocNo.FieldName = "DocNo"
        Me.colDocNo.Name = "colDocNo"
        Me.colDocNo.Visible = True
        Me.colDocNo.VisibleIndex = 1
        Me.colDocNo.Width = 85
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee Name"
        Me.colEmployeeName.FieldName = "EntityName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.OptionsColumn.AllowEdit = False
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 9
        Me.colEmployeeName.Width = 90
        '
        'colEmployeeNo
        '
        Me.colEmployeeNo.Caption = "Emp. #"
        Me.colEmployeeNo.FieldName = "EntityNo"
        Me.colEmployeeNo.Name = "colEmployeeNo"
        Me.colEmployeeNo.OptionsColumn.AllowEdit = False
        Me.colEmployeeNo.Visible = True
        Me.colEmployeeNo.VisibleIndex = 10
        Me.colEmployeeNo.Width = 93
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpValidate)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpUpload)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpFolder)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdData)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1305, 574)
        Me.SplitContainerControl1.SplitterPosition = 176
        Me.SplitContainerControl1.TabIndex = 18
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grpValidate
        '
        Me.grpValidate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpValidate.CaptionImageOptions.Image = CType(resources.GetObject("grpValidate.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpValidate.Controls.Add(Me.prg)
        Me.grpValidate.Controls.Add(Me.chkShowErrors)
        Me.grpValidate.Controls.Add(Me.btnValidate)
        Me.grpValidate.Location = New System.Drawing.Point(5, 125)
        Me.grpValidate.Name = "grpValidate"
        Me.grpValidate.Size = New System.Drawing.Size(167, 117)
        Me.grpValidate.TabIndex = 20
        Me.grpValidate.Text = "Validate data"
        Me.grpValidate.Visible = False
        '
        'prg
        '
        Me.prg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prg.Location = New System.Drawing.Point(5, 86)
        Me.prg.Name = "prg"
        Me.prg.Properties.ShowTitle = True
        Me.prg.Size = New System.Drawing.Size(156, 18)
        Me.prg.TabIndex = 33
        Me.prg.Visible = False
        '
        'chkShowErrors
        '
        Me.chkShowErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowErrors.Location = New System.Drawing.Point(8, 62)
        Me.chkShowErrors.Name = "chkShowErrors"
        Me.chkShowErrors.Properties.Caption = "Show Errors"
        Me.chkShowErrors.Size = New System.Drawing.Size(154, 19)
        Me.chkShowErrors.TabIndex = 16
        '
        'btnValidate
        '
        Me.btnValidate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValidate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnValidate.Appearance.Options.UseFont = True
        Me.btnValidate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnValidate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnValidate.ImageOptions.SvgImage = CType(resources.GetObject("btnValidate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnValidate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnValidate.Location = New System.Drawing.Point(6, 30)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(155, 25)
        Me.btnValidate.TabIndex = 15
        Me.btnValidate.Text = "Validate"
        '
        'grpUpload
        '
        Me.grpUpload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpUpload.CaptionImageOptions.Image = CType(resources.GetObject("grpUpload.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpUpload.Controls.Add(Me.btnSave)
        Me.grpUpload.Location = New System.Drawing.Point(5, 248)
        Me.grpUpload.Name = "grpUpload"
        Me.grpUpload.Size = New System.Drawing.Size(167, 72)
        Me.grpUpload.TabIndex = 21
        Me.grpUpload.Text = "Upload Documents"
        Me.grpUpload.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(5, 35)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(155, 25)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        '
        'grpFolder
        '
        Me.grpFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFolder.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.grpFolder.CaptionImageOptions.Image = CType(resources.GetObject("grpFolder.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpFolder.Controls.Add(Me.LabelControl1)
        Me.grpFolder.Controls.Add(Me.ddlDocType)
        Me.grpFolder.Controls.Add(Me.btnSelectFolder)
        Me.grpFolder.Location = New System.Drawing.Point(5, 5)
        Me.grpFolder.Name = "grpFolder"
        Me.grpFolder.Size = New System.Drawing.Size(167, 117)
        Me.grpFolder.TabIndex = 19
        Me.grpFolder.Text = "Folder && Doc. Type"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 70)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Text = "Document Type:"
        '
        'ddlDocType
        '
        Me.ddlDocType.Location = New System.Drawing.Point(5, 89)
        Me.ddlDocType.Name = "ddlDocType"
        Me.ddlDocType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDocType.Properties.NullText = ""
        Me.ddlDocType.Properties.ShowHeader = False
        Me.ddlDocType.Size = New System.Drawing.Size(155, 20)
        Me.ddlDocType.TabIndex = 1
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectFolder.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelectFolder.Appearance.Options.UseFont = True
        Me.btnSelectFolder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSelectFolder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSelectFolder.ImageOptions.SvgImage = CType(resources.GetObject("btnSelectFolder.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSelectFolder.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSelectFolder.Location = New System.Drawing.Point(6, 33)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.Size = New System.Drawing.Size(155, 25)
        Me.btnSelectFolder.TabIndex = 12
        Me.btnSelectFolder.Text = "Select Folder..."
        '
        'DocumentUploadBulkFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1305, 574)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "DocumentUploadBulkFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documents Upload"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpValidate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpValidate.ResumeLayout(False)
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowErrors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUpload.ResumeLayout(False)
        CType(Me.grpFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFolder.ResumeLayout(False)
        Me.grpFolder.PerformLayout()
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHasError As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFolder As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSelectFolder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpValidate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnValidate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkShowErrors As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileExt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIssueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTags As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlDocType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
