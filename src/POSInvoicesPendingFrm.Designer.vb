<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSInvoicesPendingFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSInvoicesPendingFrm))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.grdInvoices = New DevExpress.XtraGrid.GridControl()
        Me.grdvInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTokenNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemaining = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(638, 435)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 46)
        Me.btnCancel.TabIndex = 39
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(512, 435)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(120, 46)
        Me.btnOK.TabIndex = 40
        Me.btnOK.Text = "Select"
        '
        'grdInvoices
        '
        Me.grdInvoices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInvoices.Location = New System.Drawing.Point(5, 5)
        Me.grdInvoices.MainView = Me.grdvInvoices
        Me.grdInvoices.Name = "grdInvoices"
        Me.grdInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEdit, Me.btnDelete})
        Me.grdInvoices.Size = New System.Drawing.Size(753, 424)
        Me.grdInvoices.TabIndex = 41
        Me.grdInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvInvoices})
        '
        'grdvInvoices
        '
        Me.grdvInvoices.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdvInvoices.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdvInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTokenNo, Me.colInvoiceNo, Me.colInvoiceDate, Me.colTotalAmount, Me.colDelete, Me.colDiscount, Me.colPaid, Me.colRemaining, Me.colCustomerName})
        Me.grdvInvoices.GridControl = Me.grdInvoices
        Me.grdvInvoices.Name = "grdvInvoices"
        Me.grdvInvoices.OptionsView.ShowGroupPanel = False
        Me.grdvInvoices.RowHeight = 30
        '
        'colTokenNo
        '
        Me.colTokenNo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colTokenNo.AppearanceCell.Options.UseFont = True
        Me.colTokenNo.Caption = "Token#"
        Me.colTokenNo.FieldName = "TokenNo"
        Me.colTokenNo.Name = "colTokenNo"
        Me.colTokenNo.OptionsColumn.AllowEdit = False
        Me.colTokenNo.Visible = True
        Me.colTokenNo.VisibleIndex = 0
        Me.colTokenNo.Width = 64
        '
        'colInvoiceNo
        '
        Me.colInvoiceNo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colInvoiceNo.AppearanceCell.Options.UseFont = True
        Me.colInvoiceNo.Caption = "Invoice #"
        Me.colInvoiceNo.FieldName = "InvoiceNo"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        Me.colInvoiceNo.OptionsColumn.AllowEdit = False
        Me.colInvoiceNo.Visible = True
        Me.colInvoiceNo.VisibleIndex = 1
        Me.colInvoiceNo.Width = 79
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colInvoiceDate.AppearanceCell.Options.UseFont = True
        Me.colInvoiceDate.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceDate.Caption = "Date"
        Me.colInvoiceDate.FieldName = "InvoiceDate"
        Me.colInvoiceDate.Name = "colInvoiceDate"
        Me.colInvoiceDate.OptionsColumn.AllowEdit = False
        Me.colInvoiceDate.Visible = True
        Me.colInvoiceDate.VisibleIndex = 3
        Me.colInvoiceDate.Width = 88
        '
        'colTotalAmount
        '
        Me.colTotalAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.colTotalAmount.AppearanceCell.Options.UseFont = True
        Me.colTotalAmount.Caption = "Total"
        Me.colTotalAmount.FieldName = "TotalAmount"
        Me.colTotalAmount.Name = "colTotalAmount"
        Me.colTotalAmount.OptionsColumn.AllowEdit = False
        Me.colTotalAmount.Visible = True
        Me.colTotalAmount.VisibleIndex = 4
        Me.colTotalAmount.Width = 60
        '
        'colDelete
        '
        Me.colDelete.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colDelete.AppearanceCell.Options.UseFont = True
        Me.colDelete.Caption = " "
        Me.colDelete.ColumnEdit = Me.btnDelete
        Me.colDelete.MaxWidth = 60
        Me.colDelete.MinWidth = 60
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Visible = True
        Me.colDelete.VisibleIndex = 8
        Me.colDelete.Width = 60
        '
        'btnDelete
        '
        Me.btnDelete.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.btnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colDiscount
        '
        Me.colDiscount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colDiscount.AppearanceCell.Options.UseFont = True
        Me.colDiscount.Caption = "Discount"
        Me.colDiscount.FieldName = "DiscountAmount"
        Me.colDiscount.Name = "colDiscount"
        Me.colDiscount.OptionsColumn.AllowEdit = False
        Me.colDiscount.Visible = True
        Me.colDiscount.VisibleIndex = 5
        Me.colDiscount.Width = 64
        '
        'colPaid
        '
        Me.colPaid.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colPaid.AppearanceCell.Options.UseFont = True
        Me.colPaid.Caption = "Paid"
        Me.colPaid.FieldName = "PaidAmount"
        Me.colPaid.Name = "colPaid"
        Me.colPaid.OptionsColumn.AllowEdit = False
        Me.colPaid.Visible = True
        Me.colPaid.VisibleIndex = 6
        Me.colPaid.Width = 64
        '
        'colRemaining
        '
        Me.colRemaining.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colRemaining.AppearanceCell.Options.UseFont = True
        Me.colRemaining.Caption = "Due"
        Me.colRemaining.FieldName = "RemainingAmount"
        Me.colRemaining.Name = "colRemaining"
        Me.colRemaining.OptionsColumn.AllowEdit = False
        Me.colRemaining.Visible = True
        Me.colRemaining.VisibleIndex = 7
        Me.colRemaining.Width = 84
        '
        'colCustomerName
        '
        Me.colCustomerName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colCustomerName.AppearanceCell.Options.UseFont = True
        Me.colCustomerName.Caption = "Customer"
        Me.colCustomerName.FieldName = "CustomerName"
        Me.colCustomerName.Name = "colCustomerName"
        Me.colCustomerName.OptionsColumn.AllowEdit = False
        Me.colCustomerName.Visible = True
        Me.colCustomerName.VisibleIndex = 2
        Me.colCustomerName.Width = 190
        '
        'btnEdit
        '
        Me.btnEdit.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.btnEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'POSInvoicesPendingFrm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 486)
        Me.Controls.Add(Me.grdInvoices)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "POSInvoicesPendingFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Pending Invoices"
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTokenNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRemaining As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colCustomerName As DevExpress.XtraGrid.Columns.GridColumn
End Class
