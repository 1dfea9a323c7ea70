<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSLocationFrm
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
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCounters = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCounters = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCounterCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMachineId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.DimensionsCtrl1 = New LORSAZO.DimensionsCtrl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.qbPOSAccountId = New LORSAZO.QBrowseFieldCtrl()
        Me.txtPOSName = New DevExpress.XtraEditors.TextEdit()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.qbWarehouse = New LORSAZO.QBrowseFieldCtrl()
        Me.lblPOSName = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabCounters.SuspendLayout()
        CType(Me.grdCounters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDimensions.SuspendLayout()
        CType(Me.txtPOSName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(367, 276)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.XtraTabControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.qbPOSAccountId)
        Me.tabGeneral.Controls.Add(Me.txtPOSName)
        Me.tabGeneral.Controls.Add(Me.lblWarehouse)
        Me.tabGeneral.Controls.Add(Me.qbWarehouse)
        Me.tabGeneral.Controls.Add(Me.lblPOSName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(361, 248)
        Me.tabGeneral.Text = "General"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(3, 62)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabCounters
        Me.XtraTabControl2.Size = New System.Drawing.Size(356, 183)
        Me.XtraTabControl2.TabIndex = 13
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCounters, Me.tabDimensions})
        '
        'tabCounters
        '
        Me.tabCounters.Controls.Add(Me.grdCounters)
        Me.tabCounters.Name = "tabCounters"
        Me.tabCounters.Size = New System.Drawing.Size(350, 155)
        Me.tabCounters.Text = "Counters"
        '
        'grdCounters
        '
        Me.grdCounters.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCounters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCounters.Location = New System.Drawing.Point(0, 0)
        Me.grdCounters.MainView = Me.grdView
        Me.grdCounters.Name = "grdCounters"
        Me.grdCounters.Size = New System.Drawing.Size(350, 155)
        Me.grdCounters.TabIndex = 9
        Me.grdCounters.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCounterCode, Me.colMachineId, Me.colBankAccountName})
        Me.grdView.GridControl = Me.grdCounters
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.EnableMasterViewMode = False
        Me.grdView.OptionsNavigation.AutoFocusNewRow = True
        Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colCounterCode
        '
        Me.colCounterCode.Caption = "Counter Code"
        Me.colCounterCode.FieldName = "CounterCode"
        Me.colCounterCode.Name = "colCounterCode"
        Me.colCounterCode.Visible = True
        Me.colCounterCode.VisibleIndex = 0
        '
        'colMachineId
        '
        Me.colMachineId.Caption = "Machine Id"
        Me.colMachineId.FieldName = "MachineId"
        Me.colMachineId.Name = "colMachineId"
        Me.colMachineId.Visible = True
        Me.colMachineId.VisibleIndex = 1
        '
        'colBankAccountName
        '
        Me.colBankAccountName.Caption = "EVM Bank Account"
        Me.colBankAccountName.FieldName = "BankAccountName"
        Me.colBankAccountName.Name = "colBankAccountName"
        Me.colBankAccountName.OptionsColumn.AllowEdit = False
        Me.colBankAccountName.Visible = True
        Me.colBankAccountName.VisibleIndex = 2
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.DimensionsCtrl1)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(350, 155)
        Me.tabDimensions.Text = "Dimensions"
        '
        'DimensionsCtrl1
        '
        Me.DimensionsCtrl1.AllowAddNew = False
        Me.DimensionsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DimensionsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCtrl1.Name = "DimensionsCtrl1"
        Me.DimensionsCtrl1.Size = New System.Drawing.Size(350, 155)
        Me.DimensionsCtrl1.TabIndex = 12
        Me.DimensionsCtrl1.WithPerc = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 69)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "POS Account:"
        Me.LabelControl1.Visible = False
        '
        'qbPOSAccountId
        '
        Me.qbPOSAccountId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbPOSAccountId.EditValue = -1
        Me.qbPOSAccountId.Location = New System.Drawing.Point(88, 65)
        Me.qbPOSAccountId.Name = "qbPOSAccountId"
        Me.qbPOSAccountId.QBEnabled = True
        Me.qbPOSAccountId.QBParam1 = -1
        Me.qbPOSAccountId.QBParam2 = -1
        Me.qbPOSAccountId.QBText = ""
        Me.qbPOSAccountId.QBType = LORSAZO.Model.Common.ListType.GLAccount
        Me.qbPOSAccountId.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbPOSAccountId.Size = New System.Drawing.Size(267, 20)
        Me.qbPOSAccountId.TabIndex = 10
        Me.qbPOSAccountId.TextFontSize = 8.25!
        Me.qbPOSAccountId.Visible = False
        '
        'txtPOSName
        '
        Me.txtPOSName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPOSName.Location = New System.Drawing.Point(89, 13)
        Me.txtPOSName.Name = "txtPOSName"
        Me.txtPOSName.Size = New System.Drawing.Size(267, 20)
        Me.txtPOSName.TabIndex = 0
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Location = New System.Drawing.Point(8, 43)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(59, 13)
        Me.lblWarehouse.TabIndex = 8
        Me.lblWarehouse.Text = "Warehouse:"
        '
        'qbWarehouse
        '
        Me.qbWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbWarehouse.EditValue = -1
        Me.qbWarehouse.Location = New System.Drawing.Point(89, 39)
        Me.qbWarehouse.Name = "qbWarehouse"
        Me.qbWarehouse.QBEnabled = True
        Me.qbWarehouse.QBParam1 = -1
        Me.qbWarehouse.QBParam2 = -1
        Me.qbWarehouse.QBText = ""
        Me.qbWarehouse.QBType = LORSAZO.Model.Common.ListType.StoreHouse
        Me.qbWarehouse.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbWarehouse.Size = New System.Drawing.Size(267, 20)
        Me.qbWarehouse.TabIndex = 2
        Me.qbWarehouse.TextFontSize = 8.25!
        '
        'lblPOSName
        '
        Me.lblPOSName.Location = New System.Drawing.Point(8, 16)
        Me.lblPOSName.Name = "lblPOSName"
        Me.lblPOSName.Size = New System.Drawing.Size(54, 13)
        Me.lblPOSName.TabIndex = 4
        Me.lblPOSName.Text = "POS Name:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(373, 339)
        Me.DetailsBarCtl1.TabIndex = 2
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'POSLocationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 339)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSLocationFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Location"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabCounters.ResumeLayout(False)
        CType(Me.grdCounters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.txtPOSName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtPOSName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPOSName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbWarehouse As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents grdCounters As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCounterCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMachineId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbPOSAccountId As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents colBankAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabCounters As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DimensionsCtrl1 As LORSAZO.DimensionsCtrl
End Class
