<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AreaGroupFrm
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltGroupName = New DevExpress.XtraEditors.TextEdit()
        Me.ddlCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.lblGroupName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtAltGroupName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(374, 119)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtAltGroupName)
        Me.tabGeneral.Controls.Add(Me.ddlCountry)
        Me.tabGeneral.Controls.Add(Me.lblCountry)
        Me.tabGeneral.Controls.Add(Me.lblGroupName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(368, 91)
        Me.tabGeneral.Text = "General"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "Alt. Group Name:"
        '
        'txtAltGroupName
        '
        Me.txtAltGroupName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltGroupName.Location = New System.Drawing.Point(97, 38)
        Me.txtAltGroupName.Name = "txtAltGroupName"
        Me.txtAltGroupName.Size = New System.Drawing.Size(256, 20)
        Me.txtAltGroupName.TabIndex = 1
        '
        'ddlCountry
        '
        Me.ddlCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlCountry.Location = New System.Drawing.Point(97, 64)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCountry.Properties.NullText = ""
        Me.ddlCountry.Properties.ShowHeader = False
        Me.ddlCountry.Size = New System.Drawing.Size(256, 20)
        Me.ddlCountry.TabIndex = 2
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(9, 67)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 18
        Me.lblCountry.Text = "Country:"
        '
        'lblGroupName
        '
        Me.lblGroupName.Location = New System.Drawing.Point(9, 15)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(63, 13)
        Me.lblGroupName.TabIndex = 12
        Me.lblGroupName.Text = "Group Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(97, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(256, 20)
        Me.txtName.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(384, 182)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'AreaGroupFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 182)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AreaGroupFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Area Group"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtAltGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGroupName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents ddlCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltGroupName As DevExpress.XtraEditors.TextEdit
End Class
