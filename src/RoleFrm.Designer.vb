<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoleFrm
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
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlRoleType = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkRequiresComplexPassword = New DevExpress.XtraEditors.CheckEdit()
        Me.UserRoleOUCtl1 = New LORSAZO.UserRoleOUCtl()
        Me.txtRoleName = New DevExpress.XtraEditors.TextEdit()
        Me.lblRoleName = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlRoleType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRequiresComplexPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(362, 309)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.ddlRoleType)
        Me.tabGeneral.Controls.Add(Me.chkRequiresComplexPassword)
        Me.tabGeneral.Controls.Add(Me.UserRoleOUCtl1)
        Me.tabGeneral.Controls.Add(Me.txtRoleName)
        Me.tabGeneral.Controls.Add(Me.lblRoleName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(356, 281)
        Me.tabGeneral.Text = "General"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(9, 41)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 23
        Me.lblType.Text = "Type:"
        '
        'ddlRoleType
        '
        Me.ddlRoleType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlRoleType.Location = New System.Drawing.Point(92, 38)
        Me.ddlRoleType.Name = "ddlRoleType"
        Me.ddlRoleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlRoleType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlRoleType.Properties.NullText = ""
        Me.ddlRoleType.Properties.ShowHeader = False
        Me.ddlRoleType.Size = New System.Drawing.Size(259, 20)
        Me.ddlRoleType.TabIndex = 1
        '
        'chkRequiresComplexPassword
        '
        Me.chkRequiresComplexPassword.Location = New System.Drawing.Point(92, 60)
        Me.chkRequiresComplexPassword.Name = "chkRequiresComplexPassword"
        Me.chkRequiresComplexPassword.Properties.Caption = "Requires complex password"
        Me.chkRequiresComplexPassword.Size = New System.Drawing.Size(183, 19)
        Me.chkRequiresComplexPassword.TabIndex = 2
        '
        'UserRoleOUCtl1
        '
        Me.UserRoleOUCtl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UserRoleOUCtl1.Location = New System.Drawing.Point(5, 85)
        Me.UserRoleOUCtl1.Name = "UserRoleOUCtl1"
        Me.UserRoleOUCtl1.ReferId = -2
        Me.UserRoleOUCtl1.ReferType = LORSAZO.UserRoleOUCtl.RefType.Role
        Me.UserRoleOUCtl1.Size = New System.Drawing.Size(346, 199)
        Me.UserRoleOUCtl1.TabIndex = 3
        '
        'txtRoleName
        '
        Me.txtRoleName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoleName.Location = New System.Drawing.Point(92, 12)
        Me.txtRoleName.Name = "txtRoleName"
        Me.txtRoleName.Size = New System.Drawing.Size(259, 20)
        Me.txtRoleName.TabIndex = 0
        '
        'lblRoleName
        '
        Me.lblRoleName.Location = New System.Drawing.Point(9, 15)
        Me.lblRoleName.Name = "lblRoleName"
        Me.lblRoleName.Size = New System.Drawing.Size(55, 13)
        Me.lblRoleName.TabIndex = 12
        Me.lblRoleName.Text = "Role Name:"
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(369, 372)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'RoleFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 372)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RoleFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Role"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlRoleType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRequiresComplexPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtRoleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRoleName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserRoleOUCtl1 As LORSAZO.UserRoleOUCtl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents chkRequiresComplexPassword As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlRoleType As DevExpress.XtraEditors.LookUpEdit
End Class
