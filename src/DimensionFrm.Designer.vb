<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DimensionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DimensionFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddChild = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddParent = New DevExpress.XtraEditors.SimpleButton()
        Me.trvValues = New DevExpress.XtraTreeList.TreeList()
        Me.colValue = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIsActive = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTypeId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ddlType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colValueNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAltValueNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblDimensionName = New DevExpress.XtraEditors.LabelControl()
        Me.txtDimensionName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.trvValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDimensionName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(789, 515)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnDelete)
        Me.tabGeneral.Controls.Add(Me.btnAddChild)
        Me.tabGeneral.Controls.Add(Me.btnAddParent)
        Me.tabGeneral.Controls.Add(Me.trvValues)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.lblDimensionName)
        Me.tabGeneral.Controls.Add(Me.txtDimensionName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(783, 487)
        Me.tabGeneral.Text = "General"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(750, 35)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(27, 23)
        Me.btnDelete.TabIndex = 23
        '
        'btnAddChild
        '
        Me.btnAddChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddChild.ImageOptions.Image = CType(resources.GetObject("btnAddChild.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddChild.Location = New System.Drawing.Point(719, 35)
        Me.btnAddChild.Name = "btnAddChild"
        Me.btnAddChild.Size = New System.Drawing.Size(27, 23)
        Me.btnAddChild.TabIndex = 22
        '
        'btnAddParent
        '
        Me.btnAddParent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddParent.ImageOptions.Image = CType(resources.GetObject("btnAddParent.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddParent.Location = New System.Drawing.Point(688, 35)
        Me.btnAddParent.Name = "btnAddParent"
        Me.btnAddParent.Size = New System.Drawing.Size(27, 23)
        Me.btnAddParent.TabIndex = 21
        '
        'trvValues
        '
        Me.trvValues.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvValues.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvValues.Appearance.FocusedRow.Options.UseFont = True
        Me.trvValues.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colValue, Me.colSortNo, Me.colIsActive, Me.colTypeId, Me.colValueNo, Me.colAltValueNo})
        Me.trvValues.Location = New System.Drawing.Point(5, 62)
        Me.trvValues.Name = "trvValues"
        Me.trvValues.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvValues.OptionsClipboard.CopyNodeHierarchy = DevExpress.Utils.DefaultBoolean.[True]
        Me.trvValues.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlType})
        Me.trvValues.SelectImageList = Me.SvgImageCollection1
        Me.trvValues.Size = New System.Drawing.Size(775, 420)
        Me.trvValues.TabIndex = 20
        '
        'colValue
        '
        Me.colValue.Caption = "Value"
        Me.colValue.FieldName = "Value"
        Me.colValue.MinWidth = 33
        Me.colValue.Name = "colValue"
        Me.colValue.Visible = True
        Me.colValue.VisibleIndex = 0
        Me.colValue.Width = 180
        '
        'colSortNo
        '
        Me.colSortNo.Caption = "Sort No"
        Me.colSortNo.FieldName = "SortNo"
        Me.colSortNo.Name = "colSortNo"
        Me.colSortNo.Visible = True
        Me.colSortNo.VisibleIndex = 4
        Me.colSortNo.Width = 53
        '
        'colIsActive
        '
        Me.colIsActive.Caption = "Active"
        Me.colIsActive.FieldName = "IsActive"
        Me.colIsActive.Name = "colIsActive"
        Me.colIsActive.Visible = True
        Me.colIsActive.VisibleIndex = 5
        Me.colIsActive.Width = 38
        '
        'colTypeId
        '
        Me.colTypeId.Caption = "Type"
        Me.colTypeId.ColumnEdit = Me.ddlType
        Me.colTypeId.FieldName = "TypeId"
        Me.colTypeId.Name = "colTypeId"
        Me.colTypeId.Visible = True
        Me.colTypeId.VisibleIndex = 3
        Me.colTypeId.Width = 58
        '
        'ddlType
        '
        Me.ddlType.AutoHeight = False
        Me.ddlType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "")})
        Me.ddlType.Name = "ddlType"
        Me.ddlType.NullText = ""
        '
        'colValueNo
        '
        Me.colValueNo.Caption = "Code"
        Me.colValueNo.FieldName = "ValueNo"
        Me.colValueNo.Name = "colValueNo"
        Me.colValueNo.OptionsColumn.AllowEdit = False
        Me.colValueNo.Visible = True
        Me.colValueNo.VisibleIndex = 1
        Me.colValueNo.Width = 66
        '
        'colAltValueNo
        '
        Me.colAltValueNo.Caption = "Alt. Code"
        Me.colAltValueNo.FieldName = "AltValueNo"
        Me.colAltValueNo.Name = "colAltValueNo"
        Me.colAltValueNo.Visible = True
        Me.colAltValueNo.VisibleIndex = 2
        Me.colAltValueNo.Width = 66
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("open", "image://svgimages/actions/open.svg")
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(7, 38)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(40, 13)
        Me.lblSortNo.TabIndex = 19
        Me.lblSortNo.Text = "Sort No:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(99, 36)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(75, 20)
        Me.txtSortNo.TabIndex = 18
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(180, 37)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 15
        '
        'lblDimensionName
        '
        Me.lblDimensionName.Location = New System.Drawing.Point(7, 12)
        Me.lblDimensionName.Name = "lblDimensionName"
        Me.lblDimensionName.Size = New System.Drawing.Size(82, 13)
        Me.lblDimensionName.TabIndex = 14
        Me.lblDimensionName.Text = "Dimension Name:"
        '
        'txtDimensionName
        '
        Me.txtDimensionName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDimensionName.Location = New System.Drawing.Point(99, 9)
        Me.txtDimensionName.Name = "txtDimensionName"
        Me.txtDimensionName.Size = New System.Drawing.Size(679, 20)
        Me.txtDimensionName.TabIndex = 13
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(795, 579)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'DimensionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 579)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DimensionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dimension"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.trvValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDimensionName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtDimensionName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDimensionName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents trvValues As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colValue As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSortNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents btnAddParent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddChild As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colIsActive As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTypeId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ddlType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colValueNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAltValueNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
End Class
