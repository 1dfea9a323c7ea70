<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordFrm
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
        Me.chkShowChar = New DevExpress.XtraEditors.CheckEdit()
        Me.lblCurrentPassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrentPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblNewPassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfirm = New DevExpress.XtraEditors.LabelControl()
        Me.txtConfirmPassword = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.chkShowChar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrentPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfirmPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkShowChar
        '
        Me.chkShowChar.Location = New System.Drawing.Point(132, 93)
        Me.chkShowChar.Name = "chkShowChar"
        Me.chkShowChar.Properties.Caption = "Show characters"
        Me.chkShowChar.Size = New System.Drawing.Size(117, 19)
        Me.chkShowChar.TabIndex = 3
        '
        'lblCurrentPassword
        '
        Me.lblCurrentPassword.Location = New System.Drawing.Point(9, 18)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.Size = New System.Drawing.Size(90, 13)
        Me.lblCurrentPassword.TabIndex = 21
        Me.lblCurrentPassword.Text = "Current password:"
        '
        'txtCurrentPassword
        '
        Me.txtCurrentPassword.EditValue = ""
        Me.txtCurrentPassword.Location = New System.Drawing.Point(132, 15)
        Me.txtCurrentPassword.Name = "txtCurrentPassword"
        Me.txtCurrentPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtCurrentPassword.Size = New System.Drawing.Size(185, 20)
        Me.txtCurrentPassword.TabIndex = 0
        '
        'lblNewPassword
        '
        Me.lblNewPassword.Location = New System.Drawing.Point(9, 44)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(74, 13)
        Me.lblNewPassword.TabIndex = 20
        Me.lblNewPassword.Text = "New password:"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.EditValue = ""
        Me.txtNewPassword.Location = New System.Drawing.Point(132, 41)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtNewPassword.Size = New System.Drawing.Size(185, 20)
        Me.txtNewPassword.TabIndex = 1
        '
        'lblConfirm
        '
        Me.lblConfirm.Location = New System.Drawing.Point(9, 70)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = New System.Drawing.Size(113, 13)
        Me.lblConfirm.TabIndex = 19
        Me.lblConfirm.Text = "Confirm new password:"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.EditValue = ""
        Me.txtConfirmPassword.Location = New System.Drawing.Point(132, 67)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(185, 20)
        Me.txtConfirmPassword.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(262, 153)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Location = New System.Drawing.Point(139, 153)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(117, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&Change Password"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(334, 146)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblCurrentPassword)
        Me.tabGeneral.Controls.Add(Me.chkShowChar)
        Me.tabGeneral.Controls.Add(Me.txtCurrentPassword)
        Me.tabGeneral.Controls.Add(Me.txtConfirmPassword)
        Me.tabGeneral.Controls.Add(Me.lblNewPassword)
        Me.tabGeneral.Controls.Add(Me.lblConfirm)
        Me.tabGeneral.Controls.Add(Me.txtNewPassword)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(328, 118)
        Me.tabGeneral.Text = "Details"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'ChangePasswordFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(343, 181)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePasswordFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        CType(Me.chkShowChar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrentPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfirmPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkShowChar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblCurrentPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrentPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNewPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfirm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConfirmPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
