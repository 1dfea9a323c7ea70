<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignatoryFrm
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
        Me.components = New System.ComponentModel.Container
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblSamplePosition = New DevExpress.XtraEditors.LabelControl
        Me.lblSampleName = New DevExpress.XtraEditors.LabelControl
        Me.chkIsReversed = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.ddlNationality = New DevExpress.XtraEditors.LookUpEdit
        Me.txtIdNumber = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.imgSignature = New LORSAZO.PhotoCtl
        Me.grpPosition = New DevExpress.XtraEditors.GroupControl
        Me.chkPositionUnderlined = New DevExpress.XtraEditors.CheckEdit
        Me.txtPosition = New DevExpress.XtraEditors.TextEdit
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl
        Me.lblAltPosition = New DevExpress.XtraEditors.LabelControl
        Me.txtAltPosition = New DevExpress.XtraEditors.TextEdit
        Me.grpAutorizedSignatory = New DevExpress.XtraEditors.GroupControl
        Me.chkNameUnderlined = New DevExpress.XtraEditors.CheckEdit
        Me.txtName = New DevExpress.XtraEditors.TextEdit
        Me.lblName = New DevExpress.XtraEditors.LabelControl
        Me.lblAltName = New DevExpress.XtraEditors.LabelControl
        Me.txtAltName = New DevExpress.XtraEditors.TextEdit
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkIsReversed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPosition.SuspendLayout()
        CType(Me.chkPositionUnderlined.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAutorizedSignatory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAutorizedSignatory.SuspendLayout()
        CType(Me.chkNameUnderlined.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(407, 431)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.PanelControl1)
        Me.tabGeneral.Controls.Add(Me.chkIsReversed)
        Me.tabGeneral.Controls.Add(Me.GroupControl1)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.imgSignature)
        Me.tabGeneral.Controls.Add(Me.grpPosition)
        Me.tabGeneral.Controls.Add(Me.grpAutorizedSignatory)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(401, 403)
        Me.tabGeneral.Text = "General"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblSamplePosition)
        Me.PanelControl1.Controls.Add(Me.lblSampleName)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 307)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(390, 67)
        Me.PanelControl1.TabIndex = 43
        '
        'lblSamplePosition
        '
        Me.lblSamplePosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSamplePosition.Appearance.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblSamplePosition.Appearance.Options.UseFont = True
        Me.lblSamplePosition.Appearance.Options.UseTextOptions = True
        Me.lblSamplePosition.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSamplePosition.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSamplePosition.Location = New System.Drawing.Point(3, 34)
        Me.lblSamplePosition.Name = "lblSamplePosition"
        Me.lblSamplePosition.Size = New System.Drawing.Size(383, 25)
        Me.lblSamplePosition.TabIndex = 43
        Me.lblSamplePosition.Text = "Business Development Manager /  مدير تطوير الأعمال"
        '
        'lblSampleName
        '
        Me.lblSampleName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSampleName.Appearance.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblSampleName.Appearance.Options.UseFont = True
        Me.lblSampleName.Appearance.Options.UseTextOptions = True
        Me.lblSampleName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSampleName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSampleName.Location = New System.Drawing.Point(3, 3)
        Me.lblSampleName.Name = "lblSampleName"
        Me.lblSampleName.Size = New System.Drawing.Size(383, 25)
        Me.lblSampleName.TabIndex = 42
        Me.lblSampleName.Text = "Sami Nasser / سامي ناصر"
        '
        'chkIsReversed
        '
        Me.chkIsReversed.Location = New System.Drawing.Point(157, 380)
        Me.chkIsReversed.Name = "chkIsReversed"
        Me.chkIsReversed.Properties.Caption = "Reverse"
        Me.chkIsReversed.Size = New System.Drawing.Size(75, 19)
        Me.chkIsReversed.TabIndex = 41
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.ddlNationality)
        Me.GroupControl1.Controls.Add(Me.txtIdNumber)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 221)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(391, 79)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Id # && Nationality"
        '
        'ddlNationality
        '
        Me.ddlNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlNationality.Location = New System.Drawing.Point(76, 52)
        Me.ddlNationality.Name = "ddlNationality"
        Me.ddlNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlNationality.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlNationality.Properties.NullText = ""
        Me.ddlNationality.Properties.ShowHeader = False
        Me.ddlNationality.Size = New System.Drawing.Size(309, 20)
        Me.ddlNationality.TabIndex = 1
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(76, 26)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(236, 20)
        Me.txtIdNumber.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(4, 29)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Text = "Id #:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(4, 55)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "Nationality:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(435, 93)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 40
        Me.LabelControl1.Text = "Signature:"
        Me.LabelControl1.Visible = False
        '
        'imgSignature
        '
        Me.imgSignature.EnablePreview = False
        Me.imgSignature.Image = Nothing
        Me.imgSignature.Location = New System.Drawing.Point(422, 119)
        Me.imgSignature.Name = "imgSignature"
        Me.imgSignature.Photo = New Byte(-1) {}
        Me.imgSignature.PhotoSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.imgSignature.Size = New System.Drawing.Size(89, 77)
        Me.imgSignature.TabIndex = 3
        Me.imgSignature.Visible = False
        '
        'grpPosition
        '
        Me.grpPosition.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPosition.AppearanceCaption.Options.UseFont = True
        Me.grpPosition.Controls.Add(Me.chkPositionUnderlined)
        Me.grpPosition.Controls.Add(Me.txtPosition)
        Me.grpPosition.Controls.Add(Me.lblPosition)
        Me.grpPosition.Controls.Add(Me.lblAltPosition)
        Me.grpPosition.Controls.Add(Me.txtAltPosition)
        Me.grpPosition.Location = New System.Drawing.Point(5, 113)
        Me.grpPosition.Name = "grpPosition"
        Me.grpPosition.Size = New System.Drawing.Size(391, 103)
        Me.grpPosition.TabIndex = 1
        Me.grpPosition.Text = "Position"
        '
        'chkPositionUnderlined
        '
        Me.chkPositionUnderlined.Location = New System.Drawing.Point(76, 77)
        Me.chkPositionUnderlined.Name = "chkPositionUnderlined"
        Me.chkPositionUnderlined.Properties.Caption = "Underlined"
        Me.chkPositionUnderlined.Size = New System.Drawing.Size(75, 19)
        Me.chkPositionUnderlined.TabIndex = 42
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(76, 26)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(309, 20)
        Me.txtPosition.TabIndex = 0
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(9, 29)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(41, 13)
        Me.lblPosition.TabIndex = 12
        Me.lblPosition.Text = "Position:"
        '
        'lblAltPosition
        '
        Me.lblAltPosition.Location = New System.Drawing.Point(9, 55)
        Me.lblAltPosition.Name = "lblAltPosition"
        Me.lblAltPosition.Size = New System.Drawing.Size(63, 13)
        Me.lblAltPosition.TabIndex = 27
        Me.lblAltPosition.Text = "Position (Ar):"
        '
        'txtAltPosition
        '
        Me.txtAltPosition.Location = New System.Drawing.Point(76, 52)
        Me.txtAltPosition.Name = "txtAltPosition"
        Me.txtAltPosition.Size = New System.Drawing.Size(309, 20)
        Me.txtAltPosition.TabIndex = 1
        '
        'grpAutorizedSignatory
        '
        Me.grpAutorizedSignatory.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpAutorizedSignatory.AppearanceCaption.Options.UseFont = True
        Me.grpAutorizedSignatory.Controls.Add(Me.chkNameUnderlined)
        Me.grpAutorizedSignatory.Controls.Add(Me.txtName)
        Me.grpAutorizedSignatory.Controls.Add(Me.lblName)
        Me.grpAutorizedSignatory.Controls.Add(Me.lblAltName)
        Me.grpAutorizedSignatory.Controls.Add(Me.txtAltName)
        Me.grpAutorizedSignatory.Location = New System.Drawing.Point(5, 5)
        Me.grpAutorizedSignatory.Name = "grpAutorizedSignatory"
        Me.grpAutorizedSignatory.Size = New System.Drawing.Size(391, 103)
        Me.grpAutorizedSignatory.TabIndex = 0
        Me.grpAutorizedSignatory.Text = "Authorized Signatory"
        '
        'chkNameUnderlined
        '
        Me.chkNameUnderlined.Location = New System.Drawing.Point(76, 78)
        Me.chkNameUnderlined.Name = "chkNameUnderlined"
        Me.chkNameUnderlined.Properties.Caption = "Underlined"
        Me.chkNameUnderlined.Size = New System.Drawing.Size(75, 19)
        Me.chkNameUnderlined.TabIndex = 43
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(76, 26)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(309, 20)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 29)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
        '
        'lblAltName
        '
        Me.lblAltName.Location = New System.Drawing.Point(10, 55)
        Me.lblAltName.Name = "lblAltName"
        Me.lblAltName.Size = New System.Drawing.Size(53, 13)
        Me.lblAltName.TabIndex = 27
        Me.lblAltName.Text = "Name (Ar):"
        '
        'txtAltName
        '
        Me.txtAltName.Location = New System.Drawing.Point(76, 52)
        Me.txtAltName.Name = "txtAltName"
        Me.txtAltName.Size = New System.Drawing.Size(309, 20)
        Me.txtAltName.TabIndex = 1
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(417, 494)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'SignatoryFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 494)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SignatoryFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Authorized Signatory"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkIsReversed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ddlNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPosition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPosition.ResumeLayout(False)
        Me.grpPosition.PerformLayout()
        CType(Me.chkPositionUnderlined.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAutorizedSignatory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAutorizedSignatory.ResumeLayout(False)
        Me.grpAutorizedSignatory.PerformLayout()
        CType(Me.chkNameUnderlined.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpPosition As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAltPosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpAutorizedSignatory As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgSignature As LORSAZO.PhotoCtl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlNationality As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSamplePosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSampleName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsReversed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPositionUnderlined As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNameUnderlined As DevExpress.XtraEditors.CheckEdit

End Class
