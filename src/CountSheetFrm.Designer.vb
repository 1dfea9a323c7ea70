<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CountSheetFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CountSheetFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.ddlWarehouse = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.colLookupName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetProducts = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabLines = New DevExpress.XtraTab.XtraTabPage()
        Me.lblItemProductNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarcode = New DevExpress.XtraEditors.TextEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShortDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.tabNote = New DevExpress.XtraTab.XtraTabPage()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.dtpCountDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblPreparedOn = New DevExpress.XtraEditors.LabelControl()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.qbCountBy = New LORSAZO.QBrowseFieldCtrl()
        Me.lblPreparedBy = New DevExpress.XtraEditors.LabelControl()
        Me.lblSheetName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabLines.SuspendLayout()
        CType(Me.txtBarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNote.SuspendLayout()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCountDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCountDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(911, 529)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.ddlWarehouse)
        Me.tabGeneral.Controls.Add(Me.btnBarcodePrint)
        Me.tabGeneral.Controls.Add(Me.btnGetProducts)
        Me.tabGeneral.Controls.Add(Me.XtraTabControl2)
        Me.tabGeneral.Controls.Add(Me.dtpCountDate)
        Me.tabGeneral.Controls.Add(Me.lblPreparedOn)
        Me.tabGeneral.Controls.Add(Me.lblWarehouse)
        Me.tabGeneral.Controls.Add(Me.qbCountBy)
        Me.tabGeneral.Controls.Add(Me.lblPreparedBy)
        Me.tabGeneral.Controls.Add(Me.lblSheetName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(905, 501)
        Me.tabGeneral.Text = "General"
        '
        'ddlWarehouse
        '
        Me.ddlWarehouse.EditValue = ""
        Me.ddlWarehouse.Location = New System.Drawing.Point(99, 36)
        Me.ddlWarehouse.Name = "ddlWarehouse"
        Me.ddlWarehouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWarehouse.Properties.TreeList = Me.TreeListLookUpEdit1TreeList
        Me.ddlWarehouse.Size = New System.Drawing.Size(253, 20)
        Me.ddlWarehouse.TabIndex = 1
        '
        'TreeListLookUpEdit1TreeList
        '
        Me.TreeListLookUpEdit1TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colLookupName})
        Me.TreeListLookUpEdit1TreeList.Location = New System.Drawing.Point(184, 150)
        Me.TreeListLookUpEdit1TreeList.Name = "TreeListLookUpEdit1TreeList"
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowColumns = False
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndicator = False
        Me.TreeListLookUpEdit1TreeList.Size = New System.Drawing.Size(489, 200)
        Me.TreeListLookUpEdit1TreeList.TabIndex = 0
        '
        'colLookupName
        '
        Me.colLookupName.Caption = "LookupName"
        Me.colLookupName.FieldName = "LookupName"
        Me.colLookupName.Name = "colLookupName"
        Me.colLookupName.Visible = True
        Me.colLookupName.VisibleIndex = 0
        '
        'btnBarcodePrint
        '
        Me.btnBarcodePrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBarcodePrint.ImageOptions.SvgImage = CType(resources.GetObject("btnBarcodePrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBarcodePrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBarcodePrint.Location = New System.Drawing.Point(439, 35)
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(31, 23)
        Me.btnBarcodePrint.TabIndex = 44
        '
        'btnGetProducts
        '
        Me.btnGetProducts.Location = New System.Drawing.Point(358, 35)
        Me.btnGetProducts.Name = "btnGetProducts"
        Me.btnGetProducts.Size = New System.Drawing.Size(75, 23)
        Me.btnGetProducts.TabIndex = 7
        Me.btnGetProducts.Text = "Get Products"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.Location = New System.Drawing.Point(6, 62)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabLines
        Me.XtraTabControl2.Size = New System.Drawing.Size(892, 436)
        Me.XtraTabControl2.TabIndex = 4
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabLines, Me.tabNote})
        '
        'tabLines
        '
        Me.tabLines.Controls.Add(Me.lblItemProductNo)
        Me.tabLines.Controls.Add(Me.txtBarcode)
        Me.tabLines.Controls.Add(Me.btnRefresh)
        Me.tabLines.Controls.Add(Me.grdData)
        Me.tabLines.Name = "tabLines"
        Me.tabLines.Size = New System.Drawing.Size(886, 408)
        Me.tabLines.Text = "Lines"
        '
        'lblItemProductNo
        '
        Me.lblItemProductNo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblItemProductNo.Appearance.Options.UseFont = True
        Me.lblItemProductNo.Location = New System.Drawing.Point(6, 13)
        Me.lblItemProductNo.Name = "lblItemProductNo"
        Me.lblItemProductNo.Size = New System.Drawing.Size(80, 13)
        Me.lblItemProductNo.TabIndex = 6
        Me.lblItemProductNo.Text = "Item Barcode:"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(116, 9)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(216, 20)
        Me.txtBarcode.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(338, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(4, 36)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus})
        Me.grdData.Size = New System.Drawing.Size(877, 367)
        Me.grdData.TabIndex = 2
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colShortDescription, Me.colUPC, Me.colQuantity, Me.colCount, Me.colNote, Me.colProductNo})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsDetail.SmartDetailExpand = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ProductName", "{0}")})
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 122
        '
        'colShortDescription
        '
        Me.colShortDescription.Caption = "Description"
        Me.colShortDescription.FieldName = "ShortDescription"
        Me.colShortDescription.Name = "colShortDescription"
        Me.colShortDescription.OptionsColumn.AllowEdit = False
        Me.colShortDescription.Visible = True
        Me.colShortDescription.VisibleIndex = 3
        Me.colShortDescription.Width = 203
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 2
        Me.colUPC.Width = 122
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.AllowEdit = False
        Me.colQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "SUM={0:0.##}")})
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 4
        '
        'colCount
        '
        Me.colCount.Caption = "Count"
        Me.colCount.FieldName = "Count"
        Me.colCount.Name = "colCount"
        Me.colCount.Visible = True
        Me.colCount.VisibleIndex = 5
        Me.colCount.Width = 63
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 6
        Me.colNote.Width = 178
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.OptionsColumn.AllowEdit = False
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 1
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'tabNote
        '
        Me.tabNote.Controls.Add(Me.txtNote)
        Me.tabNote.Name = "tabNote"
        Me.tabNote.Size = New System.Drawing.Size(886, 408)
        Me.tabNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(5, 5)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(876, 398)
        Me.txtNote.TabIndex = 0
        '
        'dtpCountDate
        '
        Me.dtpCountDate.EditValue = Nothing
        Me.dtpCountDate.Location = New System.Drawing.Point(612, 36)
        Me.dtpCountDate.Name = "dtpCountDate"
        Me.dtpCountDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpCountDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCountDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCountDate.Size = New System.Drawing.Size(253, 20)
        Me.dtpCountDate.TabIndex = 3
        '
        'lblPreparedOn
        '
        Me.lblPreparedOn.Location = New System.Drawing.Point(531, 39)
        Me.lblPreparedOn.Name = "lblPreparedOn"
        Me.lblPreparedOn.Size = New System.Drawing.Size(63, 13)
        Me.lblPreparedOn.TabIndex = 38
        Me.lblPreparedOn.Text = "Prepared on:"
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(11, 40)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(59, 13)
        Me.lblWarehouse.TabIndex = 36
        Me.lblWarehouse.Text = "Warehouse:"
        '
        'qbCountBy
        '
        Me.qbCountBy.EditValue = -1
        Me.qbCountBy.Location = New System.Drawing.Point(612, 10)
        Me.qbCountBy.Name = "qbCountBy"
        Me.qbCountBy.QBActiveOnly = True
        Me.qbCountBy.QBEnabled = True
        Me.qbCountBy.QBParam1 = -1
        Me.qbCountBy.QBParam2 = -1
        Me.qbCountBy.QBText = ""
        Me.qbCountBy.QBType = LORSAZO.Model.Common.ListType.Users
        Me.qbCountBy.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbCountBy.Size = New System.Drawing.Size(253, 20)
        Me.qbCountBy.TabIndex = 2
        Me.qbCountBy.TextFontSize = 8.25!
        '
        'lblPreparedBy
        '
        Me.lblPreparedBy.Location = New System.Drawing.Point(531, 13)
        Me.lblPreparedBy.Name = "lblPreparedBy"
        Me.lblPreparedBy.Size = New System.Drawing.Size(63, 13)
        Me.lblPreparedBy.TabIndex = 14
        Me.lblPreparedBy.Text = "Prepared by:"
        '
        'lblSheetName
        '
        Me.lblSheetName.Location = New System.Drawing.Point(11, 13)
        Me.lblSheetName.Name = "lblSheetName"
        Me.lblSheetName.Size = New System.Drawing.Size(62, 13)
        Me.lblSheetName.TabIndex = 17
        Me.lblSheetName.Text = "Sheet Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(99, 10)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(253, 20)
        Me.txtName.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(918, 592)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'CountSheetFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 592)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CountSheetFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Count Sheet"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabLines.ResumeLayout(False)
        Me.tabLines.PerformLayout()
        CType(Me.txtBarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNote.ResumeLayout(False)
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCountDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCountDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblSheetName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPreparedBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents qbCountBy As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCountDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPreparedOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabLines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabNote As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblItemProductNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBarcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGetProducts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBarcodePrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colLookupName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
End Class
