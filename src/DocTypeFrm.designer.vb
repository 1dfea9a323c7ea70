<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocTypeFrm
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
        Me.lblModule = New DevExpress.XtraEditors.LabelControl()
        Me.ddlModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblReference = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtTypeName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.tabSecurity = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSecurity.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(374, 255)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabSecurity})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblModule)
        Me.tabGeneral.Controls.Add(Me.ddlModule)
        Me.tabGeneral.Controls.Add(Me.lblReference)
        Me.tabGeneral.Controls.Add(Me.txtRefName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.txtTypeName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(368, 227)
        Me.tabGeneral.Text = "General"
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(11, 11)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(38, 13)
        Me.lblModule.TabIndex = 15
        Me.lblModule.Text = "Module:"
        '
        'ddlModule
        '
        Me.ddlModule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlModule.Location = New System.Drawing.Point(99, 8)
        Me.ddlModule.Name = "ddlModule"
        Me.ddlModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlModule.Properties.NullText = ""
        Me.ddlModule.Properties.ShowHeader = False
        Me.ddlModule.Size = New System.Drawing.Size(256, 20)
        Me.ddlModule.TabIndex = 0
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(11, 63)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(54, 13)
        Me.lblReference.TabIndex = 10
        Me.lblReference.Text = "Reference:"
        '
        'txtRefName
        '
        Me.txtRefName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefName.Location = New System.Drawing.Point(99, 60)
        Me.txtRefName.Name = "txtRefName"
        Me.txtRefName.Size = New System.Drawing.Size(256, 20)
        Me.txtRefName.TabIndex = 2
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(11, 37)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
        '
        'txtTypeName
        '
        Me.txtTypeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTypeName.Location = New System.Drawing.Point(99, 34)
        Me.txtTypeName.Name = "txtTypeName"
        Me.txtTypeName.Size = New System.Drawing.Size(256, 20)
        Me.txtTypeName.TabIndex = 1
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(384, 318)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.AccessCtl1)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Size = New System.Drawing.Size(368, 227)
        Me.tabSecurity.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.AccessCtl1.Appearance.Options.UseBackColor = True
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "dmDocType"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(368, 227)
        Me.AccessCtl1.TabIndex = 0
        '
        'DocTypeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 318)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocTypeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Type"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSecurity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtTypeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblModule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As LORSAZO.AccessCtl
End Class
