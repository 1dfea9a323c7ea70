<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAPeriodicDeprcFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FAPeriodicDeprcFrm))
        Me.grdItemDeprc = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBarcodeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocationName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcStartValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcExpense = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCumulDeprc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetBookValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeprcYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIsTaken = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dtpDeprcPeriod = New DevExpress.XtraEditors.DateEdit()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPost = New DevExpress.XtraEditors.SimpleButton()
        Me.ddlPostProfile = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPostProfile = New DevExpress.XtraEditors.LabelControl()
        Me.lblAsOf = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.chkManual = New DevExpress.XtraEditors.CheckEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.dtpFullyDeprc = New DevExpress.XtraEditors.DateEdit()
        Me.lblFullyDeprc = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdItemDeprc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsTaken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeprcPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeprcPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPostProfile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkManual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.dtpFullyDeprc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFullyDeprc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdItemDeprc
        '
        Me.grdItemDeprc.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdItemDeprc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdItemDeprc.Location = New System.Drawing.Point(0, 0)
        Me.grdItemDeprc.MainView = Me.grdView
        Me.grdItemDeprc.Name = "grdItemDeprc"
        Me.grdItemDeprc.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkIsTaken})
        Me.grdItemDeprc.Size = New System.Drawing.Size(859, 364)
        Me.grdItemDeprc.TabIndex = 8
        Me.grdItemDeprc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBarcodeNo, Me.colItemName, Me.colCategoryName, Me.colLocationName, Me.colMonth, Me.colDeprcStartValue, Me.colDeprcExpense, Me.colCumulDeprc, Me.colNetBookValue, Me.colDeprcYear})
        Me.grdView.GridControl = Me.grdItemDeprc
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsView.ShowFooter = True
        '
        'colBarcodeNo
        '
        Me.colBarcodeNo.Caption = "Barcode"
        Me.colBarcodeNo.FieldName = "BarcodeNo"
        Me.colBarcodeNo.Name = "colBarcodeNo"
        Me.colBarcodeNo.Visible = True
        Me.colBarcodeNo.VisibleIndex = 2
        Me.colBarcodeNo.Width = 69
        '
        'colItemName
        '
        Me.colItemName.Caption = "Item Name"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.Visible = True
        Me.colItemName.VisibleIndex = 3
        Me.colItemName.Width = 69
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.Visible = True
        Me.colCategoryName.VisibleIndex = 4
        Me.colCategoryName.Width = 69
        '
        'colLocationName
        '
        Me.colLocationName.Caption = "Location"
        Me.colLocationName.FieldName = "LocationName"
        Me.colLocationName.Name = "colLocationName"
        Me.colLocationName.Visible = True
        Me.colLocationName.VisibleIndex = 5
        Me.colLocationName.Width = 69
        '
        'colMonth
        '
        Me.colMonth.Caption = "Month"
        Me.colMonth.FieldName = "DeprcMonth"
        Me.colMonth.Name = "colMonth"
        Me.colMonth.Visible = True
        Me.colMonth.VisibleIndex = 1
        Me.colMonth.Width = 43
        '
        'colDeprcStartValue
        '
        Me.colDeprcStartValue.Caption = "Start Value"
        Me.colDeprcStartValue.FieldName = "DeprcStartValue"
        Me.colDeprcStartValue.Name = "colDeprcStartValue"
        Me.colDeprcStartValue.Visible = True
        Me.colDeprcStartValue.VisibleIndex = 6
        Me.colDeprcStartValue.Width = 72
        '
        'colDeprcExpense
        '
        Me.colDeprcExpense.Caption = "Deprc."
        Me.colDeprcExpense.FieldName = "DeprcExpense"
        Me.colDeprcExpense.Name = "colDeprcExpense"
        Me.colDeprcExpense.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DeprcExpense", "SUM={0:0.##}")})
        Me.colDeprcExpense.Visible = True
        Me.colDeprcExpense.VisibleIndex = 7
        Me.colDeprcExpense.Width = 64
        '
        'colCumulDeprc
        '
        Me.colCumulDeprc.Caption = "Cumulative"
        Me.colCumulDeprc.FieldName = "CumulDeprc"
        Me.colCumulDeprc.Name = "colCumulDeprc"
        Me.colCumulDeprc.Visible = True
        Me.colCumulDeprc.VisibleIndex = 8
        Me.colCumulDeprc.Width = 80
        '
        'colNetBookValue
        '
        Me.colNetBookValue.Caption = "NBV"
        Me.colNetBookValue.FieldName = "NetBookValue"
        Me.colNetBookValue.Name = "colNetBookValue"
        Me.colNetBookValue.Visible = True
        Me.colNetBookValue.VisibleIndex = 9
        Me.colNetBookValue.Width = 108
        '
        'colDeprcYear
        '
        Me.colDeprcYear.Caption = "Year"
        Me.colDeprcYear.FieldName = "DeprcYear"
        Me.colDeprcYear.Name = "colDeprcYear"
        Me.colDeprcYear.Visible = True
        Me.colDeprcYear.VisibleIndex = 0
        Me.colDeprcYear.Width = 47
        '
        'chkIsTaken
        '
        Me.chkIsTaken.AutoHeight = False
        Me.chkIsTaken.Name = "chkIsTaken"
        '
        'dtpDeprcPeriod
        '
        Me.dtpDeprcPeriod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDeprcPeriod.EditValue = Nothing
        Me.dtpDeprcPeriod.Location = New System.Drawing.Point(7, 31)
        Me.dtpDeprcPeriod.Name = "dtpDeprcPeriod"
        Me.dtpDeprcPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDeprcPeriod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDeprcPeriod.Size = New System.Drawing.Size(174, 20)
        Me.dtpDeprcPeriod.TabIndex = 9
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnApply.Appearance.Options.UseFont = True
        Me.btnApply.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnApply.ImageOptions.SvgImage = CType(resources.GetObject("btnApply.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnApply.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnApply.Location = New System.Drawing.Point(8, 62)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(173, 23)
        Me.btnApply.TabIndex = 10
        Me.btnApply.Text = "Preview Items"
        '
        'btnPost
        '
        Me.btnPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPost.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPost.Appearance.Options.UseFont = True
        Me.btnPost.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPost.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPost.ImageOptions.SvgImage = CType(resources.GetObject("btnPost.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPost.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPost.Location = New System.Drawing.Point(5, 276)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(173, 23)
        Me.btnPost.TabIndex = 11
        Me.btnPost.Text = "Post "
        '
        'ddlPostProfile
        '
        Me.ddlPostProfile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlPostProfile.Location = New System.Drawing.Point(5, 250)
        Me.ddlPostProfile.Name = "ddlPostProfile"
        Me.ddlPostProfile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPostProfile.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPostProfile.Properties.NullText = ""
        Me.ddlPostProfile.Properties.ShowHeader = False
        Me.ddlPostProfile.Size = New System.Drawing.Size(172, 20)
        Me.ddlPostProfile.TabIndex = 12
        '
        'lblPostProfile
        '
        Me.lblPostProfile.Location = New System.Drawing.Point(8, 231)
        Me.lblPostProfile.Name = "lblPostProfile"
        Me.lblPostProfile.Size = New System.Drawing.Size(58, 13)
        Me.lblPostProfile.TabIndex = 13
        Me.lblPostProfile.Text = "Post Profile:"
        '
        'lblAsOf
        '
        Me.lblAsOf.Location = New System.Drawing.Point(10, 12)
        Me.lblAsOf.Name = "lblAsOf"
        Me.lblAsOf.Size = New System.Drawing.Size(29, 13)
        Me.lblAsOf.TabIndex = 15
        Me.lblAsOf.Text = "As of:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(8, 95)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(173, 23)
        Me.btnExport.TabIndex = 54
        Me.btnExport.Text = "Export to Excel"
        '
        'chkManual
        '
        Me.chkManual.Location = New System.Drawing.Point(8, 191)
        Me.chkManual.Name = "chkManual"
        Me.chkManual.Properties.Caption = "Manual Selection"
        Me.chkManual.Size = New System.Drawing.Size(102, 19)
        Me.chkManual.TabIndex = 55
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.chkManual)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnPost)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpFullyDeprc)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ddlPostProfile)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblFullyDeprc)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblPostProfile)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.dtpDeprcPeriod)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblAsOf)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnExport)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnApply)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdItemDeprc)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1046, 364)
        Me.SplitContainerControl1.SplitterPosition = 182
        Me.SplitContainerControl1.TabIndex = 56
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'dtpFullyDeprc
        '
        Me.dtpFullyDeprc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFullyDeprc.EditValue = Nothing
        Me.dtpFullyDeprc.Location = New System.Drawing.Point(7, 165)
        Me.dtpFullyDeprc.Name = "dtpFullyDeprc"
        Me.dtpFullyDeprc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFullyDeprc.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFullyDeprc.Size = New System.Drawing.Size(172, 20)
        Me.dtpFullyDeprc.TabIndex = 55
        '
        'lblFullyDeprc
        '
        Me.lblFullyDeprc.Location = New System.Drawing.Point(10, 146)
        Me.lblFullyDeprc.Name = "lblFullyDeprc"
        Me.lblFullyDeprc.Size = New System.Drawing.Size(61, 13)
        Me.lblFullyDeprc.TabIndex = 56
        Me.lblFullyDeprc.Text = "Fully Deprc.:"
        '
        'FAPeriodicDeprcFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 364)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "FAPeriodicDeprcFrm"
        Me.Text = "Periodic Depreciation"
        CType(Me.grdItemDeprc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsTaken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeprcPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeprcPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPostProfile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkManual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.dtpFullyDeprc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFullyDeprc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdItemDeprc As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcExpense As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCumulDeprc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNetBookValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIsTaken As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents dtpDeprcPeriod As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colBarcodeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeprcStartValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPost As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlPostProfile As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblPostProfile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAsOf As DevExpress.XtraEditors.LabelControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents colDeprcYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkManual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents dtpFullyDeprc As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFullyDeprc As DevExpress.XtraEditors.LabelControl
End Class
