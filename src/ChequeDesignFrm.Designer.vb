<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequeDesignFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequeDesignFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tblProp = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHeight = New DevExpress.XtraEditors.LabelControl()
        Me.lblControlName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblWidth = New DevExpress.XtraEditors.LabelControl()
        Me.lblTop = New DevExpress.XtraEditors.LabelControl()
        Me.lblLeft = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmountText = New DevExpress.XtraEditors.LabelControl()
        Me.lblSPText = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayeeName = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtATextLineHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.btnChequeImage = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSPText = New DevExpress.XtraEditors.TextEdit()
        Me.ddlDateFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFontSize = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesignName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tblProp.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtATextLineHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSPText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDateFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDesignName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(959, 519)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.tblProp)
        Me.tabGeneral.Controls.Add(Me.PanelControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl10)
        Me.tabGeneral.Controls.Add(Me.LabelControl11)
        Me.tabGeneral.Controls.Add(Me.PictureEdit1)
        Me.tabGeneral.Controls.Add(Me.txtATextLineHeight)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl9)
        Me.tabGeneral.Controls.Add(Me.LabelControl8)
        Me.tabGeneral.Controls.Add(Me.btnChequeImage)
        Me.tabGeneral.Controls.Add(Me.LabelControl7)
        Me.tabGeneral.Controls.Add(Me.txtSPText)
        Me.tabGeneral.Controls.Add(Me.ddlDateFormat)
        Me.tabGeneral.Controls.Add(Me.LabelControl6)
        Me.tabGeneral.Controls.Add(Me.txtFontSize)
        Me.tabGeneral.Controls.Add(Me.LabelControl5)
        Me.tabGeneral.Controls.Add(Me.txtHeight)
        Me.tabGeneral.Controls.Add(Me.LabelControl4)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.txtWidth)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtDesignName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(953, 491)
        Me.tabGeneral.Text = "General"
        '
        'tblProp
        '
        Me.tblProp.BackColor = System.Drawing.Color.SlateGray
        Me.tblProp.ColumnCount = 9
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblProp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 437.0!))
        Me.tblProp.Controls.Add(Me.lblHeight, 8, 0)
        Me.tblProp.Controls.Add(Me.lblControlName, 0, 0)
        Me.tblProp.Controls.Add(Me.LabelControl16, 7, 0)
        Me.tblProp.Controls.Add(Me.lblWidth, 6, 0)
        Me.tblProp.Controls.Add(Me.lblTop, 2, 0)
        Me.tblProp.Controls.Add(Me.lblLeft, 4, 0)
        Me.tblProp.Controls.Add(Me.LabelControl15, 5, 0)
        Me.tblProp.Controls.Add(Me.LabelControl13, 1, 0)
        Me.tblProp.Controls.Add(Me.LabelControl14, 3, 0)
        Me.tblProp.Location = New System.Drawing.Point(6, 468)
        Me.tblProp.Name = "tblProp"
        Me.tblProp.RowCount = 1
        Me.tblProp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblProp.Size = New System.Drawing.Size(944, 22)
        Me.tblProp.TabIndex = 14
        Me.tblProp.Visible = False
        '
        'lblHeight
        '
        Me.lblHeight.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblHeight.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeight.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHeight.Location = New System.Drawing.Point(518, 3)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(431, 16)
        Me.lblHeight.TabIndex = 35
        Me.lblHeight.Text = "0 cm"
        '
        'lblControlName
        '
        Me.lblControlName.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblControlName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblControlName.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblControlName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblControlName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblControlName.Location = New System.Drawing.Point(3, 3)
        Me.lblControlName.Name = "lblControlName"
        Me.lblControlName.Size = New System.Drawing.Size(120, 16)
        Me.lblControlName.TabIndex = 24
        Me.lblControlName.Text = "Amount In Words:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl16.Location = New System.Drawing.Point(472, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl16.TabIndex = 28
        Me.LabelControl16.Text = "Height:"
        '
        'lblWidth
        '
        Me.lblWidth.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblWidth.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblWidth.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWidth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWidth.Location = New System.Drawing.Point(397, 3)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(69, 16)
        Me.lblWidth.TabIndex = 34
        Me.lblWidth.Text = "0 cm"
        '
        'lblTop
        '
        Me.lblTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTop.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTop.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTop.Location = New System.Drawing.Point(165, 3)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(69, 16)
        Me.lblTop.TabIndex = 32
        Me.lblTop.Text = "0 cm"
        '
        'lblLeft
        '
        Me.lblLeft.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblLeft.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblLeft.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLeft.Location = New System.Drawing.Point(276, 3)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(69, 16)
        Me.lblLeft.TabIndex = 33
        Me.lblLeft.Text = "0 cm"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl15.Location = New System.Drawing.Point(351, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl15.TabIndex = 27
        Me.LabelControl15.Text = "Width:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl13.Location = New System.Drawing.Point(129, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl13.TabIndex = 25
        Me.LabelControl13.Text = "Top:"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl14.Location = New System.Drawing.Point(240, 3)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl14.TabIndex = 26
        Me.LabelControl14.Text = "Left:"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(6, 86)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(944, 380)
        Me.PanelControl2.TabIndex = 30
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.ContentImage = CType(resources.GetObject("PanelControl1.ContentImage"), System.Drawing.Image)
        Me.PanelControl1.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PanelControl1.Controls.Add(Me.lblDate)
        Me.PanelControl1.Controls.Add(Me.lblAmountText)
        Me.PanelControl1.Controls.Add(Me.lblSPText)
        Me.PanelControl1.Controls.Add(Me.lblPayeeName)
        Me.PanelControl1.Controls.Add(Me.lblAmount)
        Me.PanelControl1.Location = New System.Drawing.Point(10, 11)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(913, 356)
        Me.PanelControl1.TabIndex = 16
        '
        'lblDate
        '
        Me.lblDate.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.lblDate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDate.Location = New System.Drawing.Point(662, 94)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(172, 19)
        Me.lblDate.TabIndex = 13
        Me.lblDate.Text = "15-12-2020"
        '
        'lblAmountText
        '
        Me.lblAmountText.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.lblAmountText.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblAmountText.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAmountText.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAmountText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAmountText.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAmountText.Location = New System.Drawing.Point(59, 162)
        Me.lblAmountText.Name = "lblAmountText"
        Me.lblAmountText.Size = New System.Drawing.Size(570, 50)
        Me.lblAmountText.TabIndex = 12
        Me.lblAmountText.Text = "KUWAITI DINAR TWELVE THOUSAND THREE HUNDRED FORTY-FIVE AND 678 FILS(S) ONLY"
        '
        'lblSPText
        '
        Me.lblSPText.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.lblSPText.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSPText.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblSPText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSPText.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSPText.Location = New System.Drawing.Point(91, 28)
        Me.lblSPText.Name = "lblSPText"
        Me.lblSPText.Size = New System.Drawing.Size(181, 19)
        Me.lblSPText.TabIndex = 11
        Me.lblSPText.Text = "A/C Payee Only"
        '
        'lblPayeeName
        '
        Me.lblPayeeName.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.lblPayeeName.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblPayeeName.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblPayeeName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPayeeName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPayeeName.Location = New System.Drawing.Point(122, 128)
        Me.lblPayeeName.Name = "lblPayeeName"
        Me.lblPayeeName.Size = New System.Drawing.Size(691, 19)
        Me.lblPayeeName.TabIndex = 10
        Me.lblPayeeName.Text = "JOHN SAMPLE PAYEE**"
        '
        'lblAmount
        '
        Me.lblAmount.Appearance.BorderColor = System.Drawing.Color.Blue
        Me.lblAmount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblAmount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAmount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAmount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAmount.Location = New System.Drawing.Point(663, 192)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(211, 19)
        Me.lblAmount.TabIndex = 1
        Me.lblAmount.Text = "**12,345.678**"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl10.Location = New System.Drawing.Point(795, 54)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(91, 26)
        Me.LabelControl10.TabIndex = 29
        Me.LabelControl10.Text = "Arrow Keys" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arrow Keys + Shift"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl11.Location = New System.Drawing.Point(749, 54)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(40, 26)
        Me.LabelControl11.TabIndex = 28
        Me.LabelControl11.Text = "Move:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resize:"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(748, 7)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(64, 46)
        Me.PictureEdit1.TabIndex = 27
        '
        'txtATextLineHeight
        '
        Me.txtATextLineHeight.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtATextLineHeight.Location = New System.Drawing.Point(405, 60)
        Me.txtATextLineHeight.Name = "txtATextLineHeight"
        Me.txtATextLineHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtATextLineHeight.Size = New System.Drawing.Size(58, 20)
        Me.txtATextLineHeight.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(341, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Line Height:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(78, 41)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(82, 39)
        Me.LabelControl9.TabIndex = 24
        Me.LabelControl9.Text = "40 Pixel/CM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20.3 cm x 7.6 cm " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "22.8 cm x 8.9 cm"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Location = New System.Drawing.Point(6, 41)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(63, 39)
        Me.LabelControl8.TabIndex = 23
        Me.LabelControl8.Text = "DPI:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Small-Size:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Large-Size:"
        '
        'btnChequeImage
        '
        Me.btnChequeImage.Image = CType(resources.GetObject("btnChequeImage.Image"), System.Drawing.Image)
        Me.btnChequeImage.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnChequeImage.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnChequeImage.Location = New System.Drawing.Point(6, 5)
        Me.btnChequeImage.Name = "btnChequeImage"
        Me.btnChequeImage.Size = New System.Drawing.Size(154, 26)
        Me.btnChequeImage.TabIndex = 0
        Me.btnChequeImage.Text = "Cheque Image..."
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(480, 64)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "A/C Payee Text:"
        '
        'txtSPText
        '
        Me.txtSPText.EditValue = "A/C Payee Only"
        Me.txtSPText.Location = New System.Drawing.Point(578, 60)
        Me.txtSPText.Name = "txtSPText"
        Me.txtSPText.Size = New System.Drawing.Size(162, 20)
        Me.txtSPText.TabIndex = 7
        '
        'ddlDateFormat
        '
        Me.ddlDateFormat.EditValue = "dd-MM-yyyy"
        Me.ddlDateFormat.Location = New System.Drawing.Point(578, 34)
        Me.ddlDateFormat.Name = "ddlDateFormat"
        Me.ddlDateFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ddlDateFormat.Properties.Items.AddRange(New Object() {"dd-MM-yyyy", "dd-MMM-yyyy", "MM-dd-yyyy", "MMM-dd-yyyy"})
        Me.ddlDateFormat.Size = New System.Drawing.Size(162, 20)
        Me.ddlDateFormat.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(480, 38)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "Date Format:"
        '
        'txtFontSize
        '
        Me.txtFontSize.EditValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtFontSize.Location = New System.Drawing.Point(405, 34)
        Me.txtFontSize.Name = "txtFontSize"
        Me.txtFontSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtFontSize.Size = New System.Drawing.Size(58, 20)
        Me.txtFontSize.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(341, 38)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Font Size:"
        '
        'txtHeight
        '
        Me.txtHeight.EditValue = New Decimal(New Integer() {89, 0, 0, 65536})
        Me.txtHeight.Location = New System.Drawing.Point(267, 60)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtHeight.Size = New System.Drawing.Size(58, 20)
        Me.txtHeight.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(182, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Height:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(182, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Width:"
        '
        'txtWidth
        '
        Me.txtWidth.EditValue = New Decimal(New Integer() {228, 0, 0, 65536})
        Me.txtWidth.Location = New System.Drawing.Point(267, 34)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtWidth.Size = New System.Drawing.Size(58, 20)
        Me.txtWidth.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(182, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Design Name:"
        '
        'txtDesignName
        '
        Me.txtDesignName.Location = New System.Drawing.Point(267, 8)
        Me.txtDesignName.Name = "txtDesignName"
        Me.txtDesignName.Size = New System.Drawing.Size(473, 20)
        Me.txtDesignName.TabIndex = 1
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(969, 582)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ChequeDesignFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 582)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChequeDesignFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque Design"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tblProp.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtATextLineHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSPText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDateFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDesignName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesignName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSPText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlDateFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFontSize As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnChequeImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmountText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSPText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayeeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtATextLineHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tblProp As TableLayoutPanel
    Friend WithEvents lblHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblControlName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLeft As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
End Class
