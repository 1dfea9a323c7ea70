<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataLocalizationFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataLocalizationFrm))
        Me.ddlTranslationType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDataType = New DevExpress.XtraEditors.LabelControl()
        Me.grdTranslation = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecordId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecordName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTranslation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCompany = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.dtpExchDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.txtExchRate = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLanguage = New DevExpress.XtraEditors.LabelControl()
        Me.ddlLanguage = New DevExpress.XtraEditors.LookUpEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.ddlTranslationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTranslation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExchDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExchDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlTranslationType
        '
        Me.ddlTranslationType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlTranslationType.Location = New System.Drawing.Point(104, 11)
        Me.ddlTranslationType.Name = "ddlTranslationType"
        Me.ddlTranslationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTranslationType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlTranslationType.Properties.NullText = ""
        Me.ddlTranslationType.Properties.ShowHeader = False
        Me.ddlTranslationType.Size = New System.Drawing.Size(294, 20)
        Me.ddlTranslationType.TabIndex = 19
        '
        'lblDataType
        '
        Me.lblDataType.Location = New System.Drawing.Point(12, 15)
        Me.lblDataType.Name = "lblDataType"
        Me.lblDataType.Size = New System.Drawing.Size(52, 13)
        Me.lblDataType.TabIndex = 20
        Me.lblDataType.Text = "Data type:"
        '
        'grdTranslation
        '
        Me.grdTranslation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTranslation.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdTranslation.Location = New System.Drawing.Point(5, 37)
        Me.grdTranslation.MainView = Me.grdView
        Me.grdTranslation.Name = "grdTranslation"
        Me.grdTranslation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlCompany, Me.ddlCurrency, Me.dtpExchDate, Me.txtExchRate})
        Me.grdTranslation.Size = New System.Drawing.Size(620, 354)
        Me.grdTranslation.TabIndex = 21
        Me.grdTranslation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecordId, Me.colRecordName, Me.colTranslation})
        Me.grdView.GridControl = Me.grdTranslation
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsFind.ShowCloseButton = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colRecordId
        '
        Me.colRecordId.Caption = "Id"
        Me.colRecordId.FieldName = "RecordId"
        Me.colRecordId.Name = "colRecordId"
        Me.colRecordId.OptionsColumn.AllowEdit = False
        Me.colRecordId.Visible = True
        Me.colRecordId.VisibleIndex = 0
        Me.colRecordId.Width = 73
        '
        'colRecordName
        '
        Me.colRecordName.Caption = "Default"
        Me.colRecordName.FieldName = "RecordName"
        Me.colRecordName.Name = "colRecordName"
        Me.colRecordName.OptionsColumn.AllowEdit = False
        Me.colRecordName.Visible = True
        Me.colRecordName.VisibleIndex = 1
        Me.colRecordName.Width = 162
        '
        'colTranslation
        '
        Me.colTranslation.Caption = "Translation"
        Me.colTranslation.FieldName = "TranslationText"
        Me.colTranslation.Name = "colTranslation"
        Me.colTranslation.Visible = True
        Me.colTranslation.VisibleIndex = 2
        Me.colTranslation.Width = 367
        '
        'ddlCompany
        '
        Me.ddlCompany.AutoHeight = False
        Me.ddlCompany.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCompany.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "CompanyName")})
        Me.ddlCompany.Name = "ddlCompany"
        Me.ddlCompany.NullText = ""
        Me.ddlCompany.ShowFooter = False
        Me.ddlCompany.ShowHeader = False
        Me.ddlCompany.ShowLines = False
        '
        'ddlCurrency
        '
        Me.ddlCurrency.AutoHeight = False
        Me.ddlCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "CurrencyCode")})
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.NullText = ""
        Me.ddlCurrency.ShowFooter = False
        Me.ddlCurrency.ShowHeader = False
        Me.ddlCurrency.ShowLines = False
        '
        'dtpExchDate
        '
        Me.dtpExchDate.AutoHeight = False
        Me.dtpExchDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExchDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExchDate.Name = "dtpExchDate"
        '
        'txtExchRate
        '
        Me.txtExchRate.AutoHeight = False
        Me.txtExchRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtExchRate.Name = "txtExchRate"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(468, 397)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(549, 397)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(599, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(26, 23)
        Me.btnRefresh.TabIndex = 24
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(404, 15)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(51, 13)
        Me.lblLanguage.TabIndex = 26
        Me.lblLanguage.Text = "Language:"
        '
        'ddlLanguage
        '
        Me.ddlLanguage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlLanguage.Location = New System.Drawing.Point(461, 11)
        Me.ddlLanguage.Name = "ddlLanguage"
        Me.ddlLanguage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlLanguage.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlLanguage.Properties.NullText = ""
        Me.ddlLanguage.Properties.ShowHeader = False
        Me.ddlLanguage.Size = New System.Drawing.Size(129, 20)
        Me.ddlLanguage.TabIndex = 25
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DataLocalizationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 424)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.ddlLanguage)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grdTranslation)
        Me.Controls.Add(Me.lblDataType)
        Me.Controls.Add(Me.ddlTranslationType)
        Me.Name = "DataLocalizationFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Localization"
        CType(Me.ddlTranslationType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTranslation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExchDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExchDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ddlTranslationType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDataType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdTranslation As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddlCompany As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents dtpExchDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents txtExchRate As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colRecordId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecordName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTranslation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLanguage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlLanguage As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
