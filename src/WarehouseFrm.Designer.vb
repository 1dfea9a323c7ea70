<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WarehouseFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnBarcodePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.txtWarehouseNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblWarehouseNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblWarehouseCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.qbParent = New LORSAZO.QBrowseFieldCtrl()
        Me.chkIsSecured = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblWarehouseName = New DevExpress.XtraEditors.LabelControl()
        Me.lblParent = New DevExpress.XtraEditors.LabelControl()
        Me.tabSecurity = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtWarehouseNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSecurity.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(363, 288)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabSecurity})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnBarcodePrint)
        Me.tabGeneral.Controls.Add(Me.txtWarehouseNo)
        Me.tabGeneral.Controls.Add(Me.lblWarehouseNo)
        Me.tabGeneral.Controls.Add(Me.lblAddress)
        Me.tabGeneral.Controls.Add(Me.txtAddress)
        Me.tabGeneral.Controls.Add(Me.txtCode)
        Me.tabGeneral.Controls.Add(Me.lblWarehouseCode)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.qbParent)
        Me.tabGeneral.Controls.Add(Me.chkIsSecured)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblWarehouseName)
        Me.tabGeneral.Controls.Add(Me.lblParent)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(357, 260)
        Me.tabGeneral.Text = "General"
        '
        'btnBarcodePrint
        '
        Me.btnBarcodePrint.ImageOptions.SvgImage = CType(resources.GetObject("btnBarcodePrint.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBarcodePrint.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBarcodePrint.Location = New System.Drawing.Point(323, 41)
        Me.btnBarcodePrint.Name = "btnBarcodePrint"
        Me.btnBarcodePrint.Size = New System.Drawing.Size(25, 21)
        Me.btnBarcodePrint.TabIndex = 29
        '
        'txtWarehouseNo
        '
        Me.txtWarehouseNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWarehouseNo.Location = New System.Drawing.Point(103, 42)
        Me.txtWarehouseNo.Name = "txtWarehouseNo"
        Me.txtWarehouseNo.Properties.ReadOnly = True
        Me.txtWarehouseNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWarehouseNo.Size = New System.Drawing.Size(214, 20)
        Me.txtWarehouseNo.TabIndex = 1
        '
        'lblWarehouseNo
        '
        Me.lblWarehouseNo.Location = New System.Drawing.Point(8, 45)
        Me.lblWarehouseNo.Name = "lblWarehouseNo"
        Me.lblWarehouseNo.Size = New System.Drawing.Size(75, 13)
        Me.lblWarehouseNo.TabIndex = 28
        Me.lblWarehouseNo.Text = "Warehouse No:"
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(10, 148)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(43, 13)
        Me.lblAddress.TabIndex = 26
        Me.lblAddress.Text = "Address:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(103, 146)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(248, 77)
        Me.txtAddress.TabIndex = 5
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.Location = New System.Drawing.Point(103, 68)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCode.Size = New System.Drawing.Size(248, 20)
        Me.txtCode.TabIndex = 2
        '
        'lblWarehouseCode
        '
        Me.lblWarehouseCode.Location = New System.Drawing.Point(8, 71)
        Me.lblWarehouseCode.Name = "lblWarehouseCode"
        Me.lblWarehouseCode.Size = New System.Drawing.Size(87, 13)
        Me.lblWarehouseCode.TabIndex = 24
        Me.lblWarehouseCode.Text = "Warehouse Code:"
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(10, 123)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(44, 13)
        Me.lblSortNo.TabIndex = 22
        Me.lblSortNo.Text = "Sort No.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(103, 120)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(248, 20)
        Me.txtSortNo.TabIndex = 4
        '
        'qbParent
        '
        Me.qbParent.EditValue = -1
        Me.qbParent.Location = New System.Drawing.Point(103, 16)
        Me.qbParent.Name = "qbParent"
        Me.qbParent.QBActiveOnly = True
        Me.qbParent.QBEnabled = True
        Me.qbParent.QBParam1 = -1
        Me.qbParent.QBParam2 = -1
        Me.qbParent.QBText = ""
        Me.qbParent.QBType = LORSAZO.Model.Common.ListType.Warehouse
        Me.qbParent.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbParent.Size = New System.Drawing.Size(249, 20)
        Me.qbParent.TabIndex = 0
        Me.qbParent.TextFontSize = 8.25!
        '
        'chkIsSecured
        '
        Me.chkIsSecured.Location = New System.Drawing.Point(199, 229)
        Me.chkIsSecured.Name = "chkIsSecured"
        Me.chkIsSecured.Properties.AutoWidth = True
        Me.chkIsSecured.Properties.Caption = "Secured"
        Me.chkIsSecured.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIsSecured.Size = New System.Drawing.Size(61, 19)
        Me.chkIsSecured.TabIndex = 7
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(103, 229)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.AutoWidth = True
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIsActive.Size = New System.Drawing.Size(52, 19)
        Me.chkIsActive.TabIndex = 6
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(103, 94)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(248, 20)
        Me.txtName.TabIndex = 3
        '
        'lblWarehouseName
        '
        Me.lblWarehouseName.Location = New System.Drawing.Point(8, 97)
        Me.lblWarehouseName.Name = "lblWarehouseName"
        Me.lblWarehouseName.Size = New System.Drawing.Size(89, 13)
        Me.lblWarehouseName.TabIndex = 11
        Me.lblWarehouseName.Text = "Warehouse Name:"
        '
        'lblParent
        '
        Me.lblParent.Location = New System.Drawing.Point(9, 19)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(36, 13)
        Me.lblParent.TabIndex = 8
        Me.lblParent.Text = "Parent:"
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.AccessCtl1)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.PageVisible = False
        Me.tabSecurity.Size = New System.Drawing.Size(357, 260)
        Me.tabSecurity.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "inWarehouse"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(357, 260)
        Me.AccessCtl1.TabIndex = 1
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(370, 351)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'WarehouseFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 351)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WarehouseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warehouse"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtWarehouseNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSecurity.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblParent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWarehouseName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents qbParent As QBrowseFieldCtrl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblWarehouseCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkIsSecured As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As AccessCtl
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtWarehouseNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblWarehouseNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBarcodePrint As DevExpress.XtraEditors.SimpleButton
End Class
