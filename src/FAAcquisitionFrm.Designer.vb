<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAAcquisitionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FAAcquisitionFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.QBrowseFieldCtrl1 = New QBrowseFieldCtrl()
        Me.grdPostProfileItems = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocationName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcStartValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLifeSpan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSalvageValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcTermId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsActiveValue = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.RecordInfoCtl1 = New RecordInfoCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPostProfileItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActiveValue, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(731, 373)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.TextEdit1)
        Me.tabGeneral.Controls.Add(Me.grdPostProfileItems)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.QBrowseFieldCtrl1)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(725, 345)
        Me.tabGeneral.Text = "General"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(97, 34)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(242, 20)
        Me.TextEdit1.TabIndex = 22
        '
        'QBrowseFieldCtrl1
        '
        Me.QBrowseFieldCtrl1.Location = New System.Drawing.Point(97, 8)
        Me.QBrowseFieldCtrl1.Name = "QBrowseFieldCtrl1"
        Me.QBrowseFieldCtrl1.QBEnabled = True
        Me.QBrowseFieldCtrl1.QBText = ""
        Me.QBrowseFieldCtrl1.QBType = LORSAZO.Model.Common.ListType.Vendor
        Me.QBrowseFieldCtrl1.EditValue = -1
        Me.QBrowseFieldCtrl1.QBView = QuickBrowseView.ListView
        Me.QBrowseFieldCtrl1.Size = New System.Drawing.Size(242, 20)
        Me.QBrowseFieldCtrl1.TabIndex = 21
        '
        'grdPostProfileItems
        '
        Me.grdPostProfileItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPostProfileItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPostProfileItems.Location = New System.Drawing.Point(4, 64)
        Me.grdPostProfileItems.MainView = Me.grdView
        Me.grdPostProfileItems.Name = "grdPostProfileItems"
        Me.grdPostProfileItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkIsActiveValue})
        Me.grdPostProfileItems.Size = New System.Drawing.Size(716, 277)
        Me.grdPostProfileItems.TabIndex = 0
        Me.grdPostProfileItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemDescription, Me.colItemNo, Me.colCategoryName, Me.colLocationName, Me.colDeprcMethod, Me.colDeprcStartDate, Me.colDeprcStartValue, Me.colLifeSpan, Me.colSalvageValue, Me.colDeprcTermId})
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
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Item Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 0
        Me.colItemDescription.Width = 89
        '
        'colItemNo
        '
        Me.colItemNo.Caption = "Item #"
        Me.colItemNo.FieldName = "ItemNo"
        Me.colItemNo.Name = "colItemNo"
        Me.colItemNo.Visible = True
        Me.colItemNo.VisibleIndex = 1
        Me.colItemNo.Width = 53
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.Visible = True
        Me.colCategoryName.VisibleIndex = 2
        Me.colCategoryName.Width = 82
        '
        'colLocationName
        '
        Me.colLocationName.Caption = "Location"
        Me.colLocationName.FieldName = "LocationName"
        Me.colLocationName.Name = "colLocationName"
        Me.colLocationName.Visible = True
        Me.colLocationName.VisibleIndex = 3
        Me.colLocationName.Width = 71
        '
        'colDeprcMethod
        '
        Me.colDeprcMethod.Caption = "Deprc. Method"
        Me.colDeprcMethod.FieldName = "DeprcMethodId"
        Me.colDeprcMethod.Name = "colDeprcMethod"
        Me.colDeprcMethod.Visible = True
        Me.colDeprcMethod.VisibleIndex = 4
        Me.colDeprcMethod.Width = 76
        '
        'colDeprcStartDate
        '
        Me.colDeprcStartDate.Caption = "Start Date"
        Me.colDeprcStartDate.FieldName = "DeprcStartDate"
        Me.colDeprcStartDate.Name = "colDeprcStartDate"
        Me.colDeprcStartDate.Visible = True
        Me.colDeprcStartDate.VisibleIndex = 5
        Me.colDeprcStartDate.Width = 54
        '
        'colDeprcStartValue
        '
        Me.colDeprcStartValue.Caption = "Start Value"
        Me.colDeprcStartValue.FieldName = "DeprcStartValue"
        Me.colDeprcStartValue.Name = "colDeprcStartValue"
        Me.colDeprcStartValue.Visible = True
        Me.colDeprcStartValue.VisibleIndex = 6
        Me.colDeprcStartValue.Width = 144
        '
        'colLifeSpan
        '
        Me.colLifeSpan.Caption = "Life Span"
        Me.colLifeSpan.FieldName = "LifeSpan"
        Me.colLifeSpan.Name = "colLifeSpan"
        Me.colLifeSpan.Visible = True
        Me.colLifeSpan.VisibleIndex = 7
        '
        'colSalvageValue
        '
        Me.colSalvageValue.Caption = "Salvage Value"
        Me.colSalvageValue.FieldName = "SalvageValue"
        Me.colSalvageValue.Name = "colSalvageValue"
        Me.colSalvageValue.Visible = True
        Me.colSalvageValue.VisibleIndex = 9
        Me.colSalvageValue.Width = 89
        '
        'colDeprcTermId
        '
        Me.colDeprcTermId.Caption = "Term"
        Me.colDeprcTermId.FieldName = "DeprcTermId"
        Me.colDeprcTermId.Name = "colDeprcTermId"
        Me.colDeprcTermId.Visible = True
        Me.colDeprcTermId.VisibleIndex = 8
        '
        'chkIsActiveValue
        '
        Me.chkIsActiveValue.AutoHeight = False
        Me.chkIsActiveValue.Name = "chkIsActiveValue"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 42)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Invoice #:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl2.TabIndex = 14
        Me.LabelControl2.Text = "Vendor:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(653, 380)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(572, 380)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'RecordInfoCtl1
        '
        Me.RecordInfoCtl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RecordInfoCtl1.Location = New System.Drawing.Point(5, 381)
        Me.RecordInfoCtl1.Name = "RecordInfoCtl1"
        Me.RecordInfoCtl1.Size = New System.Drawing.Size(20, 20)
        Me.RecordInfoCtl1.TabIndex = 3
        '
        'FAAcquisitionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(737, 408)
        Me.Controls.Add(Me.RecordInfoCtl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAAcquisitionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fixed Assets Acquisition"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPostProfileItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActiveValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents RecordInfoCtl1 As RecordInfoCtl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdPostProfileItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkIsActiveValue As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcStartValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLifeSpan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalvageValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcTermId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QBrowseFieldCtrl1 As QBrowseFieldCtrl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
End Class
