<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequePrintFrm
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
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequePrintFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDecimals = New DevExpress.XtraEditors.CalcEdit()
        Me.rdoLanguage = New DevExpress.XtraEditors.RadioGroup()
        Me.txtChequeNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.chkWithSPText = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpChequeDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblChequeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblChequeNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayee = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayeeName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtDecimals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChequeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithSPText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpChequeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpChequeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayeeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(383, 301)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtDecimals)
        Me.tabGeneral.Controls.Add(Me.rdoLanguage)
        Me.tabGeneral.Controls.Add(Me.txtChequeNo)
        Me.tabGeneral.Controls.Add(Me.btnPrintPreview)
        Me.tabGeneral.Controls.Add(Me.lblStatus)
        Me.tabGeneral.Controls.Add(Me.ddlStatus)
        Me.tabGeneral.Controls.Add(Me.chkWithSPText)
        Me.tabGeneral.Controls.Add(Me.dtpChequeDate)
        Me.tabGeneral.Controls.Add(Me.txtAmount)
        Me.tabGeneral.Controls.Add(Me.lblNote)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Controls.Add(Me.lblChequeDate)
        Me.tabGeneral.Controls.Add(Me.lblChequeNo)
        Me.tabGeneral.Controls.Add(Me.lblAmount)
        Me.tabGeneral.Controls.Add(Me.lblPayee)
        Me.tabGeneral.Controls.Add(Me.txtPayeeName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(377, 273)
        Me.tabGeneral.Text = "General"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(232, 92)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Decimals:"
        '
        'txtDecimals
        '
        Me.txtDecimals.Location = New System.Drawing.Point(283, 89)
        Me.txtDecimals.Name = "txtDecimals"
        Me.txtDecimals.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDecimals.Properties.MaxLength = 4
        Me.txtDecimals.Properties.Precision = 0
        Me.txtDecimals.Size = New System.Drawing.Size(90, 20)
        Me.txtDecimals.TabIndex = 4
        '
        'rdoLanguage
        '
        Me.rdoLanguage.EditValue = 1
        Me.rdoLanguage.Location = New System.Drawing.Point(99, 7)
        Me.rdoLanguage.Name = "rdoLanguage"
        Me.rdoLanguage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoLanguage.Properties.Appearance.Options.UseBackColor = True
        Me.rdoLanguage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoLanguage.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "English"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2S, "Arabic")})
        Me.rdoLanguage.Size = New System.Drawing.Size(139, 24)
        Me.rdoLanguage.TabIndex = 0
        '
        'txtChequeNo
        '
        Me.txtChequeNo.EditValue = ""
        Me.txtChequeNo.Location = New System.Drawing.Point(99, 37)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", "btnBrowse", Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", "btnClear", Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtChequeNo.Properties.NullValuePrompt = "Press F1 to select..."
        Me.txtChequeNo.Properties.ReadOnly = True
        Me.txtChequeNo.Size = New System.Drawing.Size(274, 20)
        Me.txtChequeNo.TabIndex = 1
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrintPreview.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrintPreview.Location = New System.Drawing.Point(99, 243)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(129, 23)
        Me.btnPrintPreview.TabIndex = 9
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(11, 144)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 24
        Me.lblStatus.Text = "Status:"
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(99, 141)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Size = New System.Drawing.Size(274, 20)
        Me.ddlStatus.TabIndex = 7
        '
        'chkWithSPText
        '
        Me.chkWithSPText.Location = New System.Drawing.Point(283, 115)
        Me.chkWithSPText.Name = "chkWithSPText"
        Me.chkWithSPText.Properties.Caption = "A/C Payee"
        Me.chkWithSPText.Size = New System.Drawing.Size(75, 19)
        Me.chkWithSPText.TabIndex = 6
        '
        'dtpChequeDate
        '
        Me.dtpChequeDate.EditValue = Nothing
        Me.dtpChequeDate.Location = New System.Drawing.Point(99, 115)
        Me.dtpChequeDate.Name = "dtpChequeDate"
        Me.dtpChequeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpChequeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpChequeDate.Size = New System.Drawing.Size(119, 20)
        Me.dtpChequeDate.TabIndex = 5
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(99, 89)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Properties.Precision = 0
        Me.txtAmount.Size = New System.Drawing.Size(119, 20)
        Me.txtAmount.TabIndex = 3
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(11, 169)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(27, 13)
        Me.lblNote.TabIndex = 18
        Me.lblNote.Text = "Note:"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(99, 167)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(274, 70)
        Me.txtNote.TabIndex = 8
        '
        'lblChequeDate
        '
        Me.lblChequeDate.Location = New System.Drawing.Point(11, 119)
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Size = New System.Drawing.Size(67, 13)
        Me.lblChequeDate.TabIndex = 16
        Me.lblChequeDate.Text = "Cheque Date:"
        '
        'lblChequeNo
        '
        Me.lblChequeNo.Location = New System.Drawing.Point(11, 40)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Size = New System.Drawing.Size(52, 13)
        Me.lblChequeNo.TabIndex = 10
        Me.lblChequeNo.Text = "Cheque #:"
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(11, 93)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(41, 13)
        Me.lblAmount.TabIndex = 14
        Me.lblAmount.Text = "Amount:"
        '
        'lblPayee
        '
        Me.lblPayee.Location = New System.Drawing.Point(11, 66)
        Me.lblPayee.Name = "lblPayee"
        Me.lblPayee.Size = New System.Drawing.Size(34, 13)
        Me.lblPayee.TabIndex = 12
        Me.lblPayee.Text = "Payee:"
        '
        'txtPayeeName
        '
        Me.txtPayeeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPayeeName.Location = New System.Drawing.Point(99, 63)
        Me.txtPayeeName.Name = "txtPayeeName"
        Me.txtPayeeName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPayeeName.Size = New System.Drawing.Size(274, 20)
        Me.txtPayeeName.TabIndex = 2
        Me.txtPayeeName.Tag = "-1"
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
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(393, 364)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ChequePrintFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 364)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChequePrintFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque Print"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtDecimals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChequeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithSPText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpChequeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpChequeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayeeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPayeeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPayee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChequeNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblChequeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents chkWithSPText As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpChequeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtChequeNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents rdoLanguage As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDecimals As DevExpress.XtraEditors.CalcEdit
End Class
