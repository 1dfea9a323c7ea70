<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubAccountFrm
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
        Me.txtAltSubAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSubAccountNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.qbAccountId = New LORSAZO.QBrowseFieldCtrl()
        Me.lblAccount = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtAltSubAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(511, 146)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtAltSubAccountNo)
        Me.tabGeneral.Controls.Add(Me.lblSubAccountNo)
        Me.tabGeneral.Controls.Add(Me.txtSubAccountNo)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.qbAccountId)
        Me.tabGeneral.Controls.Add(Me.lblAccount)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(505, 118)
        Me.tabGeneral.Text = "General"
        '
        'txtAltSubAccountNo
        '
        Me.txtAltSubAccountNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltSubAccountNo.Location = New System.Drawing.Point(105, 13)
        Me.txtAltSubAccountNo.Name = "txtAltSubAccountNo"
        Me.txtAltSubAccountNo.Size = New System.Drawing.Size(290, 20)
        Me.txtAltSubAccountNo.TabIndex = 0
        '
        'lblSubAccountNo
        '
        Me.lblSubAccountNo.Location = New System.Drawing.Point(4, 16)
        Me.lblSubAccountNo.Name = "lblSubAccountNo"
        Me.lblSubAccountNo.Size = New System.Drawing.Size(79, 13)
        Me.lblSubAccountNo.TabIndex = 75
        Me.lblSubAccountNo.Text = "Sub. Account #:"
        '
        'txtSubAccountNo
        '
        Me.txtSubAccountNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubAccountNo.Location = New System.Drawing.Point(401, 13)
        Me.txtSubAccountNo.Name = "txtSubAccountNo"
        Me.txtSubAccountNo.Properties.ReadOnly = True
        Me.txtSubAccountNo.Size = New System.Drawing.Size(98, 20)
        Me.txtSubAccountNo.TabIndex = 74
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(105, 91)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(105, 39)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(394, 20)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(5, 42)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(94, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Sub Account Name:"
        '
        'qbAccountId
        '
        Me.qbAccountId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbAccountId.EditValue = -1
        Me.qbAccountId.Location = New System.Drawing.Point(105, 65)
        Me.qbAccountId.Name = "qbAccountId"
        Me.qbAccountId.QBActiveOnly = True
        Me.qbAccountId.QBEnabled = True
        Me.qbAccountId.QBParam1 = -1
        Me.qbAccountId.QBParam2 = 2
        Me.qbAccountId.QBText = ""
        Me.qbAccountId.QBType = LORSAZO.Model.Common.ListType.GLAccountList
        Me.qbAccountId.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbAccountId.Size = New System.Drawing.Size(394, 20)
        Me.qbAccountId.TabIndex = 2
        Me.qbAccountId.TextFontSize = 8.25!
        '
        'lblAccount
        '
        Me.lblAccount.Location = New System.Drawing.Point(4, 69)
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(517, 209)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'SubAccountFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 209)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubAccountFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sub Account"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtAltSubAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents qbAccountId As QBrowseFieldCtrl
    Friend WithEvents lblAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents txtAltSubAccountNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubAccountNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubAccountNo As DevExpress.XtraEditors.TextEdit
End Class
