<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSOptionsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSOptionsFrm))
        Me.chkProductsList = New DevExpress.XtraEditors.ToggleSwitch()
        Me.chkPrintToPrinter = New DevExpress.XtraEditors.ToggleSwitch()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.trkCatWidth = New DevExpress.XtraEditors.TrackBarControl()
        Me.trkProdWidth = New DevExpress.XtraEditors.TrackBarControl()
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl()
        Me.chkTickSound = New DevExpress.XtraEditors.ToggleSwitch()
        Me.trkCatHeight = New DevExpress.XtraEditors.TrackBarControl()
        Me.trkProdHeight = New DevExpress.XtraEditors.TrackBarControl()
        Me.lblProduct = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtPOSCashDrawerCode = New DevExpress.XtraEditors.TextEdit()
        Me.lnkCashDrawerCode = New DevExpress.XtraEditors.HyperlinkLabelControl()
        CType(Me.chkProductsList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintToPrinter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkCatWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkCatWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkProdWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkProdWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTickSound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkCatHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkCatHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkProdHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkProdHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPOSCashDrawerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkProductsList
        '
        Me.chkProductsList.Location = New System.Drawing.Point(12, 11)
        Me.chkProductsList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkProductsList.Name = "chkProductsList"
        Me.chkProductsList.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.chkProductsList.Properties.Appearance.Options.UseFont = True
        Me.chkProductsList.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkProductsList.Properties.OffText = "Show Catgories and Products"
        Me.chkProductsList.Properties.OnText = "Show Catgories and Products"
        Me.chkProductsList.Size = New System.Drawing.Size(419, 27)
        Me.chkProductsList.TabIndex = 44
        '
        'chkPrintToPrinter
        '
        Me.chkPrintToPrinter.Location = New System.Drawing.Point(12, 54)
        Me.chkPrintToPrinter.Name = "chkPrintToPrinter"
        Me.chkPrintToPrinter.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.chkPrintToPrinter.Properties.Appearance.Options.UseFont = True
        Me.chkPrintToPrinter.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPrintToPrinter.Properties.OffText = "Auto Print Cash Receipt"
        Me.chkPrintToPrinter.Properties.OnText = "Auto Print Cash Receipt"
        Me.chkPrintToPrinter.Size = New System.Drawing.Size(419, 27)
        Me.chkPrintToPrinter.TabIndex = 43
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCancel.ImageOptions.SvgImage = CType(resources.GetObject("btnCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancel.Location = New System.Drawing.Point(29, 406)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(186, 56)
        Me.btnCancel.TabIndex = 46
        Me.btnCancel.Text = "CANCEL"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.Location = New System.Drawing.Point(221, 406)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(186, 56)
        Me.btnOK.TabIndex = 45
        Me.btnOK.Text = "OK"
        '
        'trkCatWidth
        '
        Me.trkCatWidth.EditValue = 100
        Me.trkCatWidth.Location = New System.Drawing.Point(19, 5)
        Me.trkCatWidth.Name = "trkCatWidth"
        Me.trkCatWidth.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkCatWidth.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkCatWidth.Properties.Maximum = 150
        Me.trkCatWidth.Properties.Minimum = 50
        Me.trkCatWidth.Properties.ShowValueToolTip = True
        Me.trkCatWidth.Properties.TickFrequency = 5
        Me.trkCatWidth.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkCatWidth.Size = New System.Drawing.Size(195, 45)
        Me.trkCatWidth.TabIndex = 47
        Me.trkCatWidth.Value = 100
        '
        'trkProdWidth
        '
        Me.trkProdWidth.EditValue = 120
        Me.trkProdWidth.Location = New System.Drawing.Point(242, 5)
        Me.trkProdWidth.Name = "trkProdWidth"
        Me.trkProdWidth.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkProdWidth.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkProdWidth.Properties.Maximum = 150
        Me.trkProdWidth.Properties.Minimum = 50
        Me.trkProdWidth.Properties.ShowValueToolTip = True
        Me.trkProdWidth.Properties.TickFrequency = 5
        Me.trkProdWidth.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkProdWidth.Size = New System.Drawing.Size(195, 45)
        Me.trkProdWidth.TabIndex = 48
        Me.trkProdWidth.Value = 120
        '
        'lblCategory
        '
        Me.lblCategory.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCategory.Appearance.Options.UseFont = True
        Me.lblCategory.Appearance.Options.UseTextOptions = True
        Me.lblCategory.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCategory.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCategory.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCategory.Location = New System.Drawing.Point(30, 30)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(100, 100)
        Me.lblCategory.TabIndex = 49
        Me.lblCategory.Text = "Category"
        '
        'chkTickSound
        '
        Me.chkTickSound.Location = New System.Drawing.Point(12, 97)
        Me.chkTickSound.Name = "chkTickSound"
        Me.chkTickSound.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.chkTickSound.Properties.Appearance.Options.UseFont = True
        Me.chkTickSound.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkTickSound.Properties.OffText = "Play tick sound"
        Me.chkTickSound.Properties.OnText = "Play tick sound"
        Me.chkTickSound.Size = New System.Drawing.Size(419, 27)
        Me.chkTickSound.TabIndex = 51
        '
        'trkCatHeight
        '
        Me.trkCatHeight.EditValue = 100
        Me.trkCatHeight.Location = New System.Drawing.Point(4, 20)
        Me.trkCatHeight.Name = "trkCatHeight"
        Me.trkCatHeight.Properties.InvertLayout = True
        Me.trkCatHeight.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkCatHeight.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkCatHeight.Properties.Maximum = 150
        Me.trkCatHeight.Properties.Minimum = 50
        Me.trkCatHeight.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trkCatHeight.Properties.ShowValueToolTip = True
        Me.trkCatHeight.Properties.TickFrequency = 5
        Me.trkCatHeight.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkCatHeight.Size = New System.Drawing.Size(45, 190)
        Me.trkCatHeight.TabIndex = 52
        Me.trkCatHeight.Value = 100
        '
        'trkProdHeight
        '
        Me.trkProdHeight.EditValue = 120
        Me.trkProdHeight.Location = New System.Drawing.Point(227, 20)
        Me.trkProdHeight.Name = "trkProdHeight"
        Me.trkProdHeight.Properties.InvertLayout = True
        Me.trkProdHeight.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkProdHeight.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkProdHeight.Properties.Maximum = 150
        Me.trkProdHeight.Properties.Minimum = 50
        Me.trkProdHeight.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trkProdHeight.Properties.ShowValueToolTip = True
        Me.trkProdHeight.Properties.TickFrequency = 5
        Me.trkProdHeight.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkProdHeight.Size = New System.Drawing.Size(45, 190)
        Me.trkProdHeight.TabIndex = 53
        Me.trkProdHeight.Value = 120
        '
        'lblProduct
        '
        Me.lblProduct.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblProduct.Appearance.Options.UseFont = True
        Me.lblProduct.Appearance.Options.UseTextOptions = True
        Me.lblProduct.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProduct.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProduct.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblProduct.Location = New System.Drawing.Point(253, 31)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(120, 120)
        Me.lblProduct.TabIndex = 54
        Me.lblProduct.Text = "Product"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(28, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 22)
        Me.LabelControl1.TabIndex = 55
        Me.LabelControl1.Text = "100"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblCategory)
        Me.PanelControl1.Controls.Add(Me.trkCatWidth)
        Me.PanelControl1.Controls.Add(Me.lblProduct)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.trkProdWidth)
        Me.PanelControl1.Controls.Add(Me.trkProdHeight)
        Me.PanelControl1.Controls.Add(Me.trkCatHeight)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 184)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(440, 214)
        Me.PanelControl1.TabIndex = 56
        '
        'txtPOSCashDrawerCode
        '
        Me.txtPOSCashDrawerCode.EditValue = "27,112,48,55,121"
        Me.txtPOSCashDrawerCode.Location = New System.Drawing.Point(258, 140)
        Me.txtPOSCashDrawerCode.Name = "txtPOSCashDrawerCode"
        Me.txtPOSCashDrawerCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtPOSCashDrawerCode.Properties.Appearance.Options.UseFont = True
        Me.txtPOSCashDrawerCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPOSCashDrawerCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPOSCashDrawerCode.Size = New System.Drawing.Size(170, 26)
        Me.txtPOSCashDrawerCode.TabIndex = 57
        '
        'lnkCashDrawerCode
        '
        Me.lnkCashDrawerCode.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lnkCashDrawerCode.Appearance.Options.UseFont = True
        Me.lnkCashDrawerCode.Location = New System.Drawing.Point(14, 143)
        Me.lnkCashDrawerCode.Name = "lnkCashDrawerCode"
        Me.lnkCashDrawerCode.Size = New System.Drawing.Size(112, 16)
        Me.lnkCashDrawerCode.TabIndex = 59
        Me.lnkCashDrawerCode.Text = "Cash Drawer Code:"
        '
        'POSOptionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 469)
        Me.Controls.Add(Me.lnkCashDrawerCode)
        Me.Controls.Add(Me.txtPOSCashDrawerCode)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.chkTickSound)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkProductsList)
        Me.Controls.Add(Me.chkPrintToPrinter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSOptionsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Options"
        CType(Me.chkProductsList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintToPrinter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkCatWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkCatWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkProdWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkProdWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTickSound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkCatHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkCatHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkProdHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkProdHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtPOSCashDrawerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkProductsList As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents chkPrintToPrinter As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents trkCatWidth As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents trkProdWidth As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTickSound As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents trkCatHeight As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents trkProdHeight As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents lblProduct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPOSCashDrawerCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lnkCashDrawerCode As DevExpress.XtraEditors.HyperlinkLabelControl
End Class
