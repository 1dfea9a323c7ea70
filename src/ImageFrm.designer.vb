<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageFrm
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
        Me.btnCol5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol2 = New DevExpress.XtraEditors.SimpleButton()
        Me.colIcon = New DevExpress.XtraEditors.ColorEdit()
        Me.btnCol1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SvgCtl1 = New LORSAZO.SVGCtl()
        Me.trkSize = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.colIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(243, 233)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnCol5)
        Me.tabGeneral.Controls.Add(Me.btnCol4)
        Me.tabGeneral.Controls.Add(Me.btnCol3)
        Me.tabGeneral.Controls.Add(Me.btnCol2)
        Me.tabGeneral.Controls.Add(Me.colIcon)
        Me.tabGeneral.Controls.Add(Me.btnCol1)
        Me.tabGeneral.Controls.Add(Me.SvgCtl1)
        Me.tabGeneral.Controls.Add(Me.trkSize)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(237, 205)
        Me.tabGeneral.Text = "General"
        '
        'btnCol5
        '
        Me.btnCol5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btnCol5.Appearance.Options.UseBackColor = True
        Me.btnCol5.Location = New System.Drawing.Point(110, 152)
        Me.btnCol5.Name = "btnCol5"
        Me.btnCol5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol5.Size = New System.Drawing.Size(19, 16)
        Me.btnCol5.TabIndex = 33
        '
        'btnCol4
        '
        Me.btnCol4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCol4.Appearance.Options.UseBackColor = True
        Me.btnCol4.Location = New System.Drawing.Point(84, 152)
        Me.btnCol4.Name = "btnCol4"
        Me.btnCol4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol4.Size = New System.Drawing.Size(19, 16)
        Me.btnCol4.TabIndex = 32
        '
        'btnCol3
        '
        Me.btnCol3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.btnCol3.Appearance.Options.UseBackColor = True
        Me.btnCol3.Location = New System.Drawing.Point(58, 152)
        Me.btnCol3.Name = "btnCol3"
        Me.btnCol3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol3.Size = New System.Drawing.Size(19, 16)
        Me.btnCol3.TabIndex = 31
        '
        'btnCol2
        '
        Me.btnCol2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.btnCol2.Appearance.Options.UseBackColor = True
        Me.btnCol2.Location = New System.Drawing.Point(32, 152)
        Me.btnCol2.Name = "btnCol2"
        Me.btnCol2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol2.Size = New System.Drawing.Size(19, 16)
        Me.btnCol2.TabIndex = 30
        '
        'colIcon
        '
        Me.colIcon.EditValue = System.Drawing.Color.Empty
        Me.colIcon.Location = New System.Drawing.Point(163, 148)
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.colIcon.Size = New System.Drawing.Size(65, 20)
        Me.colIcon.TabIndex = 29
        '
        'btnCol1
        '
        Me.btnCol1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnCol1.Appearance.Options.UseBackColor = True
        Me.btnCol1.Location = New System.Drawing.Point(6, 152)
        Me.btnCol1.Name = "btnCol1"
        Me.btnCol1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol1.Size = New System.Drawing.Size(19, 16)
        Me.btnCol1.TabIndex = 28
        '
        'SvgCtl1
        '
        Me.SvgCtl1.EnablePreview = True
        Me.SvgCtl1.Location = New System.Drawing.Point(6, 14)
        Me.SvgCtl1.Name = "SvgCtl1"
        Me.SvgCtl1.Size = New System.Drawing.Size(222, 132)
        Me.SvgCtl1.SVGImage = Nothing
        Me.SvgCtl1.SVGImageSize = 64
        Me.SvgCtl1.TabIndex = 26
        '
        'trkSize
        '
        Me.trkSize.EditValue = 32
        Me.trkSize.Location = New System.Drawing.Point(6, 178)
        Me.trkSize.Name = "trkSize"
        Me.trkSize.Properties.Maximum = 100
        Me.trkSize.Properties.Minimum = 16
        Me.trkSize.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.trkSize.Properties.ShowValueToolTip = True
        Me.trkSize.Size = New System.Drawing.Size(222, 23)
        Me.trkSize.TabIndex = 27
        Me.trkSize.Value = 32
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
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(250, 297)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ImageFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 297)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImageFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.colIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents btnCol5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colIcon As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnCol1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SvgCtl1 As LORSAZO.SVGCtl
    Friend WithEvents trkSize As DevExpress.XtraEditors.ZoomTrackBarControl
End Class
