<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactFrm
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
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFront = New DevExpress.XtraTab.XtraTabPage()
        Me.phtBCFront = New LORSAZO.PhotoCtl()
        Me.tabBack = New DevExpress.XtraTab.XtraTabPage()
        Me.phtBCBack = New LORSAZO.PhotoCtl()
        Me.lblExtension = New DevExpress.XtraEditors.LabelControl()
        Me.txtExtension = New DevExpress.XtraEditors.TextEdit()
        Me.ddlTitle = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblPhoneNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtJobTitle = New DevExpress.XtraEditors.TextEdit()
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblMobileNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabFront.SuspendLayout()
        Me.tabBack.SuspendLayout()
        CType(Me.txtExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(6, 6)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(386, 374)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.XtraTabControl2)
        Me.tabGeneral.Controls.Add(Me.lblExtension)
        Me.tabGeneral.Controls.Add(Me.txtExtension)
        Me.tabGeneral.Controls.Add(Me.ddlTitle)
        Me.tabGeneral.Controls.Add(Me.txtFirstName)
        Me.tabGeneral.Controls.Add(Me.txtLastName)
        Me.tabGeneral.Controls.Add(Me.txtPhoneNo)
        Me.tabGeneral.Controls.Add(Me.lblPhoneNo)
        Me.tabGeneral.Controls.Add(Me.txtJobTitle)
        Me.tabGeneral.Controls.Add(Me.lblPosition)
        Me.tabGeneral.Controls.Add(Me.txtMobileNo)
        Me.tabGeneral.Controls.Add(Me.txtEmail)
        Me.tabGeneral.Controls.Add(Me.lblMobileNo)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.lblEmail)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(380, 346)
        Me.tabGeneral.Text = "General"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(5, 143)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabFront
        Me.XtraTabControl2.Size = New System.Drawing.Size(370, 201)
        Me.XtraTabControl2.TabIndex = 93
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFront, Me.tabBack})
        '
        'tabFront
        '
        Me.tabFront.Controls.Add(Me.phtBCFront)
        Me.tabFront.Name = "tabFront"
        Me.tabFront.Size = New System.Drawing.Size(364, 173)
        Me.tabFront.Text = "Front Side"
        '
        'phtBCFront
        '
        Me.phtBCFront.EnablePreview = False
        Me.phtBCFront.Image = Nothing
        Me.phtBCFront.Location = New System.Drawing.Point(5, 5)
        Me.phtBCFront.Name = "phtBCFront"
        Me.phtBCFront.Photo = New Byte(-1) {}
        Me.phtBCFront.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.phtBCFront.Size = New System.Drawing.Size(356, 170)
        Me.phtBCFront.TabIndex = 92
        '
        'tabBack
        '
        Me.tabBack.Controls.Add(Me.phtBCBack)
        Me.tabBack.Name = "tabBack"
        Me.tabBack.Size = New System.Drawing.Size(364, 173)
        Me.tabBack.Text = "Back Side"
        '
        'phtBCBack
        '
        Me.phtBCBack.EnablePreview = False
        Me.phtBCBack.Image = Nothing
        Me.phtBCBack.Location = New System.Drawing.Point(5, 5)
        Me.phtBCBack.Name = "phtBCBack"
        Me.phtBCBack.Photo = New Byte(-1) {}
        Me.phtBCBack.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.phtBCBack.Size = New System.Drawing.Size(356, 170)
        Me.phtBCBack.TabIndex = 93
        '
        'lblExtension
        '
        Me.lblExtension.Location = New System.Drawing.Point(221, 68)
        Me.lblExtension.Name = "lblExtension"
        Me.lblExtension.Size = New System.Drawing.Size(24, 13)
        Me.lblExtension.TabIndex = 91
        Me.lblExtension.Text = "Ext.:"
        '
        'txtExtension
        '
        Me.txtExtension.Location = New System.Drawing.Point(274, 64)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Size = New System.Drawing.Size(94, 20)
        Me.txtExtension.TabIndex = 5
        '
        'ddlTitle
        '
        Me.ddlTitle.Location = New System.Drawing.Point(104, 12)
        Me.ddlTitle.Name = "ddlTitle"
        Me.ddlTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTitle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlTitle.Properties.NullText = ""
        Me.ddlTitle.Properties.ShowHeader = False
        Me.ddlTitle.Size = New System.Drawing.Size(65, 20)
        Me.ddlTitle.TabIndex = 0
        '
        'txtFirstName
        '
        Me.txtFirstName.EditValue = ""
        Me.txtFirstName.Location = New System.Drawing.Point(174, 12)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.NullValuePrompt = "First"
        Me.txtFirstName.Size = New System.Drawing.Size(94, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.EditValue = ""
        Me.txtLastName.Location = New System.Drawing.Point(274, 12)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.NullValuePrompt = "Last"
        Me.txtLastName.Size = New System.Drawing.Size(94, 20)
        Me.txtLastName.TabIndex = 2
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.Location = New System.Drawing.Point(104, 64)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(94, 20)
        Me.txtPhoneNo.TabIndex = 4
        '
        'lblPhoneNo
        '
        Me.lblPhoneNo.Location = New System.Drawing.Point(8, 68)
        Me.lblPhoneNo.Name = "lblPhoneNo"
        Me.lblPhoneNo.Size = New System.Drawing.Size(45, 13)
        Me.lblPhoneNo.TabIndex = 89
        Me.lblPhoneNo.Text = "Phone #:"
        '
        'txtJobTitle
        '
        Me.txtJobTitle.Location = New System.Drawing.Point(104, 90)
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Size = New System.Drawing.Size(264, 20)
        Me.txtJobTitle.TabIndex = 6
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(8, 93)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(41, 13)
        Me.lblPosition.TabIndex = 88
        Me.lblPosition.Text = "Position:"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Location = New System.Drawing.Point(104, 38)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(94, 20)
        Me.txtMobileNo.TabIndex = 3
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(104, 116)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(264, 20)
        Me.txtEmail.TabIndex = 7
        '
        'lblMobileNo
        '
        Me.lblMobileNo.Location = New System.Drawing.Point(8, 41)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(45, 13)
        Me.lblMobileNo.TabIndex = 87
        Me.lblMobileNo.Text = "Mobile #:"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 86
        Me.lblName.Text = "Name:"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 119)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail.TabIndex = 85
        Me.lblEmail.Text = "Email:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(313, 382)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(232, 382)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'ContactFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 410)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ContactFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabFront.ResumeLayout(False)
        Me.tabBack.ResumeLayout(False)
        CType(Me.txtExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlTitle As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPhoneNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJobTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMobileNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExtension As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExtension As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents phtBCFront As LORSAZO.PhotoCtl
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabFront As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabBack As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents phtBCBack As LORSAZO.PhotoCtl
End Class
