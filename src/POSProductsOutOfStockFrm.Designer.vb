<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSProductsOutOfStockFrm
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyRequired = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(7, 39)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(579, 333)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colUPC, Me.colProductNo, Me.colQtyRequired, Me.colQtyAvailable})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colProductName
        '
        Me.colProductName.Caption = "Product"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.MinWidth = 25
        Me.colProductName.Name = "colProductName"
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 168
        '
        'colUPC
        '
        Me.colUPC.Caption = "UPC"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.MinWidth = 25
        Me.colUPC.Name = "colUPC"
        Me.colUPC.Visible = True
        Me.colUPC.VisibleIndex = 1
        Me.colUPC.Width = 94
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "Product #"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.MinWidth = 25
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 2
        Me.colProductNo.Width = 145
        '
        'colQtyRequired
        '
        Me.colQtyRequired.Caption = "Required"
        Me.colQtyRequired.FieldName = "QtyRequired"
        Me.colQtyRequired.MinWidth = 25
        Me.colQtyRequired.Name = "colQtyRequired"
        Me.colQtyRequired.Visible = True
        Me.colQtyRequired.VisibleIndex = 3
        Me.colQtyRequired.Width = 94
        '
        'colQtyAvailable
        '
        Me.colQtyAvailable.Caption = "Available"
        Me.colQtyAvailable.FieldName = "QtyAvailable"
        Me.colQtyAvailable.MinWidth = 25
        Me.colQtyAvailable.Name = "colQtyAvailable"
        Me.colQtyAvailable.Visible = True
        Me.colQtyAvailable.VisibleIndex = 4
        Me.colQtyAvailable.Width = 94
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(436, 378)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(145, 60)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(7, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(541, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "The following items are not available as per required quantities"
        '
        'POSProductsOutOfStockFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 450)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GridControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSProductsOutOfStockFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Validation"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyRequired As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
