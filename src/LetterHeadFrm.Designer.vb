<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LetterHeadFrm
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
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
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.chkShowSignature = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlShowSignature = New DevExpress.XtraEditors.PanelControl()
        Me.txtSignatureTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSignatureLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlFooter = New DevExpress.XtraEditors.PanelControl()
        Me.txtPageFooterHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.chkShowPageNo = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlPageNo = New DevExpress.XtraEditors.PanelControl()
        Me.txtPageNoTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPageNoLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.chkShowPrintedOn = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlPrintedOn = New DevExpress.XtraEditors.PanelControl()
        Me.txtPrintedOnTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrintedOnLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDefaultValues = New DevExpress.XtraEditors.SimpleButton()
        Me.chkShowPageFooter = New DevExpress.XtraEditors.CheckEdit()
        Me.ddlReport = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkShowTitle = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPageHeaderHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.chkShowLogo = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlLogo = New DevExpress.XtraEditors.PanelControl()
        Me.txtLogoHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.txtLogoWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.txtLogoLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.txtLogoTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTitle = New DevExpress.XtraEditors.PanelControl()
        Me.txtTitleTop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitleLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.rdoLetterHeadType = New DevExpress.XtraEditors.RadioGroup()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkShowSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlShowSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShowSignature.SuspendLayout()
        CType(Me.txtSignatureTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSignatureLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFooter.SuspendLayout()
        CType(Me.txtPageFooterHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowPageNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPageNo.SuspendLayout()
        CType(Me.txtPageNoTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNoLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowPrintedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPrintedOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPrintedOn.SuspendLayout()
        CType(Me.txtPrintedOnTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrintedOnLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowPageFooter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkShowTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        CType(Me.txtLogoHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogoWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogoLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogoTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitle.SuspendLayout()
        CType(Me.txtTitleTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitleLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLetterHeadType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(541, 494)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkShowSignature)
        Me.tabGeneral.Controls.Add(Me.pnlShowSignature)
        Me.tabGeneral.Controls.Add(Me.pnlFooter)
        Me.tabGeneral.Controls.Add(Me.btnDefaultValues)
        Me.tabGeneral.Controls.Add(Me.chkShowPageFooter)
        Me.tabGeneral.Controls.Add(Me.ddlReport)
        Me.tabGeneral.Controls.Add(Me.PanelControl1)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.rdoLetterHeadType)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(535, 466)
        Me.tabGeneral.Text = "General"
        '
        'chkShowSignature
        '
        Me.chkShowSignature.Location = New System.Drawing.Point(225, 256)
        Me.chkShowSignature.Name = "chkShowSignature"
        Me.chkShowSignature.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowSignature.Properties.Appearance.Options.UseFont = True
        Me.chkShowSignature.Properties.Caption = "Signature"
        Me.chkShowSignature.Size = New System.Drawing.Size(85, 19)
        Me.chkShowSignature.TabIndex = 46
        '
        'pnlShowSignature
        '
        Me.pnlShowSignature.Appearance.BackColor = System.Drawing.Color.Khaki
        Me.pnlShowSignature.Appearance.Options.UseBackColor = True
        Me.pnlShowSignature.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlShowSignature.Controls.Add(Me.txtSignatureTop)
        Me.pnlShowSignature.Controls.Add(Me.LabelControl14)
        Me.pnlShowSignature.Controls.Add(Me.txtSignatureLeft)
        Me.pnlShowSignature.Controls.Add(Me.LabelControl15)
        Me.pnlShowSignature.Location = New System.Drawing.Point(185, 278)
        Me.pnlShowSignature.Name = "pnlShowSignature"
        Me.pnlShowSignature.Size = New System.Drawing.Size(160, 27)
        Me.pnlShowSignature.TabIndex = 47
        Me.pnlShowSignature.Visible = False
        '
        'txtSignatureTop
        '
        Me.txtSignatureTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSignatureTop.Location = New System.Drawing.Point(105, 3)
        Me.txtSignatureTop.Name = "txtSignatureTop"
        Me.txtSignatureTop.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSignatureTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtSignatureTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSignatureTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSignatureTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtSignatureTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtSignatureTop.Size = New System.Drawing.Size(41, 20)
        Me.txtSignatureTop.TabIndex = 38
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(77, 7)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl14.TabIndex = 35
        Me.LabelControl14.Text = "Top"
        '
        'txtSignatureLeft
        '
        Me.txtSignatureLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSignatureLeft.Location = New System.Drawing.Point(31, 3)
        Me.txtSignatureLeft.Name = "txtSignatureLeft"
        Me.txtSignatureLeft.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSignatureLeft.Properties.Appearance.Options.UseBackColor = True
        Me.txtSignatureLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSignatureLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSignatureLeft.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtSignatureLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtSignatureLeft.Size = New System.Drawing.Size(41, 20)
        Me.txtSignatureLeft.TabIndex = 37
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl15.TabIndex = 34
        Me.LabelControl15.Text = "Left"
        '
        'pnlFooter
        '
        Me.pnlFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlFooter.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlFooter.Appearance.Options.UseBackColor = True
        Me.pnlFooter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFooter.Controls.Add(Me.txtPageFooterHeight)
        Me.pnlFooter.Controls.Add(Me.chkShowPageNo)
        Me.pnlFooter.Controls.Add(Me.pnlPageNo)
        Me.pnlFooter.Controls.Add(Me.chkShowPrintedOn)
        Me.pnlFooter.Controls.Add(Me.LabelControl10)
        Me.pnlFooter.Controls.Add(Me.pnlPrintedOn)
        Me.pnlFooter.Location = New System.Drawing.Point(3, 354)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(524, 106)
        Me.pnlFooter.TabIndex = 40
        Me.pnlFooter.Visible = False
        '
        'txtPageFooterHeight
        '
        Me.txtPageFooterHeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPageFooterHeight.Location = New System.Drawing.Point(227, 67)
        Me.txtPageFooterHeight.Name = "txtPageFooterHeight"
        Me.txtPageFooterHeight.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPageFooterHeight.Properties.Appearance.Options.UseBackColor = True
        Me.txtPageFooterHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPageFooterHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPageFooterHeight.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPageFooterHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPageFooterHeight.Size = New System.Drawing.Size(55, 20)
        Me.txtPageFooterHeight.TabIndex = 37
        '
        'chkShowPageNo
        '
        Me.chkShowPageNo.Location = New System.Drawing.Point(352, 6)
        Me.chkShowPageNo.Name = "chkShowPageNo"
        Me.chkShowPageNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowPageNo.Properties.Appearance.Options.UseFont = True
        Me.chkShowPageNo.Properties.Caption = "Page No."
        Me.chkShowPageNo.Size = New System.Drawing.Size(76, 19)
        Me.chkShowPageNo.TabIndex = 32
        '
        'pnlPageNo
        '
        Me.pnlPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPageNo.Appearance.BackColor = System.Drawing.Color.Thistle
        Me.pnlPageNo.Appearance.Options.UseBackColor = True
        Me.pnlPageNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPageNo.Controls.Add(Me.txtPageNoTop)
        Me.pnlPageNo.Controls.Add(Me.LabelControl13)
        Me.pnlPageNo.Controls.Add(Me.txtPageNoLeft)
        Me.pnlPageNo.Controls.Add(Me.LabelControl12)
        Me.pnlPageNo.Location = New System.Drawing.Point(352, 29)
        Me.pnlPageNo.Name = "pnlPageNo"
        Me.pnlPageNo.Size = New System.Drawing.Size(164, 27)
        Me.pnlPageNo.TabIndex = 43
        Me.pnlPageNo.Visible = False
        '
        'txtPageNoTop
        '
        Me.txtPageNoTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPageNoTop.Location = New System.Drawing.Point(108, 3)
        Me.txtPageNoTop.Name = "txtPageNoTop"
        Me.txtPageNoTop.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPageNoTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtPageNoTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPageNoTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPageNoTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPageNoTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPageNoTop.Size = New System.Drawing.Size(41, 20)
        Me.txtPageNoTop.TabIndex = 38
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(5, 7)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl13.TabIndex = 34
        Me.LabelControl13.Text = "Left"
        '
        'txtPageNoLeft
        '
        Me.txtPageNoLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPageNoLeft.Location = New System.Drawing.Point(34, 3)
        Me.txtPageNoLeft.Name = "txtPageNoLeft"
        Me.txtPageNoLeft.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPageNoLeft.Properties.Appearance.Options.UseBackColor = True
        Me.txtPageNoLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPageNoLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPageNoLeft.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPageNoLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPageNoLeft.Size = New System.Drawing.Size(41, 20)
        Me.txtPageNoLeft.TabIndex = 37
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(81, 7)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl12.TabIndex = 35
        Me.LabelControl12.Text = "Top"
        '
        'chkShowPrintedOn
        '
        Me.chkShowPrintedOn.Location = New System.Drawing.Point(7, 6)
        Me.chkShowPrintedOn.Name = "chkShowPrintedOn"
        Me.chkShowPrintedOn.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowPrintedOn.Properties.Appearance.Options.UseFont = True
        Me.chkShowPrintedOn.Properties.Caption = "Printed On"
        Me.chkShowPrintedOn.Size = New System.Drawing.Size(85, 19)
        Me.chkShowPrintedOn.TabIndex = 32
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(237, 48)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl10.TabIndex = 34
        Me.LabelControl10.Text = "Height:"
        '
        'pnlPrintedOn
        '
        Me.pnlPrintedOn.Appearance.BackColor = System.Drawing.Color.Thistle
        Me.pnlPrintedOn.Appearance.Options.UseBackColor = True
        Me.pnlPrintedOn.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPrintedOn.Controls.Add(Me.txtPrintedOnTop)
        Me.pnlPrintedOn.Controls.Add(Me.LabelControl8)
        Me.pnlPrintedOn.Controls.Add(Me.txtPrintedOnLeft)
        Me.pnlPrintedOn.Controls.Add(Me.LabelControl11)
        Me.pnlPrintedOn.Location = New System.Drawing.Point(7, 29)
        Me.pnlPrintedOn.Name = "pnlPrintedOn"
        Me.pnlPrintedOn.Size = New System.Drawing.Size(160, 27)
        Me.pnlPrintedOn.TabIndex = 42
        Me.pnlPrintedOn.Visible = False
        '
        'txtPrintedOnTop
        '
        Me.txtPrintedOnTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrintedOnTop.Location = New System.Drawing.Point(105, 3)
        Me.txtPrintedOnTop.Name = "txtPrintedOnTop"
        Me.txtPrintedOnTop.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrintedOnTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrintedOnTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrintedOnTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPrintedOnTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPrintedOnTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPrintedOnTop.Size = New System.Drawing.Size(41, 20)
        Me.txtPrintedOnTop.TabIndex = 38
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(77, 7)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl8.TabIndex = 35
        Me.LabelControl8.Text = "Top"
        '
        'txtPrintedOnLeft
        '
        Me.txtPrintedOnLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrintedOnLeft.Location = New System.Drawing.Point(31, 3)
        Me.txtPrintedOnLeft.Name = "txtPrintedOnLeft"
        Me.txtPrintedOnLeft.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrintedOnLeft.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrintedOnLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrintedOnLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPrintedOnLeft.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPrintedOnLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPrintedOnLeft.Size = New System.Drawing.Size(41, 20)
        Me.txtPrintedOnLeft.TabIndex = 37
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl11.TabIndex = 34
        Me.LabelControl11.Text = "Left"
        '
        'btnDefaultValues
        '
        Me.btnDefaultValues.Location = New System.Drawing.Point(9, 253)
        Me.btnDefaultValues.Name = "btnDefaultValues"
        Me.btnDefaultValues.Size = New System.Drawing.Size(106, 26)
        Me.btnDefaultValues.TabIndex = 45
        Me.btnDefaultValues.Text = "Set Default Values"
        '
        'chkShowPageFooter
        '
        Me.chkShowPageFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowPageFooter.Location = New System.Drawing.Point(212, 333)
        Me.chkShowPageFooter.Name = "chkShowPageFooter"
        Me.chkShowPageFooter.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowPageFooter.Properties.Appearance.Options.UseFont = True
        Me.chkShowPageFooter.Properties.Caption = "Page Footer"
        Me.chkShowPageFooter.Size = New System.Drawing.Size(101, 19)
        Me.chkShowPageFooter.TabIndex = 32
        '
        'ddlReport
        '
        Me.ddlReport.Location = New System.Drawing.Point(53, 41)
        Me.ddlReport.Name = "ddlReport"
        Me.ddlReport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlReport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlReport.Properties.NullText = ""
        Me.ddlReport.Properties.ShowHeader = False
        Me.ddlReport.Size = New System.Drawing.Size(474, 20)
        Me.ddlReport.TabIndex = 44
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.chkShowTitle)
        Me.PanelControl1.Controls.Add(Me.txtPageHeaderHeight)
        Me.PanelControl1.Controls.Add(Me.chkShowLogo)
        Me.PanelControl1.Controls.Add(Me.pnlLogo)
        Me.PanelControl1.Controls.Add(Me.pnlTitle)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 67)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(521, 168)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(243, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 34
        Me.LabelControl3.Text = "Height"
        '
        'chkShowTitle
        '
        Me.chkShowTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowTitle.Location = New System.Drawing.Point(203, 108)
        Me.chkShowTitle.Name = "chkShowTitle"
        Me.chkShowTitle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowTitle.Properties.Appearance.Options.UseFont = True
        Me.chkShowTitle.Properties.Caption = "Report Title"
        Me.chkShowTitle.Size = New System.Drawing.Size(101, 19)
        Me.chkShowTitle.TabIndex = 32
        '
        'txtPageHeaderHeight
        '
        Me.txtPageHeaderHeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPageHeaderHeight.Location = New System.Drawing.Point(240, 39)
        Me.txtPageHeaderHeight.Name = "txtPageHeaderHeight"
        Me.txtPageHeaderHeight.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPageHeaderHeight.Properties.Appearance.Options.UseBackColor = True
        Me.txtPageHeaderHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPageHeaderHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPageHeaderHeight.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtPageHeaderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPageHeaderHeight.Size = New System.Drawing.Size(41, 20)
        Me.txtPageHeaderHeight.TabIndex = 37
        '
        'chkShowLogo
        '
        Me.chkShowLogo.Location = New System.Drawing.Point(392, 3)
        Me.chkShowLogo.Name = "chkShowLogo"
        Me.chkShowLogo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkShowLogo.Properties.Appearance.Options.UseFont = True
        Me.chkShowLogo.Properties.Caption = "Company Logo"
        Me.chkShowLogo.Size = New System.Drawing.Size(134, 19)
        Me.chkShowLogo.TabIndex = 32
        '
        'pnlLogo
        '
        Me.pnlLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLogo.Appearance.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pnlLogo.Appearance.Options.UseBackColor = True
        Me.pnlLogo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLogo.Controls.Add(Me.txtLogoHeight)
        Me.pnlLogo.Controls.Add(Me.txtLogoWidth)
        Me.pnlLogo.Controls.Add(Me.txtLogoLeft)
        Me.pnlLogo.Controls.Add(Me.txtLogoTop)
        Me.pnlLogo.Controls.Add(Me.LabelControl2)
        Me.pnlLogo.Controls.Add(Me.LabelControl6)
        Me.pnlLogo.Controls.Add(Me.LabelControl5)
        Me.pnlLogo.Controls.Add(Me.LabelControl4)
        Me.pnlLogo.Location = New System.Drawing.Point(392, 23)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(121, 94)
        Me.pnlLogo.TabIndex = 41
        Me.pnlLogo.Visible = False
        '
        'txtLogoHeight
        '
        Me.txtLogoHeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLogoHeight.Location = New System.Drawing.Point(71, 66)
        Me.txtLogoHeight.Name = "txtLogoHeight"
        Me.txtLogoHeight.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLogoHeight.Properties.Appearance.Options.UseBackColor = True
        Me.txtLogoHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLogoHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLogoHeight.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtLogoHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtLogoHeight.Size = New System.Drawing.Size(41, 20)
        Me.txtLogoHeight.TabIndex = 42
        '
        'txtLogoWidth
        '
        Me.txtLogoWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLogoWidth.Location = New System.Drawing.Point(71, 21)
        Me.txtLogoWidth.Name = "txtLogoWidth"
        Me.txtLogoWidth.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLogoWidth.Properties.Appearance.Options.UseBackColor = True
        Me.txtLogoWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLogoWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLogoWidth.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtLogoWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtLogoWidth.Size = New System.Drawing.Size(41, 20)
        Me.txtLogoWidth.TabIndex = 41
        '
        'txtLogoLeft
        '
        Me.txtLogoLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLogoLeft.Location = New System.Drawing.Point(5, 21)
        Me.txtLogoLeft.Name = "txtLogoLeft"
        Me.txtLogoLeft.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLogoLeft.Properties.Appearance.Options.UseBackColor = True
        Me.txtLogoLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLogoLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLogoLeft.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtLogoLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtLogoLeft.Size = New System.Drawing.Size(41, 20)
        Me.txtLogoLeft.TabIndex = 37
        '
        'txtLogoTop
        '
        Me.txtLogoTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLogoTop.Location = New System.Drawing.Point(5, 66)
        Me.txtLogoTop.Name = "txtLogoTop"
        Me.txtLogoTop.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLogoTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtLogoTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLogoTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLogoTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtLogoTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtLogoTop.Size = New System.Drawing.Size(41, 20)
        Me.txtLogoTop.TabIndex = 38
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(74, 51)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl2.TabIndex = 40
        Me.LabelControl2.Text = "Height"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(8, 51)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "Top"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "Left"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(74, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl4.TabIndex = 39
        Me.LabelControl4.Text = "Width"
        '
        'pnlTitle
        '
        Me.pnlTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitle.Appearance.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pnlTitle.Appearance.Options.UseBackColor = True
        Me.pnlTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTitle.Controls.Add(Me.txtTitleTop)
        Me.pnlTitle.Controls.Add(Me.LabelControl7)
        Me.pnlTitle.Controls.Add(Me.txtTitleLeft)
        Me.pnlTitle.Controls.Add(Me.LabelControl9)
        Me.pnlTitle.Location = New System.Drawing.Point(3, 130)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(510, 31)
        Me.pnlTitle.TabIndex = 39
        Me.pnlTitle.Visible = False
        '
        'txtTitleTop
        '
        Me.txtTitleTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitleTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTitleTop.Location = New System.Drawing.Point(268, 6)
        Me.txtTitleTop.Name = "txtTitleTop"
        Me.txtTitleTop.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTitleTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtTitleTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTitleTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTitleTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtTitleTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtTitleTop.Size = New System.Drawing.Size(41, 20)
        Me.txtTitleTop.TabIndex = 38
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Location = New System.Drawing.Point(240, 10)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl7.TabIndex = 35
        Me.LabelControl7.Text = "Top"
        '
        'txtTitleLeft
        '
        Me.txtTitleLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTitleLeft.Location = New System.Drawing.Point(187, 6)
        Me.txtTitleLeft.Name = "txtTitleLeft"
        Me.txtTitleLeft.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTitleLeft.Properties.Appearance.Options.UseBackColor = True
        Me.txtTitleLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTitleLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTitleLeft.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.txtTitleLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtTitleLeft.Size = New System.Drawing.Size(41, 20)
        Me.txtTitleLeft.TabIndex = 37
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(158, 10)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl9.TabIndex = 34
        Me.LabelControl9.Text = "Left"
        '
        'LabelControl20
        '
        Me.LabelControl20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl20.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl20.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(515, 15)
        Me.LabelControl20.TabIndex = 6
        Me.LabelControl20.Text = "Page Header"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 44)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Report:"
        '
        'rdoLetterHeadType
        '
        Me.rdoLetterHeadType.Location = New System.Drawing.Point(6, 9)
        Me.rdoLetterHeadType.Name = "rdoLetterHeadType"
        Me.rdoLetterHeadType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoLetterHeadType.Properties.FlowLayoutItemHorzIndent = 40
        Me.rdoLetterHeadType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "As Designed"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Logo Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Print Letter Head"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pre-Printed Letter Head")})
        Me.rdoLetterHeadType.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.rdoLetterHeadType.Size = New System.Drawing.Size(526, 26)
        Me.rdoLetterHeadType.TabIndex = 28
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(558, 561)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'LetterHeadFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 561)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LetterHeadFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Letter Head"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkShowSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlShowSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShowSignature.ResumeLayout(False)
        Me.pnlShowSignature.PerformLayout()
        CType(Me.txtSignatureTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSignatureLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlFooter.PerformLayout()
        CType(Me.txtPageFooterHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowPageNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPageNo.ResumeLayout(False)
        Me.pnlPageNo.PerformLayout()
        CType(Me.txtPageNoTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNoLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowPrintedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPrintedOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPrintedOn.ResumeLayout(False)
        Me.pnlPrintedOn.PerformLayout()
        CType(Me.txtPrintedOnTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrintedOnLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowPageFooter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkShowTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        Me.pnlLogo.PerformLayout()
        CType(Me.txtLogoHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogoWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogoLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogoTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        CType(Me.txtTitleTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitleLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLetterHeadType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkShowLogo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoLetterHeadType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtLogoTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtLogoLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPageNoTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPageNoLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkShowPageNo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrintedOnTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPrintedOnLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkShowPrintedOn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPageFooterHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkShowPageFooter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTitleTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtTitleLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkShowTitle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPageHeaderHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlReport As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtLogoHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtLogoWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDefaultValues As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTitle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPageNo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPrintedOn As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLogo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkShowSignature As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlShowSignature As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSignatureTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSignatureLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
End Class
