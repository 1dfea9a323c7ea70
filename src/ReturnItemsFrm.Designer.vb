<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReturnItemsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReturnItemsFrm))
        Me.lblInvoiceNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.lblRefName = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefName = New DevExpress.XtraEditors.TextEdit()
        Me.btnFind = New DevExpress.XtraEditors.SimpleButton()
        Me.grdLines = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDescription = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtUnitPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReturnQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Location = New System.Drawing.Point(11, 16)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.Size(50, 13)
        Me.lblInvoiceNo.TabIndex = 16
        Me.lblInvoiceNo.Text = "Invoice #:"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(78, 12)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(162, 20)
        Me.txtSearch.TabIndex = 0
        '
        'lblRefName
        '
        Me.lblRefName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRefName.Location = New System.Drawing.Point(476, 16)
        Me.lblRefName.Name = "lblRefName"
        Me.lblRefName.Size = New System.Drawing.Size(50, 13)
        Me.lblRefName.TabIndex = 36
        Me.lblRefName.Text = "Customer:"
        '
        'txtRefName
        '
        Me.txtRefName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefName.Location = New System.Drawing.Point(532, 13)
        Me.txtRefName.Name = "txtRefName"
        Me.txtRefName.Properties.ReadOnly = True
        Me.txtRefName.Size = New System.Drawing.Size(221, 20)
        Me.txtRefName.TabIndex = 35
        '
        'btnFind
        '
        Me.btnFind.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnFind.ImageOptions.SvgImage = CType(resources.GetObject("btnFind.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFind.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFind.Location = New System.Drawing.Point(246, 11)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(59, 23)
        Me.btnFind.TabIndex = 1
        Me.btnFind.Text = "Find"
        '
        'grdLines
        '
        Me.grdLines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdLines.Location = New System.Drawing.Point(5, 39)
        Me.grdLines.MainView = Me.grdView
        Me.grdLines.Name = "grdLines"
        Me.grdLines.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtUnitPrice, Me.txtQuantity, Me.txtDescription})
        Me.grdLines.Size = New System.Drawing.Size(755, 328)
        Me.grdLines.TabIndex = 2
        Me.grdLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct, Me.colDescription, Me.colUnitPrice, Me.colQuantity, Me.colSerialNo, Me.colLineTotal, Me.colReturnQty})
        Me.grdView.GridControl = Me.grdLines
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsView.RowAutoHeight = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colProduct
        '
        Me.colProduct.Caption = "Product"
        Me.colProduct.FieldName = "ProductName"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.OptionsColumn.AllowEdit = False
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 1
        Me.colProduct.Width = 81
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.txtDescription
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 198
        '
        'txtDescription
        '
        Me.txtDescription.Name = "txtDescription"
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.ColumnEdit = Me.txtUnitPrice
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 6
        Me.colUnitPrice.Width = 50
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.AutoHeight = False
        Me.txtUnitPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtUnitPrice.Name = "txtUnitPrice"
        '
        'colQuantity
        '
        Me.colQuantity.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colQuantity.AppearanceCell.Options.UseFont = True
        Me.colQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity.Caption = "Qty"
        Me.colQuantity.ColumnEdit = Me.txtQuantity
        Me.colQuantity.FieldName = "EligibleToReturn"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.AllowEdit = False
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 4
        Me.colQuantity.Width = 55
        '
        'txtQuantity
        '
        Me.txtQuantity.AutoHeight = False
        Me.txtQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtQuantity.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtQuantity.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtQuantity.Name = "txtQuantity"
        '
        'colSerialNo
        '
        Me.colSerialNo.Caption = "Serial No"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.OptionsColumn.AllowEdit = False
        Me.colSerialNo.Visible = True
        Me.colSerialNo.VisibleIndex = 3
        Me.colSerialNo.Width = 51
        '
        'colLineTotal
        '
        Me.colLineTotal.AppearanceCell.ForeColor = System.Drawing.Color.Gray
        Me.colLineTotal.AppearanceCell.Options.UseForeColor = True
        Me.colLineTotal.Caption = "Line Total"
        Me.colLineTotal.FieldName = "LineTotal"
        Me.colLineTotal.Name = "colLineTotal"
        Me.colLineTotal.OptionsColumn.AllowEdit = False
        Me.colLineTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LineTotal", "SUM={0:0.##}")})
        Me.colLineTotal.Visible = True
        Me.colLineTotal.VisibleIndex = 7
        Me.colLineTotal.Width = 94
        '
        'colReturnQty
        '
        Me.colReturnQty.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.colReturnQty.AppearanceCell.Options.UseFont = True
        Me.colReturnQty.Caption = "Ret. Qty"
        Me.colReturnQty.FieldName = "ReturnQuantity"
        Me.colReturnQty.MinWidth = 21
        Me.colReturnQty.Name = "colReturnQty"
        Me.colReturnQty.Visible = True
        Me.colReturnQty.VisibleIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(604, 371)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(685, 371)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'ReturnItemsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(765, 399)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grdLines)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.lblRefName)
        Me.Controls.Add(Me.txtRefName)
        Me.Controls.Add(Me.lblInvoiceNo)
        Me.Controls.Add(Me.txtSearch)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReturnItemsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return Items"
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInvoiceNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRefName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFind As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDescription As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtUnitPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLineTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colReturnQty As DevExpress.XtraGrid.Columns.GridColumn
End Class
