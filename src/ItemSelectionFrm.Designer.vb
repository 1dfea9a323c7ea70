<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSelectionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemSelectionFrm))
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.grdLines = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyReserved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyInMaintenance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSCMName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl()
        Me.qbLocation = New QBrowseFieldCtrl()
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.Appearance.Options.UseFont = True
        Me.btnSelect.ImageOptions.Image = CType(resources.GetObject("btnSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(580, 407)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(83, 24)
        Me.btnSelect.TabIndex = 11
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(669, 408)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 24)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(5, 408)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(83, 24)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh"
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
        Me.grdLines.Size = New System.Drawing.Size(747, 363)
        Me.grdLines.TabIndex = 37
        Me.grdLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProduct, Me.GridColumn1, Me.colQtyReserved, Me.colQtyInMaintenance, Me.colQtyAvailable, Me.colSCMName, Me.colProductNo})
        Me.grdView.GridControl = Me.grdLines
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colProduct
        '
        Me.colProduct.Caption = "Product"
        Me.colProduct.FieldName = "ProductName"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.OptionsColumn.AllowEdit = False
        Me.colProduct.Visible = True
        Me.colProduct.VisibleIndex = 0
        Me.colProduct.Width = 171
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "UPC"
        Me.GridColumn1.FieldName = "UPC"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 52
        '
        'colQtyReserved
        '
        Me.colQtyReserved.AppearanceCell.Options.UseTextOptions = True
        Me.colQtyReserved.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQtyReserved.AppearanceHeader.Options.UseTextOptions = True
        Me.colQtyReserved.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQtyReserved.Caption = "RSV"
        Me.colQtyReserved.FieldName = "QtyReserved"
        Me.colQtyReserved.Name = "colQtyReserved"
        Me.colQtyReserved.OptionsColumn.AllowEdit = False
        Me.colQtyReserved.ToolTip = "Reserved Quantity"
        Me.colQtyReserved.Visible = True
        Me.colQtyReserved.VisibleIndex = 5
        Me.colQtyReserved.Width = 40
        '
        'colQtyInMaintenance
        '
        Me.colQtyInMaintenance.Caption = "REP"
        Me.colQtyInMaintenance.FieldName = "QtyInMaintenance"
        Me.colQtyInMaintenance.Name = "colQtyInMaintenance"
        Me.colQtyInMaintenance.OptionsColumn.AllowEdit = False
        Me.colQtyInMaintenance.Visible = True
        Me.colQtyInMaintenance.VisibleIndex = 6
        Me.colQtyInMaintenance.Width = 31
        '
        'colQtyAvailable
        '
        Me.colQtyAvailable.AppearanceCell.Options.UseTextOptions = True
        Me.colQtyAvailable.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQtyAvailable.AppearanceHeader.Options.UseTextOptions = True
        Me.colQtyAvailable.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQtyAvailable.Caption = "AVL"
        Me.colQtyAvailable.FieldName = "QtyAvailable"
        Me.colQtyAvailable.Name = "colQtyAvailable"
        Me.colQtyAvailable.OptionsColumn.AllowEdit = False
        Me.colQtyAvailable.ToolTip = "Available Quantity"
        Me.colQtyAvailable.Visible = True
        Me.colQtyAvailable.VisibleIndex = 4
        Me.colQtyAvailable.Width = 35
        '
        'colSCMName
        '
        Me.colSCMName.Caption = "SCM"
        Me.colSCMName.FieldName = "SCMName"
        Me.colSCMName.Name = "colSCMName"
        Me.colSCMName.OptionsColumn.AllowEdit = False
        Me.colSCMName.Visible = True
        Me.colSCMName.VisibleIndex = 3
        Me.colSCMName.Width = 55
        '
        'colProductNo
        '
        Me.colProductNo.Caption = "ProductNo"
        Me.colProductNo.FieldName = "ProductNo"
        Me.colProductNo.Name = "colProductNo"
        Me.colProductNo.Visible = True
        Me.colProductNo.VisibleIndex = 1
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(10, 16)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(44, 13)
        Me.lblLocation.TabIndex = 36
        Me.lblLocation.Text = "Location:"
        '
        'qbLocation
        '
        Me.qbLocation.EditValue = -1
        Me.qbLocation.Location = New System.Drawing.Point(70, 13)
        Me.qbLocation.Name = "qbLocation"
        Me.qbLocation.QBActiveOnly = True
        Me.qbLocation.QBEnabled = True
        Me.qbLocation.QBParam1 = -1
        Me.qbLocation.QBParam2 = -1
        Me.qbLocation.QBText = ""
        Me.qbLocation.QBType = LORSAZO.Model.Common.ListType.Location
        Me.qbLocation.QBView = QuickBrowseView.TreeView
        Me.qbLocation.Size = New System.Drawing.Size(151, 20)
        Me.qbLocation.TabIndex = 35
        Me.qbLocation.TextFontSize = 8.25!
        '
        'ItemSelectionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 437)
        Me.Controls.Add(Me.grdLines)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.qbLocation)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRefresh)
        Me.Name = "ItemSelectionFrm"
        Me.Text = "Item Selection"
        CType(Me.grdLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyReserved As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyInMaintenance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCMName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbLocation As QBrowseFieldCtrl
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
End Class
