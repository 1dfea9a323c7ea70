<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryFrm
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
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.qbParent = New LORSAZO.QBrowseFieldCtrl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblParent = New DevExpress.XtraEditors.LabelControl()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblCategoryName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.PhotoCtl1 = New LORSAZO.PhotoCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(481, 171)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.PhotoCtl1)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.qbParent)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.lblParent)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.lblCategoryName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(475, 143)
        Me.tabGeneral.Text = "General"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(99, 66)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(70, 20)
        Me.txtSortNo.TabIndex = 21
        '
        'qbParent
        '
        Me.qbParent.EditValue = -1
        Me.qbParent.Location = New System.Drawing.Point(99, 14)
        Me.qbParent.Name = "qbParent"
        Me.qbParent.QBActiveOnly = True
        Me.qbParent.QBEnabled = True
        Me.qbParent.QBParam1 = -1
        Me.qbParent.QBParam2 = -1
        Me.qbParent.QBText = ""
        Me.qbParent.QBType = LORSAZO.Model.Common.ListType.Category
        Me.qbParent.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbParent.Size = New System.Drawing.Size(253, 20)
        Me.qbParent.TabIndex = 18
        Me.qbParent.TextFontSize = 8.25!
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(300, 67)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.AutoWidth = True
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIsActive.Size = New System.Drawing.Size(52, 19)
        Me.chkIsActive.TabIndex = 1
        '
        'lblParent
        '
        Me.lblParent.Location = New System.Drawing.Point(6, 17)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(36, 13)
        Me.lblParent.TabIndex = 14
        Me.lblParent.Text = "Parent:"
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(6, 69)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(44, 13)
        Me.lblSortNo.TabIndex = 17
        Me.lblSortNo.Text = "Sort No.:"
        '
        'lblCategoryName
        '
        Me.lblCategoryName.Location = New System.Drawing.Point(6, 43)
        Me.lblCategoryName.Name = "lblCategoryName"
        Me.lblCategoryName.Size = New System.Drawing.Size(79, 13)
        Me.lblCategoryName.TabIndex = 17
        Me.lblCategoryName.Text = "Category Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(99, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(253, 20)
        Me.txtName.TabIndex = 0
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
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(488, 234)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'PhotoCtl1
        '
        Me.PhotoCtl1.EnablePreview = False
        Me.PhotoCtl1.Image = Nothing
        Me.PhotoCtl1.Location = New System.Drawing.Point(358, 14)
        Me.PhotoCtl1.Name = "PhotoCtl1"
        Me.PhotoCtl1.Photo = New Byte(-1) {}
        Me.PhotoCtl1.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoCtl1.Size = New System.Drawing.Size(111, 124)
        Me.PhotoCtl1.TabIndex = 5
        '
        'CategoryFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 234)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CategoryFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Category"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblCategoryName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblParent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents qbParent As QBrowseFieldCtrl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhotoCtl1 As PhotoCtl
End Class
