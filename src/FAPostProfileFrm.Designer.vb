<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAPostProfileFrm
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.grdPostProfileItems = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAssetsAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDbAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCrAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsActiveValue = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.lblProfileName = New DevExpress.XtraEditors.LabelControl()
        Me.lblBasedOn = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.ddlPostProfileLevel = New DevExpress.XtraEditors.LookUpEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.grdPostProfileItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActiveValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPostProfileLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(611, 409)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.grdPostProfileItems)
        Me.tabGeneral.Controls.Add(Me.lblProfileName)
        Me.tabGeneral.Controls.Add(Me.lblBasedOn)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.ddlPostProfileLevel)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(605, 381)
        Me.tabGeneral.Text = "General"
        '
        'grdPostProfileItems
        '
        Me.grdPostProfileItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPostProfileItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPostProfileItems.Location = New System.Drawing.Point(5, 63)
        Me.grdPostProfileItems.MainView = Me.grdView
        Me.grdPostProfileItems.Name = "grdPostProfileItems"
        Me.grdPostProfileItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkIsActiveValue})
        Me.grdPostProfileItems.Size = New System.Drawing.Size(595, 313)
        Me.grdPostProfileItems.TabIndex = 0
        Me.grdPostProfileItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRefName, Me.colAssetsAccountName, Me.colDbAccountName, Me.colCrAccountName})
        Me.grdView.GridControl = Me.grdPostProfileItems
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colRefName
        '
        Me.colRefName.Caption = "Ref"
        Me.colRefName.FieldName = "RefName"
        Me.colRefName.Name = "colRefName"
        Me.colRefName.OptionsColumn.AllowEdit = False
        Me.colRefName.Visible = True
        Me.colRefName.VisibleIndex = 0
        '
        'colAssetsAccountName
        '
        Me.colAssetsAccountName.Caption = "Assets Account"
        Me.colAssetsAccountName.FieldName = "AssetsAccountName"
        Me.colAssetsAccountName.Name = "colAssetsAccountName"
        Me.colAssetsAccountName.OptionsColumn.AllowEdit = False
        Me.colAssetsAccountName.Visible = True
        Me.colAssetsAccountName.VisibleIndex = 1
        '
        'colDbAccountName
        '
        Me.colDbAccountName.Caption = "Debit Account"
        Me.colDbAccountName.FieldName = "DbAccountName"
        Me.colDbAccountName.Name = "colDbAccountName"
        Me.colDbAccountName.OptionsColumn.AllowEdit = False
        Me.colDbAccountName.Visible = True
        Me.colDbAccountName.VisibleIndex = 2
        '
        'colCrAccountName
        '
        Me.colCrAccountName.Caption = "Credit Account"
        Me.colCrAccountName.FieldName = "CrAccountName"
        Me.colCrAccountName.Name = "colCrAccountName"
        Me.colCrAccountName.OptionsColumn.AllowEdit = False
        Me.colCrAccountName.Visible = True
        Me.colCrAccountName.VisibleIndex = 3
        '
        'chkIsActiveValue
        '
        Me.chkIsActiveValue.AutoHeight = False
        Me.chkIsActiveValue.Name = "chkIsActiveValue"
        '
        'lblProfileName
        '
        Me.lblProfileName.Location = New System.Drawing.Point(11, 14)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(64, 13)
        Me.lblProfileName.TabIndex = 14
        Me.lblProfileName.Text = "Profile Name:"
        '
        'lblBasedOn
        '
        Me.lblBasedOn.Location = New System.Drawing.Point(11, 40)
        Me.lblBasedOn.Name = "lblBasedOn"
        Me.lblBasedOn.Size = New System.Drawing.Size(48, 13)
        Me.lblBasedOn.TabIndex = 18
        Me.lblBasedOn.Text = "Based on:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(99, 11)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(501, 20)
        Me.txtName.TabIndex = 0
        '
        'ddlPostProfileLevel
        '
        Me.ddlPostProfileLevel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlPostProfileLevel.Location = New System.Drawing.Point(99, 37)
        Me.ddlPostProfileLevel.Name = "ddlPostProfileLevel"
        Me.ddlPostProfileLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPostProfileLevel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPostProfileLevel.Properties.NullText = ""
        Me.ddlPostProfileLevel.Properties.ShowHeader = False
        Me.ddlPostProfileLevel.Size = New System.Drawing.Size(501, 20)
        Me.ddlPostProfileLevel.TabIndex = 2
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(618, 472)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'FAPostProfileFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 472)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAPostProfileFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Post Profile"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.grdPostProfileItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActiveValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPostProfileLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProfileName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdPostProfileItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkIsActiveValue As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents lblBasedOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPostProfileLevel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colRefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDbAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCrAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents colAssetsAccountName As DevExpress.XtraGrid.Columns.GridColumn
End Class
