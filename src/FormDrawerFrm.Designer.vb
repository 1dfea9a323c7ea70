<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDrawerFrm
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
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSmallImageName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormURL = New DevExpress.XtraEditors.TextEdit()
        Me.rdoType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNameSingular = New DevExpress.XtraEditors.TextEdit()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.qbParent = New LORSAZO.QBrowseFieldCtrl()
        Me.lblParent = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.qbFormId = New LORSAZO.QBrowseFieldCtrl()
        Me.lblForm = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSmallImageColor = New DevExpress.XtraEditors.TextEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmallImageName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNameSingular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmallImageColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(362, 278)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl4)
        Me.tabGeneral.Controls.Add(Me.txtSmallImageColor)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.txtSmallImageName)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtFormURL)
        Me.tabGeneral.Controls.Add(Me.rdoType)
        Me.tabGeneral.Controls.Add(Me.LabelControl5)
        Me.tabGeneral.Controls.Add(Me.txtNameSingular)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.qbParent)
        Me.tabGeneral.Controls.Add(Me.lblParent)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.qbFormId)
        Me.tabGeneral.Controls.Add(Me.lblForm)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(356, 250)
        Me.tabGeneral.Text = "General"
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(276, 191)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 8
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 143)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "Image Name:"
        '
        'txtSmallImageName
        '
        Me.txtSmallImageName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSmallImageName.Location = New System.Drawing.Point(102, 140)
        Me.txtSmallImageName.Name = "txtSmallImageName"
        Me.txtSmallImageName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSmallImageName.Size = New System.Drawing.Size(249, 20)
        Me.txtSmallImageName.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 221)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "Type:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 117)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl1.TabIndex = 26
        Me.LabelControl1.Text = "URL:"
        '
        'txtFormURL
        '
        Me.txtFormURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFormURL.Location = New System.Drawing.Point(102, 114)
        Me.txtFormURL.Name = "txtFormURL"
        Me.txtFormURL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormURL.Size = New System.Drawing.Size(249, 20)
        Me.txtFormURL.TabIndex = 4
        '
        'rdoType
        '
        Me.rdoType.Location = New System.Drawing.Point(102, 218)
        Me.rdoType.Name = "rdoType"
        Me.rdoType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoType.Properties.Appearance.Options.UseBackColor = True
        Me.rdoType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Desktop"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Portal"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Smart App.")})
        Me.rdoType.Size = New System.Drawing.Size(234, 20)
        Me.rdoType.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 91)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl5.TabIndex = 23
        Me.LabelControl5.Text = "Name (Signular):"
        '
        'txtNameSingular
        '
        Me.txtNameSingular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameSingular.Location = New System.Drawing.Point(102, 88)
        Me.txtNameSingular.Name = "txtNameSingular"
        Me.txtNameSingular.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameSingular.Size = New System.Drawing.Size(249, 20)
        Me.txtNameSingular.TabIndex = 3
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(9, 195)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(44, 13)
        Me.lblSortNo.TabIndex = 20
        Me.lblSortNo.Text = "Sort No.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(102, 192)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(100, 20)
        Me.txtSortNo.TabIndex = 7
        '
        'qbParent
        '
        Me.qbParent.EditValue = -1
        Me.qbParent.Location = New System.Drawing.Point(102, 12)
        Me.qbParent.Name = "qbParent"
        Me.qbParent.QBActiveOnly = True
        Me.qbParent.QBEnabled = True
        Me.qbParent.QBParam1 = -1
        Me.qbParent.QBParam2 = -1
        Me.qbParent.QBText = ""
        Me.qbParent.QBType = LORSAZO.Model.Common.ListType.FormsPackageList
        Me.qbParent.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbParent.Size = New System.Drawing.Size(249, 20)
        Me.qbParent.TabIndex = 0
        Me.qbParent.TextFontSize = 8.25!
        '
        'lblParent
        '
        Me.lblParent.Location = New System.Drawing.Point(9, 15)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(36, 13)
        Me.lblParent.TabIndex = 14
        Me.lblParent.Text = "Parent:"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(9, 65)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(69, 13)
        Me.lblName.TabIndex = 17
        Me.lblName.Text = "Drawer Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(102, 62)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(249, 20)
        Me.txtName.TabIndex = 2
        '
        'qbFormId
        '
        Me.qbFormId.EditValue = -1
        Me.qbFormId.Location = New System.Drawing.Point(102, 36)
        Me.qbFormId.Name = "qbFormId"
        Me.qbFormId.QBActiveOnly = True
        Me.qbFormId.QBEnabled = True
        Me.qbFormId.QBParam1 = -1
        Me.qbFormId.QBParam2 = -1
        Me.qbFormId.QBText = ""
        Me.qbFormId.QBType = LORSAZO.Model.Common.ListType.AllFormList
        Me.qbFormId.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbFormId.Size = New System.Drawing.Size(249, 20)
        Me.qbFormId.TabIndex = 1
        Me.qbFormId.TextFontSize = 8.25!
        '
        'lblForm
        '
        Me.lblForm.Location = New System.Drawing.Point(9, 39)
        Me.lblForm.Name = "lblForm"
        Me.lblForm.Size = New System.Drawing.Size(28, 13)
        Me.lblForm.TabIndex = 21
        Me.lblForm.Text = "Form:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(369, 341)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 169)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl4.TabIndex = 32
        Me.LabelControl4.Text = "Image Color:"
        '
        'txtSmallImageColor
        '
        Me.txtSmallImageColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSmallImageColor.Location = New System.Drawing.Point(102, 166)
        Me.txtSmallImageColor.Name = "txtSmallImageColor"
        Me.txtSmallImageColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSmallImageColor.Size = New System.Drawing.Size(249, 20)
        Me.txtSmallImageColor.TabIndex = 6
        '
        'FormDrawerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 341)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDrawerFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drawer"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmallImageName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNameSingular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmallImageColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblParent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents qbParent As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents qbFormId As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblForm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNameSingular As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFormURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rdoType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSmallImageName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSmallImageColor As DevExpress.XtraEditors.TextEdit
End Class
