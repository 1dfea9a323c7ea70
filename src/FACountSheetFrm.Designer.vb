<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FACountSheetFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FACountSheetFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBarcodeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBarcode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 34)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus})
        Me.grdData.Size = New System.Drawing.Size(958, 439)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemName, Me.colItemDescription, Me.colItemNo, Me.colBarcodeNo, Me.colSerialNo, Me.colCategory, Me.colLocation, Me.colCountStatus})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsDetail.EnableMasterViewMode = False
        Me.grdvData.OptionsDetail.SmartDetailExpand = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvData.OptionsSelection.MultiSelect = True
        Me.grdvData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        '
        'colItemName
        '
        Me.colItemName.Caption = "Item Name"
        Me.colItemName.FieldName = "ItemName"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.OptionsColumn.AllowEdit = False
        Me.colItemName.Visible = True
        Me.colItemName.VisibleIndex = 1
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.OptionsColumn.AllowEdit = False
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 4
        '
        'colItemNo
        '
        Me.colItemNo.Caption = "Item #"
        Me.colItemNo.FieldName = "ItemNo"
        Me.colItemNo.Name = "colItemNo"
        Me.colItemNo.OptionsColumn.AllowEdit = False
        Me.colItemNo.Visible = True
        Me.colItemNo.VisibleIndex = 2
        '
        'colBarcodeNo
        '
        Me.colBarcodeNo.Caption = "Barcode"
        Me.colBarcodeNo.FieldName = "BarcodeNo"
        Me.colBarcodeNo.Name = "colBarcodeNo"
        Me.colBarcodeNo.OptionsColumn.AllowEdit = False
        Me.colBarcodeNo.Visible = True
        Me.colBarcodeNo.VisibleIndex = 3
        '
        'colSerialNo
        '
        Me.colSerialNo.Caption = "Serial #"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.OptionsColumn.AllowEdit = False
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 5
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.FieldName = "CategoryName"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.OptionsColumn.AllowEdit = False
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 6
        '
        'colLocation
        '
        Me.colLocation.Caption = "Location"
        Me.colLocation.FieldName = "LocationName"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.OptionsColumn.AllowEdit = False
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 7
        '
        'colCountStatus
        '
        Me.colCountStatus.Caption = "Status"
        Me.colCountStatus.ColumnEdit = Me.ddlStatus
        Me.colCountStatus.FieldName = "CountStatusId"
        Me.colCountStatus.Name = "colCountStatus"
        Me.colCountStatus.Visible = True
        Me.colCountStatus.VisibleIndex = 8
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(319, 5)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(97, 6)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(216, 20)
        Me.txtBarcode.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(11, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Item Barcode:"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReset.ImageOptions.SvgImage = CType(resources.GetObject("btnReset.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReset.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnReset.Location = New System.Drawing.Point(885, 5)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Reset All"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(399, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'btnBarcodePrint
        '
        Me.btnBarcodePrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBarcodePrint.ImageOptions.SvgImage = CType(resources.GetObject("btnBarcodePrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBarcodePrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBarcodePrint.Location = New System.Drawing.Point(480, 5)
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(103, 23)
        Me.btnBarcodePrint.TabIndex = 39
        Me.btnBarcodePrint.TabStop = False
        Me.btnBarcodePrint.Text = "Barcode Print"
        '
        'FACountSheetFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 478)
        Me.Controls.Add(Me.btnBarcodePrint)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.btnRefresh)
        Me.Name = "FACountSheetFrm"
        Me.Text = "Count Sheet"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBarcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colItemName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcodeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBarcodePrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colItemNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
