<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.picLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.ddlLanguage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkRememberMe = New DevExpress.XtraEditors.CheckEdit()
        Me.lnkForgotPassword = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyrightFooterLoginCtrl1 = New LORSAZO.CopyrightFooterLoginCtrl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.picLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRememberMe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.picLogo)
        Me.PanelControl1.Controls.Add(Me.lblUsername)
        Me.PanelControl1.Controls.Add(Me.txtUsername)
        Me.PanelControl1.Controls.Add(Me.lblPassword)
        Me.PanelControl1.Controls.Add(Me.txtPassword)
        Me.PanelControl1.Controls.Add(Me.ddlLanguage)
        Me.PanelControl1.Controls.Add(Me.chkRememberMe)
        Me.PanelControl1.Controls.Add(Me.lnkForgotPassword)
        Me.PanelControl1.Controls.Add(Me.btnLogin)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(420, 300)
        Me.PanelControl1.TabIndex = 0
        '
        'picLogo
        '
        Me.picLogo.EditValue = Global.LORSAZO.My.Resources.Resources.Login_Abs
        Me.picLogo.Location = New System.Drawing.Point(12, 12)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picLogo.Size = New System.Drawing.Size(396, 80)
        Me.picLogo.TabIndex = 0
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(30, 110)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(100, 13)
        Me.lblUsername.TabIndex = 1
        Me.lblUsername.Text = "Username"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(140, 107)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(240, 20)
        Me.txtUsername.TabIndex = 2
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(30, 140)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(100, 13)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(140, 137)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword.Size = New System.Drawing.Size(240, 20)
        Me.txtPassword.TabIndex = 4
        '
        'ddlLanguage
        '
        Me.ddlLanguage.Location = New System.Drawing.Point(140, 167)
        Me.ddlLanguage.Name = "ddlLanguage"
        Me.ddlLanguage.Properties.Items.AddRange(New Object() {"English", "العربية"})
        Me.ddlLanguage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ddlLanguage.Size = New System.Drawing.Size(240, 20)
        Me.ddlLanguage.TabIndex = 6
        '
        'chkRememberMe
        '
        Me.chkRememberMe.EditValue = True
        Me.chkRememberMe.Location = New System.Drawing.Point(138, 195)
        Me.chkRememberMe.Name = "chkRememberMe"
        Me.chkRememberMe.Properties.Caption = "Remember me"
        Me.chkRememberMe.Size = New System.Drawing.Size(240, 19)
        Me.chkRememberMe.TabIndex = 7
        '
        'lnkForgotPassword
        '
        Me.lnkForgotPassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkForgotPassword.Location = New System.Drawing.Point(140, 222)
        Me.lnkForgotPassword.Name = "lnkForgotPassword"
        Me.lnkForgotPassword.Size = New System.Drawing.Size(240, 13)
        Me.lnkForgotPassword.TabIndex = 8
        Me.lnkForgotPassword.Text = "Forgot password?"
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(224, 250)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(75, 25)
        Me.btnLogin.TabIndex = 9
        Me.btnLogin.Text = "Login"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(305, 250)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'CopyrightFooterLoginCtrl1
        '
        Me.CopyrightFooterLoginCtrl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CopyrightFooterLoginCtrl1.Location = New System.Drawing.Point(0, 300)
        Me.CopyrightFooterLoginCtrl1.Name = "CopyrightFooterLoginCtrl1"
        Me.CopyrightFooterLoginCtrl1.Size = New System.Drawing.Size(420, 60)
        Me.CopyrightFooterLoginCtrl1.TabIndex = 1
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'LoginFrm
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.CopyrightFooterLoginCtrl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.picLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRememberMe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlLanguage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkRememberMe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lnkForgotPassword As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyrightFooterLoginCtrl1 As LORSAZO.CopyrightFooterLoginCtrl
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
