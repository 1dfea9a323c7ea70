<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxFrm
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
        Me.DimensionsCtrl1 = New LORSAZO.DimensionsCtrl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblValue = New DevExpress.XtraEditors.LabelControl()
        Me.txtValue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.rdoType = New DevExpress.XtraEditors.RadioGroup()
        Me.txtTaxName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTaxCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.qbAccountId = New LORSAZO.QBrowseFieldCtrl()
        Me.lblAccount = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(361, 268)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.DimensionsCtrl1)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.lblValue)
        Me.tabGeneral.Controls.Add(Me.txtValue)
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.rdoType)
        Me.tabGeneral.Controls.Add(Me.txtTaxName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.txtTaxCode)
        Me.tabGeneral.Controls.Add(Me.lblCode)
        Me.tabGeneral.Controls.Add(Me.qbAccountId)
        Me.tabGeneral.Controls.Add(Me.lblAccount)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(355, 240)
        Me.tabGeneral.Text = "General"
        '
        'DimensionsCtrl1
        '
        Me.DimensionsCtrl1.AllowAddNew = False
        Me.DimensionsCtrl1.Location = New System.Drawing.Point(3, 138)
        Me.DimensionsCtrl1.Name = "DimensionsCtrl1"
        Me.DimensionsCtrl1.Size = New System.Drawing.Size(347, 97)
        Me.DimensionsCtrl1.TabIndex = 5
        Me.DimensionsCtrl1.WithPerc = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(175, 89)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "%"
        '
        'lblValue
        '
        Me.lblValue.Location = New System.Drawing.Point(7, 89)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(30, 13)
        Me.lblValue.TabIndex = 20
        Me.lblValue.Text = "Value:"
        '
        'txtValue
        '
        Me.txtValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtValue.Location = New System.Drawing.Point(88, 86)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtValue.Size = New System.Drawing.Size(81, 20)
        Me.txtValue.TabIndex = 3
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(7, 11)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 18
        Me.lblType.Text = "Type:"
        '
        'rdoType
        '
        Me.rdoType.Location = New System.Drawing.Point(88, 8)
        Me.rdoType.Name = "rdoType"
        Me.rdoType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoType.Properties.Appearance.Options.UseBackColor = True
        Me.rdoType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "TAX"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "VAT")})
        Me.rdoType.Size = New System.Drawing.Size(114, 20)
        Me.rdoType.TabIndex = 0
        '
        'txtTaxName
        '
        Me.txtTaxName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxName.Location = New System.Drawing.Point(88, 60)
        Me.txtTaxName.Name = "txtTaxName"
        Me.txtTaxName.Size = New System.Drawing.Size(262, 20)
        Me.txtTaxName.TabIndex = 2
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(7, 63)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 16
        Me.lblName.Text = "Name:"
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(274, 9)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 6
        '
        'txtTaxCode
        '
        Me.txtTaxCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxCode.Location = New System.Drawing.Point(88, 34)
        Me.txtTaxCode.Name = "txtTaxCode"
        Me.txtTaxCode.Size = New System.Drawing.Size(75, 20)
        Me.txtTaxCode.TabIndex = 1
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(7, 37)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(29, 13)
        Me.lblCode.TabIndex = 12
        Me.lblCode.Text = "Code:"
        '
        'qbAccountId
        '
        Me.qbAccountId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbAccountId.EditValue = -1
        Me.qbAccountId.Location = New System.Drawing.Point(88, 112)
        Me.qbAccountId.Name = "qbAccountId"
        Me.qbAccountId.QBEnabled = True
        Me.qbAccountId.QBParam1 = -1
        Me.qbAccountId.QBParam2 = -1
        Me.qbAccountId.QBText = ""
        Me.qbAccountId.QBType = LORSAZO.Model.Common.ListType.Accounts
        Me.qbAccountId.QBView = QuickBrowseView.ListView
        Me.qbAccountId.Size = New System.Drawing.Size(261, 20)
        Me.qbAccountId.TabIndex = 4
        Me.qbAccountId.TextFontSize = 8.25!
        '
        'lblAccount
        '
        Me.lblAccount.Location = New System.Drawing.Point(7, 116)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(58, 13)
        Me.lblAccount.TabIndex = 14
        Me.lblAccount.Text = "GL Account:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(367, 331)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'TaxFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 331)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaxFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TAX / VAT"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtTaxCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents qbAccountId As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtTaxName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DimensionsCtrl1 As LORSAZO.DimensionsCtrl
End Class
