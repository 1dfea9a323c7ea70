<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PortalRegistrationFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PortalRegistrationFrm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabEmployee = New DevExpress.XtraTab.XtraTabPage()
        Me.txtIdNumber = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnRegister = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEmail = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabEmployee.SuspendLayout()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(3, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabEmployee
        Me.XtraTabControl1.Size = New System.Drawing.Size(296, 176)
        Me.XtraTabControl1.TabIndex = 11
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabEmployee})
        '
        'tabEmployee
        '
        Me.tabEmployee.Controls.Add(Me.txtIdNumber)
        Me.tabEmployee.Controls.Add(Me.btnRegister)
        Me.tabEmployee.Controls.Add(Me.txtEmail)
        Me.tabEmployee.Name = "tabEmployee"
        Me.tabEmployee.Size = New System.Drawing.Size(290, 148)
        Me.tabEmployee.Text = "Employee Portal Registration"
        '
        'txtIdNumber
        '
        Me.txtIdNumber.EditValue = ""
        Me.txtIdNumber.Location = New System.Drawing.Point(14, 59)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtIdNumber.Properties.Appearance.Options.UseFont = True
        Me.txtIdNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, False, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("txtIdNumber.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.txtIdNumber.Properties.ReadOnly = True
        Me.txtIdNumber.Size = New System.Drawing.Size(265, 38)
        Me.txtIdNumber.TabIndex = 10
        '
        'btnRegister
        '
        Me.btnRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRegister.Appearance.Options.UseFont = True
        Me.btnRegister.Enabled = False
        Me.btnRegister.Location = New System.Drawing.Point(14, 103)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(265, 38)
        Me.btnRegister.TabIndex = 9
        Me.btnRegister.Text = "Register"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.Location = New System.Drawing.Point(14, 15)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, False, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("txtEmail.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.txtEmail.Properties.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(265, 38)
        Me.txtEmail.TabIndex = 8
        '
        'PortalRegistrationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 188)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PortalRegistrationFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portal Registration"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabEmployee.ResumeLayout(False)
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabEmployee As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnRegister As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtEmail As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.ButtonEdit
End Class
