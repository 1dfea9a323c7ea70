<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignatureFrm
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SignatureFrm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecepient = New DevExpress.XtraEditors.TextEdit()
        Me.txtLink = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.pctSignature = New DevExpress.XtraEditors.PictureEdit()
        Me.dtpRequestedOn = New DevExpress.XtraEditors.DateEdit()
        Me.dtpActionOn = New DevExpress.XtraEditors.DateEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDeviceId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGUID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSendSignRequest = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSendEmail = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecepient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRequestedOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRequestedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActionOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActionOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(604, 261)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.txtEmail)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.txtRecepient)
        Me.XtraTabPage1.Controls.Add(Me.txtLink)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.pctSignature)
        Me.XtraTabPage1.Controls.Add(Me.dtpRequestedOn)
        Me.XtraTabPage1.Controls.Add(Me.dtpActionOn)
        Me.XtraTabPage1.Controls.Add(Me.lblStatus)
        Me.XtraTabPage1.Controls.Add(Me.ddlStatus)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.txtNote)
        Me.XtraTabPage1.Controls.Add(Me.txtDeviceId)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.txtGUID)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(598, 233)
        Me.XtraTabPage1.Text = "General"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(326, 45)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl8.TabIndex = 59
        Me.LabelControl8.Text = "Email:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(397, 42)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(194, 20)
        Me.txtEmail.TabIndex = 58
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(8, 45)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl7.TabIndex = 57
        Me.LabelControl7.Text = "Recepient:"
        '
        'txtRecepient
        '
        Me.txtRecepient.Location = New System.Drawing.Point(94, 42)
        Me.txtRecepient.Name = "txtRecepient"
        Me.txtRecepient.Size = New System.Drawing.Size(212, 20)
        Me.txtRecepient.TabIndex = 56
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(94, 14)
        Me.txtLink.Name = "txtLink"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.txtLink.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Prepare Email", "btnPrepareEmail", Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Open Link", "btnOpen", Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Copy", "btnCopy", Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtLink.Properties.ReadOnly = True
        Me.txtLink.Size = New System.Drawing.Size(497, 22)
        Me.txtLink.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(8, 18)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl6.TabIndex = 55
        Me.LabelControl6.Text = "Link:"
        '
        'pctSignature
        '
        Me.pctSignature.Location = New System.Drawing.Point(326, 122)
        Me.pctSignature.Name = "pctSignature"
        Me.pctSignature.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.pctSignature.Properties.Appearance.Options.UseForeColor = True
        Me.pctSignature.Properties.NullText = "e-Signature"
        Me.pctSignature.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctSignature.Size = New System.Drawing.Size(265, 94)
        Me.pctSignature.TabIndex = 7
        '
        'dtpRequestedOn
        '
        Me.dtpRequestedOn.EditValue = Nothing
        Me.dtpRequestedOn.Location = New System.Drawing.Point(94, 68)
        Me.dtpRequestedOn.Name = "dtpRequestedOn"
        Me.dtpRequestedOn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpRequestedOn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRequestedOn.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRequestedOn.Properties.ReadOnly = True
        Me.dtpRequestedOn.Size = New System.Drawing.Size(212, 20)
        Me.dtpRequestedOn.TabIndex = 2
        '
        'dtpActionOn
        '
        Me.dtpActionOn.EditValue = Nothing
        Me.dtpActionOn.Location = New System.Drawing.Point(397, 70)
        Me.dtpActionOn.Name = "dtpActionOn"
        Me.dtpActionOn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpActionOn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActionOn.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActionOn.Properties.ReadOnly = True
        Me.dtpActionOn.Size = New System.Drawing.Size(194, 20)
        Me.dtpActionOn.TabIndex = 3
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(326, 99)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 50
        Me.lblStatus.Text = "Status:"
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(397, 96)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Size = New System.Drawing.Size(194, 20)
        Me.ddlStatus.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(8, 122)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 48
        Me.LabelControl5.Text = "Note:"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(94, 120)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(212, 96)
        Me.txtNote.TabIndex = 6
        '
        'txtDeviceId
        '
        Me.txtDeviceId.Location = New System.Drawing.Point(94, 94)
        Me.txtDeviceId.Name = "txtDeviceId"
        Me.txtDeviceId.Properties.ReadOnly = True
        Me.txtDeviceId.Size = New System.Drawing.Size(212, 20)
        Me.txtDeviceId.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(8, 97)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 46
        Me.LabelControl4.Text = "Device ID:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(326, 73)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl3.TabIndex = 44
        Me.LabelControl3.Text = "Last Action:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 71)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl1.TabIndex = 42
        Me.LabelControl1.Text = "Requested on:"
        '
        'txtGUID
        '
        Me.txtGUID.Location = New System.Drawing.Point(3, 184)
        Me.txtGUID.Name = "txtGUID"
        Me.txtGUID.Properties.ReadOnly = True
        Me.txtGUID.Size = New System.Drawing.Size(65, 20)
        Me.txtGUID.TabIndex = 0
        Me.txtGUID.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 165)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 33
        Me.LabelControl2.Text = "GUID:"
        Me.LabelControl2.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(522, 267)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(441, 267)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        '
        'btnSendSignRequest
        '
        Me.btnSendSignRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendSignRequest.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSendSignRequest.ImageOptions.SvgImage = CType(resources.GetObject("btnSendSignRequest.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSendSignRequest.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSendSignRequest.Location = New System.Drawing.Point(319, 267)
        Me.btnSendSignRequest.Name = "btnSendSignRequest"
        Me.btnSendSignRequest.Size = New System.Drawing.Size(116, 23)
        Me.btnSendSignRequest.TabIndex = 1
        Me.btnSendSignRequest.Text = "Generate Request"
        '
        'chkSendEmail
        '
        Me.chkSendEmail.Location = New System.Drawing.Point(6, 267)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Properties.Caption = "Send and email request."
        Me.chkSendEmail.Size = New System.Drawing.Size(217, 19)
        Me.chkSendEmail.TabIndex = 4
        '
        'SignatureFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 295)
        Me.Controls.Add(Me.chkSendEmail)
        Me.Controls.Add(Me.btnSendSignRequest)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SignatureFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Signature"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecepient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRequestedOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRequestedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActionOn.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActionOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtGUID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDeviceId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents dtpRequestedOn As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpActionOn As DevExpress.XtraEditors.DateEdit
    Friend WithEvents pctSignature As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSendSignRequest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtLink As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecepient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSendEmail As DevExpress.XtraEditors.CheckEdit
End Class
