<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentsDownloadFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentsDownloadFrm))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlDocType = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnDownload = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.txtDocumentsCount = New DevExpress.XtraEditors.TextEdit()
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumentsCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Text = "Document Type:"
        '
        'ddlDocType
        '
        Me.ddlDocType.Location = New System.Drawing.Point(112, 13)
        Me.ddlDocType.Name = "ddlDocType"
        Me.ddlDocType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDocType.Properties.NullText = ""
        Me.ddlDocType.Properties.ShowHeader = False
        Me.ddlDocType.Size = New System.Drawing.Size(271, 20)
        Me.ddlDocType.TabIndex = 1
        '
        'btnDownload
        '
        Me.btnDownload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDownload.Appearance.Options.UseFont = True
        Me.btnDownload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDownload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDownload.ImageOptions.SvgImage = CType(resources.GetObject("btnDownload.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDownload.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDownload.Location = New System.Drawing.Point(256, 93)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(127, 34)
        Me.btnDownload.TabIndex = 12
        Me.btnDownload.Text = "Download..."
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(394, 160)
        Me.XtraTabControl1.TabIndex = 21
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.prg)
        Me.XtraTabPage1.Controls.Add(Me.txtDocumentsCount)
        Me.XtraTabPage1.Controls.Add(Me.ddlDocType)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.btnDownload)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(388, 132)
        Me.XtraTabPage1.Text = "General"
        '
        'prg
        '
        Me.prg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prg.Location = New System.Drawing.Point(112, 65)
        Me.prg.Name = "prg"
        Me.prg.Properties.ShowTitle = True
        Me.prg.Size = New System.Drawing.Size(271, 18)
        Me.prg.TabIndex = 34
        Me.prg.Visible = False
        '
        'txtDocumentsCount
        '
        Me.txtDocumentsCount.Location = New System.Drawing.Point(112, 39)
        Me.txtDocumentsCount.Name = "txtDocumentsCount"
        Me.txtDocumentsCount.Properties.ReadOnly = True
        Me.txtDocumentsCount.Size = New System.Drawing.Size(271, 20)
        Me.txtDocumentsCount.TabIndex = 14
        '
        'DocumentsDownloadFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 167)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocumentsDownloadFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documents Download"
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.prg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumentsCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlDocType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtDocumentsCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prg As DevExpress.XtraEditors.ProgressBarControl
End Class
