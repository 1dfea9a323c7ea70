<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAItemsReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FAItemsReportFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bndItemDescription = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colItemName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colBarcode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSerialNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCategoryName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPurchaseDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDeprcStartDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndPrevYears = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colPreviousAssets = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPreviousDeprcExpense = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndCurrentYear = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCurrentAssets = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCurrentDeprcExpense = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndSoldDisposed = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSoldDisposedValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAdjustmentAccumulated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bndTotals = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTrueValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNBV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpToDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.chkWithZeroSoldDisposed = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithZeroSoldDisposed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 40)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus})
        Me.grdData.Size = New System.Drawing.Size(1078, 358)
        Me.grdData.TabIndex = 5
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bndItemDescription, Me.bndPrevYears, Me.bndCurrentYear, Me.bndSoldDisposed, Me.bndTotals})
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colItemName, Me.colStatusId, Me.colBarcode, Me.colSerialNo, Me.colCategoryName, Me.colPurchaseDate, Me.colDeprcStartDate, Me.colPreviousAssets, Me.colPreviousDeprcExpense, Me.colCurrentAssets, Me.colCurrentDeprcExpense, Me.colTrueValue, Me.colNBV, Me.colSoldDisposedValue, Me.colAdjustmentAccumulated})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupCount = 1
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowFooter = True
        Me.grdvData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStatusId, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'bndItemDescription
        '
        Me.bndItemDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.bndItemDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndItemDescription.Caption = "item Description"
        Me.bndItemDescription.Columns.Add(Me.colItemName)
        Me.bndItemDescription.Columns.Add(Me.colStatusId)
        Me.bndItemDescription.Columns.Add(Me.colBarcode)
        Me.bndItemDescription.Columns.Add(Me.colSerialNo)
        Me.bndItemDescription.Columns.Add(Me.colCategoryName)
        Me.bndItemDescription.Columns.Add(Me.colPurchaseDate)
        Me.bndItemDescription.Columns.Add(Me.colDeprcStartDate)
        Me.bndItemDescription.Name = "bndItemDescription"
        Me.bndItemDescription.VisibleIndex = 0
        Me.bndItemDescription.Width = 642
        '
        'colItemName
        '
        Me.colItemName.Caption = "Item Name"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.Visible = True
        Me.colItemName.Width = 181
        '
        'colStatusId
        '
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.ColumnEdit = Me.ddlStatus
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Name = "colStatusId"
        Me.colStatusId.Visible = True
        Me.colStatusId.Width = 76
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'colBarcode
        '
        Me.colBarcode.Caption = "Barcode"
        Me.colBarcode.FieldName = "BarcodeNo"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.Visible = True
        Me.colBarcode.Width = 76
        '
        'colSerialNo
        '
        Me.colSerialNo.Caption = "Serial #"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.Visible = True
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.Visible = True
        Me.colCategoryName.Width = 64
        '
        'colPurchaseDate
        '
        Me.colPurchaseDate.Caption = "Purchase"
        Me.colPurchaseDate.FieldName = "PurchaseDate"
        Me.colPurchaseDate.Name = "colPurchaseDate"
        Me.colPurchaseDate.Visible = True
        '
        'colDeprcStartDate
        '
        Me.colDeprcStartDate.Caption = "Deprc. Start"
        Me.colDeprcStartDate.FieldName = "DeprcStartDate"
        Me.colDeprcStartDate.Name = "colDeprcStartDate"
        Me.colDeprcStartDate.Visible = True
        Me.colDeprcStartDate.Width = 95
        '
        'bndPrevYears
        '
        Me.bndPrevYears.AppearanceHeader.Options.UseTextOptions = True
        Me.bndPrevYears.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndPrevYears.Caption = "Previous Years"
        Me.bndPrevYears.Columns.Add(Me.colPreviousAssets)
        Me.bndPrevYears.Columns.Add(Me.colPreviousDeprcExpense)
        Me.bndPrevYears.Name = "bndPrevYears"
        Me.bndPrevYears.VisibleIndex = 1
        Me.bndPrevYears.Width = 146
        '
        'colPreviousAssets
        '
        Me.colPreviousAssets.Caption = "Assets"
        Me.colPreviousAssets.FieldName = "PreviousAssets"
        Me.colPreviousAssets.Name = "colPreviousAssets"
        Me.colPreviousAssets.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PreviousAssets", "SUM={0:0.##}")})
        Me.colPreviousAssets.Visible = True
        Me.colPreviousAssets.Width = 68
        '
        'colPreviousDeprcExpense
        '
        Me.colPreviousDeprcExpense.Caption = "Deprc."
        Me.colPreviousDeprcExpense.FieldName = "PreviousDeprcExpense"
        Me.colPreviousDeprcExpense.Name = "colPreviousDeprcExpense"
        Me.colPreviousDeprcExpense.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PreviousDeprcExpense", "SUM={0:0.##}")})
        Me.colPreviousDeprcExpense.Visible = True
        Me.colPreviousDeprcExpense.Width = 78
        '
        'bndCurrentYear
        '
        Me.bndCurrentYear.AppearanceHeader.Options.UseTextOptions = True
        Me.bndCurrentYear.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndCurrentYear.Caption = "Current Year"
        Me.bndCurrentYear.Columns.Add(Me.colCurrentAssets)
        Me.bndCurrentYear.Columns.Add(Me.colCurrentDeprcExpense)
        Me.bndCurrentYear.Name = "bndCurrentYear"
        Me.bndCurrentYear.VisibleIndex = 2
        Me.bndCurrentYear.Width = 132
        '
        'colCurrentAssets
        '
        Me.colCurrentAssets.Caption = "Assets"
        Me.colCurrentAssets.FieldName = "CurrentAssets"
        Me.colCurrentAssets.Name = "colCurrentAssets"
        Me.colCurrentAssets.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentAssets", "SUM={0:0.##}")})
        Me.colCurrentAssets.Visible = True
        Me.colCurrentAssets.Width = 74
        '
        'colCurrentDeprcExpense
        '
        Me.colCurrentDeprcExpense.Caption = "Deprc."
        Me.colCurrentDeprcExpense.FieldName = "CurrentDeprcExpense"
        Me.colCurrentDeprcExpense.Name = "colCurrentDeprcExpense"
        Me.colCurrentDeprcExpense.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentDeprcExpense", "SUM={0:0.##}")})
        Me.colCurrentDeprcExpense.Visible = True
        Me.colCurrentDeprcExpense.Width = 58
        '
        'bndSoldDisposed
        '
        Me.bndSoldDisposed.AppearanceHeader.Options.UseTextOptions = True
        Me.bndSoldDisposed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndSoldDisposed.Caption = " Sold / Disposed"
        Me.bndSoldDisposed.Columns.Add(Me.colSoldDisposedValue)
        Me.bndSoldDisposed.Columns.Add(Me.colAdjustmentAccumulated)
        Me.bndSoldDisposed.Name = "bndSoldDisposed"
        Me.bndSoldDisposed.VisibleIndex = 3
        Me.bndSoldDisposed.Width = 164
        '
        'colSoldDisposedValue
        '
        Me.colSoldDisposedValue.AutoFillDown = True
        Me.colSoldDisposedValue.Caption = "Value"
        Me.colSoldDisposedValue.FieldName = "SoldDisposedValue"
        Me.colSoldDisposedValue.Name = "colSoldDisposedValue"
        Me.colSoldDisposedValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SoldDisposedValue", "SUM={0:0.##}")})
        Me.colSoldDisposedValue.Visible = True
        Me.colSoldDisposedValue.Width = 89
        '
        'colAdjustmentAccumulated
        '
        Me.colAdjustmentAccumulated.Caption = "Adj. Accum."
        Me.colAdjustmentAccumulated.FieldName = "AdjustmentAccumulated"
        Me.colAdjustmentAccumulated.Name = "colAdjustmentAccumulated"
        Me.colAdjustmentAccumulated.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AdjustmentAccumulated", "SUM={0:0.##}")})
        Me.colAdjustmentAccumulated.Visible = True
        '
        'bndTotals
        '
        Me.bndTotals.AppearanceHeader.Options.UseTextOptions = True
        Me.bndTotals.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bndTotals.Caption = "Totals"
        Me.bndTotals.Columns.Add(Me.colTrueValue)
        Me.bndTotals.Columns.Add(Me.colNBV)
        Me.bndTotals.Name = "bndTotals"
        Me.bndTotals.VisibleIndex = 4
        Me.bndTotals.Width = 150
        '
        'colTrueValue
        '
        Me.colTrueValue.Caption = "True Value"
        Me.colTrueValue.FieldName = "TrueValue"
        Me.colTrueValue.Name = "colTrueValue"
        Me.colTrueValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TrueValue", "SUM={0:0.##}")})
        Me.colTrueValue.Visible = True
        '
        'colNBV
        '
        Me.colNBV.Caption = "NBV"
        Me.colNBV.FieldName = "NBV"
        Me.colNBV.Name = "colNBV"
        Me.colNBV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NBV", "SUM={0:0.##}")})
        Me.colNBV.Visible = True
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(942, 9)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(139, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "Export to Excel"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(511, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 23)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Refresh"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.EditValue = Nothing
        Me.dtpFromDate.Location = New System.Drawing.Point(40, 10)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFromDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromDate.TabIndex = 1
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(5, 14)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 64
        Me.lblFrom.Text = "From:"
        '
        'dtpToDate
        '
        Me.dtpToDate.EditValue = Nothing
        Me.dtpToDate.Location = New System.Drawing.Point(182, 10)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpToDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate.TabIndex = 2
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(160, 14)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 66
        Me.lblTo.Text = "To:"
        '
        'chkWithZeroSoldDisposed
        '
        Me.chkWithZeroSoldDisposed.Location = New System.Drawing.Point(288, 11)
        Me.chkWithZeroSoldDisposed.Name = "chkWithZeroSoldDisposed"
        Me.chkWithZeroSoldDisposed.Properties.Caption = "Show Zero Value Disposed / Sold Items"
        Me.chkWithZeroSoldDisposed.Size = New System.Drawing.Size(212, 19)
        Me.chkWithZeroSoldDisposed.TabIndex = 67
        '
        'FAItemsReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 402)
        Me.Controls.Add(Me.chkWithZeroSoldDisposed)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grdData)
        Me.Name = "FAItemsReportFrm"
        Me.Text = "FA Items Report"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithZeroSoldDisposed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colItemName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colStatusId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBarcode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDeprcStartDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPreviousAssets As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPreviousDeprcExpense As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentAssets As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCurrentDeprcExpense As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dtpFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colTrueValue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNBV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dtpToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colSoldDisposedValue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAdjustmentAccumulated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndItemDescription As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colPurchaseDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndPrevYears As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndCurrentYear As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndSoldDisposed As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndTotals As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkWithZeroSoldDisposed As DevExpress.XtraEditors.CheckEdit
End Class
