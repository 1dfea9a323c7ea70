<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotfPlanFrm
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.clrColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.grdItems = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGraceId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlGraceId = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFromValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtFromValue = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colValueType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlValueType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colImageIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlImageIndex = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPlanName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.tabAccess = New DevExpress.XtraTab.XtraTabPage()
        Me.chkSendToReportingTo = New DevExpress.XtraEditors.CheckEdit()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.colToValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtToValue = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.clrColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlGraceId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlValueType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAccess.SuspendLayout()
        CType(Me.chkSendToReportingTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToValue, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(453, 280)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabAccess})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.clrColor)
        Me.tabGeneral.Controls.Add(Me.grdItems)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.lblPlanName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(447, 252)
        Me.tabGeneral.Text = "General"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl1.TabIndex = 22
        Me.LabelControl1.Text = "Color:"
        '
        'clrColor
        '
        Me.clrColor.EditValue = System.Drawing.Color.Empty
        Me.clrColor.Location = New System.Drawing.Point(67, 36)
        Me.clrColor.Name = "clrColor"
        Me.clrColor.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.clrColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrColor.Size = New System.Drawing.Size(163, 20)
        Me.clrColor.TabIndex = 21
        '
        'grdItems
        '
        Me.grdItems.Location = New System.Drawing.Point(3, 62)
        Me.grdItems.MainView = Me.grdView
        Me.grdItems.Name = "grdItems"
        Me.grdItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlGraceId, Me.ddlValueType, Me.ddlImageIndex, Me.txtFromValue, Me.txtToValue})
        Me.grdItems.Size = New System.Drawing.Size(441, 187)
        Me.grdItems.TabIndex = 12
        Me.grdItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGraceId, Me.colFromValue, Me.colToValue, Me.colValueType, Me.colImageIndex})
        Me.grdView.GridControl = Me.grdItems
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colGraceId
        '
        Me.colGraceId.Caption = "Grace"
        Me.colGraceId.ColumnEdit = Me.ddlGraceId
        Me.colGraceId.FieldName = "GraceId"
        Me.colGraceId.Name = "colGraceId"
        Me.colGraceId.Visible = True
        Me.colGraceId.VisibleIndex = 0
        Me.colGraceId.Width = 84
        '
        'ddlGraceId
        '
        Me.ddlGraceId.AutoHeight = False
        Me.ddlGraceId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlGraceId.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlGraceId.Name = "ddlGraceId"
        Me.ddlGraceId.NullText = ""
        '
        'colFromValue
        '
        Me.colFromValue.Caption = "From"
        Me.colFromValue.ColumnEdit = Me.txtFromValue
        Me.colFromValue.FieldName = "FromValue"
        Me.colFromValue.Name = "colFromValue"
        Me.colFromValue.Visible = True
        Me.colFromValue.VisibleIndex = 1
        Me.colFromValue.Width = 56
        '
        'txtFromValue
        '
        Me.txtFromValue.AutoHeight = False
        Me.txtFromValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFromValue.Name = "txtFromValue"
        '
        'colValueType
        '
        Me.colValueType.Caption = "Value Type"
        Me.colValueType.ColumnEdit = Me.ddlValueType
        Me.colValueType.FieldName = "ValueTypeId"
        Me.colValueType.Name = "colValueType"
        Me.colValueType.Visible = True
        Me.colValueType.VisibleIndex = 3
        Me.colValueType.Width = 110
        '
        'ddlValueType
        '
        Me.ddlValueType.AutoHeight = False
        Me.ddlValueType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlValueType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlValueType.Name = "ddlValueType"
        Me.ddlValueType.NullText = ""
        '
        'colImageIndex
        '
        Me.colImageIndex.ColumnEdit = Me.ddlImageIndex
        Me.colImageIndex.FieldName = "ImageIndex"
        Me.colImageIndex.Name = "colImageIndex"
        Me.colImageIndex.Visible = True
        Me.colImageIndex.VisibleIndex = 4
        Me.colImageIndex.Width = 118
        '
        'ddlImageIndex
        '
        Me.ddlImageIndex.AutoHeight = False
        Me.ddlImageIndex.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlImageIndex.Name = "ddlImageIndex"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(299, 37)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(55, 19)
        Me.chkIsActive.TabIndex = 4
        '
        'lblPlanName
        '
        Me.lblPlanName.Location = New System.Drawing.Point(7, 13)
        Me.lblPlanName.Name = "lblPlanName"
        Me.lblPlanName.Size = New System.Drawing.Size(54, 13)
        Me.lblPlanName.TabIndex = 11
        Me.lblPlanName.Text = "Plan Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(67, 10)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(375, 20)
        Me.txtName.TabIndex = 1
        '
        'tabAccess
        '
        Me.tabAccess.Controls.Add(Me.chkSendToReportingTo)
        Me.tabAccess.Controls.Add(Me.AccessCtl1)
        Me.tabAccess.Name = "tabAccess"
        Me.tabAccess.Size = New System.Drawing.Size(359, 252)
        Me.tabAccess.Text = "Security"
        '
        'chkSendToReportingTo
        '
        Me.chkSendToReportingTo.Location = New System.Drawing.Point(3, 4)
        Me.chkSendToReportingTo.Name = "chkSendToReportingTo"
        Me.chkSendToReportingTo.Properties.Caption = "Notify the Direct Manager whose the employee is reporting to."
        Me.chkSendToReportingTo.Size = New System.Drawing.Size(351, 19)
        Me.chkSendToReportingTo.TabIndex = 5
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 26)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "utNotfPlan"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(359, 226)
        Me.AccessCtl1.TabIndex = 0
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(460, 343)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'colToValue
        '
        Me.colToValue.Caption = "To"
        Me.colToValue.ColumnEdit = Me.txtToValue
        Me.colToValue.FieldName = "ToValue"
        Me.colToValue.Name = "colToValue"
        Me.colToValue.Visible = True
        Me.colToValue.VisibleIndex = 2
        Me.colToValue.Width = 55
        '
        'txtToValue
        '
        Me.txtToValue.AutoHeight = False
        Me.txtToValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtToValue.Name = "txtToValue"
        '
        'NotfPlanFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 343)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NotfPlanFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notification Plan"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.clrColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlGraceId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlValueType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImageIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAccess.ResumeLayout(False)
        CType(Me.chkSendToReportingTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPlanName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents tabAccess As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As AccessCtl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGraceId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlGraceId As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colFromValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImageIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlValueType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlImageIndex As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents txtFromValue As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents chkSendToReportingTo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colToValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtToValue As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit

End Class
