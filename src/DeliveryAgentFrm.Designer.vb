<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeliveryAgentFrm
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
        Me.AssociateCtrl1 = New LORSAZO.AssociateCtrl()
        Me.qbUsername = New LORSAZO.QBrowseFieldCtrl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgentName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(490, 426)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.AssociateCtrl1)
        Me.tabGeneral.Controls.Add(Me.qbUsername)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.lblUsername)
        Me.tabGeneral.Controls.Add(Me.txtMobileNo)
        Me.tabGeneral.Controls.Add(Me.lblMobileNo)
        Me.tabGeneral.Controls.Add(Me.lblAgentName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(484, 398)
        Me.tabGeneral.Text = "General"
        '
        'AssociateCtrl1
        '
        Me.AssociateCtrl1.Location = New System.Drawing.Point(4, 115)
        Me.AssociateCtrl1.Name = "AssociateCtrl1"
        Me.AssociateCtrl1.Size = New System.Drawing.Size(478, 279)
        Me.AssociateCtrl1.SType = LORSAZO.Model.Common.AssociateType.Customer
        Me.AssociateCtrl1.SView = LORSAZO.AssociateCtrl.AssociateView.Move
        Me.AssociateCtrl1.TabIndex = 17
        '
        'qbUsername
        '
        Me.qbUsername.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbUsername.EditValue = -1
        Me.qbUsername.Location = New System.Drawing.Point(97, 38)
        Me.qbUsername.Name = "qbUsername"
        Me.qbUsername.QBActiveOnly = True
        Me.qbUsername.QBEnabled = True
        Me.qbUsername.QBParam1 = -1
        Me.qbUsername.QBParam2 = -1
        Me.qbUsername.QBText = ""
        Me.qbUsername.QBType = LORSAZO.Model.Common.ListType.User
        Me.qbUsername.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbUsername.Size = New System.Drawing.Size(381, 20)
        Me.qbUsername.TabIndex = 1
        Me.qbUsername.TextFontSize = 8.25!
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(97, 92)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 3
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(9, 42)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(52, 13)
        Me.lblUsername.TabIndex = 16
        Me.lblUsername.Text = "Username:"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobileNo.Location = New System.Drawing.Point(97, 65)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(381, 20)
        Me.txtMobileNo.TabIndex = 2
        '
        'lblMobileNo
        '
        Me.lblMobileNo.Location = New System.Drawing.Point(9, 68)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(45, 13)
        Me.lblMobileNo.TabIndex = 14
        Me.lblMobileNo.Text = "Mobile #:"
        '
        'lblAgentName
        '
        Me.lblAgentName.Location = New System.Drawing.Point(9, 15)
        Me.lblAgentName.Name = "lblAgentName"
        Me.lblAgentName.Size = New System.Drawing.Size(63, 13)
        Me.lblAgentName.TabIndex = 12
        Me.lblAgentName.Text = "Agent Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(97, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(381, 20)
        Me.txtName.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(500, 489)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'DeliveryAgentFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 489)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeliveryAgentFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delivery Agent"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMobileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAgentName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents qbUsername As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents AssociateCtrl1 As LORSAZO.AssociateCtrl
End Class
