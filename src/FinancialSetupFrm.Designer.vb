<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinancialSetupFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinancialSetupFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSPAccounts = New DevExpress.XtraTab.XtraTabPage()
        Me.grdSPAccounts = New DevExpress.XtraGrid.GridControl()
        Me.grdvSPAccounts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSPDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSPAccountTypeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSPGLAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabPaymentPost = New DevExpress.XtraTab.XtraTabPage()
        Me.grdPaymentPostSetup = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlTransType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCurrencyId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPaymentMethodId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPaymentMethod = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colMachineId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlBankMachines = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAccountType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAccountType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabSPAccounts.SuspendLayout()
        CType(Me.grdSPAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvSPAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPaymentPost.SuspendLayout()
        CType(Me.grdPaymentPostSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTransType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBankMachines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAccountType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabSPAccounts
        Me.XtraTabControl1.Size = New System.Drawing.Size(736, 381)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSPAccounts, Me.tabPaymentPost})
        '
        'tabSPAccounts
        '
        Me.tabSPAccounts.Controls.Add(Me.grdSPAccounts)
        Me.tabSPAccounts.Name = "tabSPAccounts"
        Me.tabSPAccounts.Size = New System.Drawing.Size(730, 353)
        Me.tabSPAccounts.Text = "Special Accounts"
        '
        'grdSPAccounts
        '
        Me.grdSPAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSPAccounts.Location = New System.Drawing.Point(0, 0)
        Me.grdSPAccounts.MainView = Me.grdvSPAccounts
        Me.grdSPAccounts.Name = "grdSPAccounts"
        Me.grdSPAccounts.Size = New System.Drawing.Size(730, 353)
        Me.grdSPAccounts.TabIndex = 0
        Me.grdSPAccounts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSPAccounts})
        '
        'grdvSPAccounts
        '
        Me.grdvSPAccounts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSPDescription, Me.colSPAccountTypeCode, Me.colSPGLAccount})
        Me.grdvSPAccounts.GridControl = Me.grdSPAccounts
        Me.grdvSPAccounts.Name = "grdvSPAccounts"
        Me.grdvSPAccounts.OptionsView.ShowGroupPanel = False
        '
        'colSPDescription
        '
        Me.colSPDescription.Caption = "Description"
        Me.colSPDescription.FieldName = "SPAccountTypeName"
        Me.colSPDescription.Name = "colSPDescription"
        Me.colSPDescription.OptionsColumn.AllowEdit = False
        Me.colSPDescription.Visible = True
        Me.colSPDescription.VisibleIndex = 1
        '
        'colSPAccountTypeCode
        '
        Me.colSPAccountTypeCode.Caption = "Code"
        Me.colSPAccountTypeCode.FieldName = "SPAccountTypeCode"
        Me.colSPAccountTypeCode.Name = "colSPAccountTypeCode"
        Me.colSPAccountTypeCode.OptionsColumn.AllowEdit = False
        Me.colSPAccountTypeCode.Visible = True
        Me.colSPAccountTypeCode.VisibleIndex = 0
        '
        'colSPGLAccount
        '
        Me.colSPGLAccount.Caption = "GL Account"
        Me.colSPGLAccount.FieldName = "AccountName"
        Me.colSPGLAccount.Name = "colSPGLAccount"
        Me.colSPGLAccount.OptionsColumn.AllowEdit = False
        Me.colSPGLAccount.Visible = True
        Me.colSPGLAccount.VisibleIndex = 2
        '
        'tabPaymentPost
        '
        Me.tabPaymentPost.Controls.Add(Me.grdPaymentPostSetup)
        Me.tabPaymentPost.Name = "tabPaymentPost"
        Me.tabPaymentPost.Size = New System.Drawing.Size(730, 353)
        Me.tabPaymentPost.Text = "Payments Post"
        '
        'grdPaymentPostSetup
        '
        Me.grdPaymentPostSetup.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPaymentPostSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPaymentPostSetup.Location = New System.Drawing.Point(0, 0)
        Me.grdPaymentPostSetup.MainView = Me.grdView
        Me.grdPaymentPostSetup.Name = "grdPaymentPostSetup"
        Me.grdPaymentPostSetup.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.ddlBankMachines, Me.ddlCurrency, Me.ddlPaymentMethod, Me.ddlTransType, Me.ddlAccountType})
        Me.grdPaymentPostSetup.Size = New System.Drawing.Size(730, 353)
        Me.grdPaymentPostSetup.TabIndex = 31
        Me.grdPaymentPostSetup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdView.Appearance.TopNewRow.Options.UseFont = True
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransTypeId, Me.colCurrencyId, Me.colPaymentMethodId, Me.colMachineId, Me.colAccountType, Me.colAccountName})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Non Posted Vouchers Formatting"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Name = "BBF Formatting"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = ""
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.grdView.FormatRules.Add(GridFormatRule1)
        Me.grdView.FormatRules.Add(GridFormatRule2)
        Me.grdView.GridControl = Me.grdPaymentPostSetup
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.KeepFocusedRowOnUpdate = False
        Me.grdView.OptionsCustomization.AllowSort = False
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colTransTypeId
        '
        Me.colTransTypeId.Caption = "Trans. Type"
        Me.colTransTypeId.ColumnEdit = Me.ddlTransType
        Me.colTransTypeId.FieldName = "TransTypeId"
        Me.colTransTypeId.Name = "colTransTypeId"
        Me.colTransTypeId.Visible = True
        Me.colTransTypeId.VisibleIndex = 0
        Me.colTransTypeId.Width = 118
        '
        'ddlTransType
        '
        Me.ddlTransType.AutoHeight = False
        Me.ddlTransType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTransType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlTransType.Name = "ddlTransType"
        Me.ddlTransType.NullText = ""
        Me.ddlTransType.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ddlTransType.ShowFooter = False
        Me.ddlTransType.ShowHeader = False
        '
        'colCurrencyId
        '
        Me.colCurrencyId.Caption = "Currency"
        Me.colCurrencyId.ColumnEdit = Me.ddlCurrency
        Me.colCurrencyId.FieldName = "CurrencyId"
        Me.colCurrencyId.Name = "colCurrencyId"
        Me.colCurrencyId.Visible = True
        Me.colCurrencyId.VisibleIndex = 1
        Me.colCurrencyId.Width = 108
        '
        'ddlCurrency
        '
        Me.ddlCurrency.AutoHeight = False
        Me.ddlCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCurrency.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.NullText = ""
        Me.ddlCurrency.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ddlCurrency.ShowFooter = False
        Me.ddlCurrency.ShowHeader = False
        '
        'colPaymentMethodId
        '
        Me.colPaymentMethodId.Caption = "Payment Method"
        Me.colPaymentMethodId.ColumnEdit = Me.ddlPaymentMethod
        Me.colPaymentMethodId.FieldName = "PaymentMethodId"
        Me.colPaymentMethodId.Name = "colPaymentMethodId"
        Me.colPaymentMethodId.Visible = True
        Me.colPaymentMethodId.VisibleIndex = 2
        Me.colPaymentMethodId.Width = 120
        '
        'ddlPaymentMethod
        '
        Me.ddlPaymentMethod.AutoHeight = False
        Me.ddlPaymentMethod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPaymentMethod.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlPaymentMethod.Name = "ddlPaymentMethod"
        Me.ddlPaymentMethod.NullText = ""
        Me.ddlPaymentMethod.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ddlPaymentMethod.ShowFooter = False
        Me.ddlPaymentMethod.ShowHeader = False
        '
        'colMachineId
        '
        Me.colMachineId.Caption = "Machine"
        Me.colMachineId.ColumnEdit = Me.ddlBankMachines
        Me.colMachineId.FieldName = "MachineId"
        Me.colMachineId.Name = "colMachineId"
        Me.colMachineId.Visible = True
        Me.colMachineId.VisibleIndex = 3
        Me.colMachineId.Width = 111
        '
        'ddlBankMachines
        '
        Me.ddlBankMachines.AutoHeight = False
        Me.ddlBankMachines.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBankMachines.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlBankMachines.Name = "ddlBankMachines"
        Me.ddlBankMachines.NullText = ""
        Me.ddlBankMachines.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ddlBankMachines.ShowFooter = False
        Me.ddlBankMachines.ShowHeader = False
        '
        'colAccountType
        '
        Me.colAccountType.Caption = "Account Type"
        Me.colAccountType.ColumnEdit = Me.ddlAccountType
        Me.colAccountType.FieldName = "AccountTypeId"
        Me.colAccountType.Name = "colAccountType"
        Me.colAccountType.Visible = True
        Me.colAccountType.VisibleIndex = 4
        Me.colAccountType.Width = 98
        '
        'ddlAccountType
        '
        Me.ddlAccountType.AutoHeight = False
        Me.ddlAccountType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAccountType.Name = "ddlAccountType"
        '
        'colAccountName
        '
        Me.colAccountName.Caption = "Account Name"
        Me.colAccountName.FieldName = "AccountName"
        Me.colAccountName.Name = "colAccountName"
        Me.colAccountName.OptionsColumn.AllowEdit = False
        Me.colAccountName.Visible = True
        Me.colAccountName.VisibleIndex = 5
        Me.colAccountName.Width = 157
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(653, 387)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(572, 387)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'FinancialSetupFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 414)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FinancialSetupFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Financial Setup"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabSPAccounts.ResumeLayout(False)
        CType(Me.grdSPAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvSPAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPaymentPost.ResumeLayout(False)
        CType(Me.grdPaymentPostSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTransType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBankMachines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAccountType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabSPAccounts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdPaymentPostSetup As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlTransType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCurrencyId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colPaymentMethodId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPaymentMethod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colMachineId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlBankMachines As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents tabPaymentPost As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdSPAccounts As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSPAccounts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSPDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSPAccountTypeCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSPGLAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlAccountType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
