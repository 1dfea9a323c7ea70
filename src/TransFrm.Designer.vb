<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransFrm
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.lblTransDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTransDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.ddlWarehouse = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblToWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.ddlToWarehouse = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblRefName = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefName = New DevExpress.XtraEditors.TextEdit()
        Me.btnLocations = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSerials = New DevExpress.XtraEditors.SimpleButton()
        Me.grdLines = New DevExpress.XtraGrid.GridControl()
        Me.grdvLines = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.dtpTransDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlToWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLines, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(590, 363)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblTransDate)
        Me.tabGeneral.Controls.Add(Me.dtpTransDate)
        Me.tabGeneral.Controls.Add(Me.lblWarehouse)
        Me.tabGeneral.Controls.Add(Me.ddlWarehouse)
        Me.tabGeneral.Controls.Add(Me.lblToWarehouse)
        Me.tabGeneral.Controls.Add(Me.ddlToWarehouse)
        Me.tabGeneral.Controls.Add(Me.lblRefName)
        Me.tabGeneral.Controls.Add(Me.txtRefName)
        Me.tabGeneral.Controls.Add(Me.btnLocations)
        Me.tabGeneral.Controls.Add(Me.btnSerials)
        Me.tabGeneral.Controls.Add(Me.grdLines)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(584, 335)
        Me.tabGeneral.Text = "General"
        '
        'lblTransDate
        '
        Me.lblTransDate.Location = New System.Drawing.Point(10, 10)
        Me.lblTransDate.Name = "lblTransDate"
        Me.lblTransDate.Text = "Date:"
        '
        'dtpTransDate
        '
        Me.dtpTransDate.EditValue = Nothing
        Me.dtpTransDate.Location = New System.Drawing.Point(100, 7)
        Me.dtpTransDate.Name = "dtpTransDate"
        Me.dtpTransDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTransDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpTransDate.TabIndex = 0
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(10, 36)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Text = "Warehouse:"
        '
        'ddlWarehouse
        '
        Me.ddlWarehouse.Location = New System.Drawing.Point(100, 33)
        Me.ddlWarehouse.Name = "ddlWarehouse"
        Me.ddlWarehouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWarehouse.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlWarehouse.Properties.NullText = ""
        Me.ddlWarehouse.Properties.ShowHeader = False
        Me.ddlWarehouse.Size = New System.Drawing.Size(180, 20)
        Me.ddlWarehouse.TabIndex = 1
        '
        'lblToWarehouse
        '
        Me.lblToWarehouse.Location = New System.Drawing.Point(300, 36)
        Me.lblToWarehouse.Name = "lblToWarehouse"
        Me.lblToWarehouse.Text = "To Warehouse:"
        '
        'ddlToWarehouse
        '
        Me.ddlToWarehouse.Location = New System.Drawing.Point(395, 33)
        Me.ddlToWarehouse.Name = "ddlToWarehouse"
        Me.ddlToWarehouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlToWarehouse.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlToWarehouse.Properties.NullText = ""
        Me.ddlToWarehouse.Properties.ShowHeader = False
        Me.ddlToWarehouse.Size = New System.Drawing.Size(180, 20)
        Me.ddlToWarehouse.TabIndex = 2
        '
        'lblRefName
        '
        Me.lblRefName.Location = New System.Drawing.Point(10, 62)
        Me.lblRefName.Name = "lblRefName"
        Me.lblRefName.Text = "Ref. Name:"
        '
        'txtRefName
        '
        Me.txtRefName.Location = New System.Drawing.Point(100, 59)
        Me.txtRefName.Name = "txtRefName"
        Me.txtRefName.Size = New System.Drawing.Size(475, 20)
        Me.txtRefName.TabIndex = 3
        '
        'btnLocations
        '
        Me.btnLocations.Location = New System.Drawing.Point(100, 85)
        Me.btnLocations.Name = "btnLocations"
        Me.btnLocations.Size = New System.Drawing.Size(120, 23)
        Me.btnLocations.TabIndex = 4
        Me.btnLocations.Text = "Set Location"
        '
        'btnSerials
        '
        Me.btnSerials.Location = New System.Drawing.Point(226, 85)
        Me.btnSerials.Name = "btnSerials"
        Me.btnSerials.Size = New System.Drawing.Size(120, 23)
        Me.btnSerials.TabIndex = 5
        Me.btnSerials.Text = "Serials / Expiry Date"
        '
        'grdLines
        '
        Me.grdLines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLines.Location = New System.Drawing.Point(2, 114)
        Me.grdLines.MainView = Me.grdvLines
        Me.grdLines.Name = "grdLines"
        Me.grdLines.Size = New System.Drawing.Size(578, 218)
        Me.grdLines.TabIndex = 6
        Me.grdLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLines})
        '
        'grdvLines
        '
        Me.grdvLines.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct, Me.colQuantity, Me.colUnitCost})
        Me.grdvLines.GridControl = Me.grdLines
        Me.grdvLines.Name = "grdvLines"
        Me.grdvLines.OptionsView.ShowGroupPanel = False
        '
        'colProduct
        '
        Me.colProduct.Caption = "Product"
        Me.colProduct.FieldName = "ProductName"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.OptionsColumn.AllowEdit = False
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 0
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 1
        '
        'colUnitCost
        '
        Me.colUnitCost.Caption = "Unit Cost"
        Me.colUnitCost.FieldName = "UnitCost"
        Me.colUnitCost.Name = "colUnitCost"
        Me.colUnitCost.Visible = True
        Me.colUnitCost.VisibleIndex = 2
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(600, 410)
        Me.DetailsBarCtl1.TabIndex = 1
        '
        'TransFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 410)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.Name = "TransFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transaction"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.dtpTransDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlToWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblTransDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTransDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblToWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlToWarehouse As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblRefName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnLocations As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSerials As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLines As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitCost As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
End Class
