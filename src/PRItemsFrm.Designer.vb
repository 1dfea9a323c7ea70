<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRItemsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRItemsFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltTransNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colItemTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReqQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtReqQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colRefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReqQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 6)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus, Me.txtReqQuantity})
        Me.grdData.Size = New System.Drawing.Size(1094, 389)
        Me.grdData.TabIndex = 8
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTransNo, Me.colAltTransNo, Me.colTransDate, Me.colStatusId, Me.colItemTypeName, Me.colProductName, Me.colDescription, Me.colUnitPrice, Me.colCurrencyCode, Me.colLCUnitPrice, Me.colQuantity, Me.colRemQuantity, Me.colReqQuantity, Me.colRefName, Me.colLineTotal, Me.colUnitDiscount})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNT", Nothing, "({0})")})
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvData.OptionsSelection.MultiSelect = True
        Me.grdvData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'colTransNo
        '
        Me.colTransNo.Caption = "Trans. #"
        Me.colTransNo.FieldName = "TransNo"
        Me.colTransNo.Name = "colTransNo"
        Me.colTransNo.OptionsColumn.AllowEdit = False
        Me.colTransNo.Visible = True
        Me.colTransNo.VisibleIndex = 2
        Me.colTransNo.Width = 62
        '
        'colAltTransNo
        '
        Me.colAltTransNo.Caption = "Manual #"
        Me.colAltTransNo.FieldName = "AltTransNo"
        Me.colAltTransNo.Name = "colAltTransNo"
        Me.colAltTransNo.OptionsColumn.AllowEdit = False
        Me.colAltTransNo.Visible = True
        Me.colAltTransNo.VisibleIndex = 3
        Me.colAltTransNo.Width = 55
        '
        'colTransDate
        '
        Me.colTransDate.Caption = "Date"
        Me.colTransDate.FieldName = "TransDate"
        Me.colTransDate.Name = "colTransDate"
        Me.colTransDate.OptionsColumn.AllowEdit = False
        Me.colTransDate.Visible = True
        Me.colTransDate.VisibleIndex = 4
        Me.colTransDate.Width = 38
        '
        'colStatusId
        '
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.ColumnEdit = Me.ddlStatus
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Name = "colStatusId"
        Me.colStatusId.OptionsColumn.AllowEdit = False
        Me.colStatusId.Visible = True
        Me.colStatusId.VisibleIndex = 5
        Me.colStatusId.Width = 72
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'colItemTypeName
        '
        Me.colItemTypeName.Caption = "Type"
        Me.colItemTypeName.FieldName = "ItemTypeName"
        Me.colItemTypeName.Name = "colItemTypeName"
        Me.colItemTypeName.OptionsColumn.AllowEdit = False
        Me.colItemTypeName.Visible = True
        Me.colItemTypeName.VisibleIndex = 6
        Me.colItemTypeName.Width = 39
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 7
        Me.colProductName.Width = 73
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 8
        Me.colDescription.Width = 136
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 9
        Me.colUnitPrice.Width = 60
        '
        'colCurrencyCode
        '
        Me.colCurrencyCode.Caption = "CUR"
        Me.colCurrencyCode.FieldName = "CurrencyCode"
        Me.colCurrencyCode.Name = "colCurrencyCode"
        Me.colCurrencyCode.OptionsColumn.AllowEdit = False
        Me.colCurrencyCode.Visible = True
        Me.colCurrencyCode.VisibleIndex = 11
        Me.colCurrencyCode.Width = 34
        '
        'colLCUnitPrice
        '
        Me.colLCUnitPrice.Caption = "Unit Price"
        Me.colLCUnitPrice.FieldName = "LCUnitPrice"
        Me.colLCUnitPrice.Name = "colLCUnitPrice"
        Me.colLCUnitPrice.OptionsColumn.AllowEdit = False
        Me.colLCUnitPrice.Width = 61
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Qty"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.AllowEdit = False
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 13
        Me.colQuantity.Width = 49
        '
        'colRemQuantity
        '
        Me.colRemQuantity.Caption = "Rem. Qty"
        Me.colRemQuantity.FieldName = "RemQuantity"
        Me.colRemQuantity.Name = "colRemQuantity"
        Me.colRemQuantity.OptionsColumn.AllowEdit = False
        Me.colRemQuantity.Visible = True
        Me.colRemQuantity.VisibleIndex = 14
        Me.colRemQuantity.Width = 54
        '
        'colReqQuantity
        '
        Me.colReqQuantity.Caption = "Req. Qty"
        Me.colReqQuantity.ColumnEdit = Me.txtReqQuantity
        Me.colReqQuantity.FieldName = "ReqQuantity"
        Me.colReqQuantity.Name = "colReqQuantity"
        Me.colReqQuantity.Visible = True
        Me.colReqQuantity.VisibleIndex = 15
        Me.colReqQuantity.Width = 116
        '
        'txtReqQuantity
        '
        Me.txtReqQuantity.AutoHeight = False
        Me.txtReqQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtReqQuantity.Name = "txtReqQuantity"
        '
        'colRefName
        '
        Me.colRefName.Caption = "Vendor"
        Me.colRefName.FieldName = "RefName"
        Me.colRefName.Name = "colRefName"
        Me.colRefName.OptionsColumn.AllowEdit = False
        Me.colRefName.Visible = True
        Me.colRefName.VisibleIndex = 1
        Me.colRefName.Width = 118
        '
        'colLineTotal
        '
        Me.colLineTotal.Caption = "Total Price"
        Me.colLineTotal.FieldName = "LineTotal"
        Me.colLineTotal.Name = "colLineTotal"
        Me.colLineTotal.OptionsColumn.AllowEdit = False
        Me.colLineTotal.Visible = True
        Me.colLineTotal.VisibleIndex = 10
        Me.colLineTotal.Width = 72
        '
        'colUnitDiscount
        '
        Me.colUnitDiscount.Caption = "U. Discount"
        Me.colUnitDiscount.FieldName = "UnitDiscount"
        Me.colUnitDiscount.Name = "colUnitDiscount"
        Me.colUnitDiscount.OptionsColumn.AllowEdit = False
        Me.colUnitDiscount.Visible = True
        Me.colUnitDiscount.VisibleIndex = 12
        Me.colUnitDiscount.Width = 73
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.Appearance.Options.UseFont = True
        Me.btnSelect.ImageOptions.Image = CType(resources.GetObject("btnSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(921, 400)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(83, 24)
        Me.btnSelect.TabIndex = 11
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(1010, 401)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 24)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(5, 400)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(83, 24)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh"
        '
        'PRItemsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1104, 430)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRefresh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "PRItemsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procurement Items"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReqQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAltTransNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colRemQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReqQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtReqQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLineTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitDiscount As DevExpress.XtraGrid.Columns.GridColumn
End Class
