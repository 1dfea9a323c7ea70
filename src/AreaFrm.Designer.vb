<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AreaFrm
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
        Me.ddlGovernate = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAltAreaName = New DevExpress.XtraEditors.TextEdit
        Me.AssociateCtrl1 = New LORSAZO.AssociateCtrl
        Me.ddlAreaGroup = New DevExpress.XtraEditors.LookUpEdit
        Me.lblAreaGroup = New DevExpress.XtraEditors.LabelControl
        Me.lblAreaName = New DevExpress.XtraEditors.LabelControl
        Me.txtName = New DevExpress.XtraEditors.TextEdit
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl
        Me.ddlCountry = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlGovernate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltAreaName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAreaGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(501, 433)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.ddlCountry)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.ddlGovernate)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtAltAreaName)
        Me.tabGeneral.Controls.Add(Me.AssociateCtrl1)
        Me.tabGeneral.Controls.Add(Me.ddlAreaGroup)
        Me.tabGeneral.Controls.Add(Me.lblAreaGroup)
        Me.tabGeneral.Controls.Add(Me.lblAreaName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(495, 405)
        Me.tabGeneral.Text = "General"
        '
        'ddlGovernate
        '
        Me.ddlGovernate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlGovernate.Location = New System.Drawing.Point(117, 90)
        Me.ddlGovernate.Name = "ddlGovernate"
        Me.ddlGovernate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddlGovernate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlGovernate.Properties.NullText = ""
        Me.ddlGovernate.Properties.ShowHeader = False
        Me.ddlGovernate.Size = New System.Drawing.Size(367, 20)
        Me.ddlGovernate.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 93)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl2.TabIndex = 21
        Me.LabelControl2.Text = "Governate:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 19
        Me.LabelControl1.Text = "Alt. Area Name:"
        '
        'txtAltAreaName
        '
        Me.txtAltAreaName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltAreaName.Location = New System.Drawing.Point(117, 38)
        Me.txtAltAreaName.Name = "txtAltAreaName"
        Me.txtAltAreaName.Size = New System.Drawing.Size(367, 20)
        Me.txtAltAreaName.TabIndex = 1
        '
        'AssociateCtrl1
        '
        Me.AssociateCtrl1.Location = New System.Drawing.Point(6, 142)
        Me.AssociateCtrl1.Name = "AssociateCtrl1"
        Me.AssociateCtrl1.Size = New System.Drawing.Size(478, 260)
        Me.AssociateCtrl1.SType = LORSAZO.Model.Common.AssociateType.Areas
        Me.AssociateCtrl1.SView = LORSAZO.AssociateCtrl.AssociateView.Move
        Me.AssociateCtrl1.TabIndex = 5
        '
        'ddlAreaGroup
        '
        Me.ddlAreaGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlAreaGroup.Location = New System.Drawing.Point(117, 116)
        Me.ddlAreaGroup.Name = "ddlAreaGroup"
        Me.ddlAreaGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddlAreaGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlAreaGroup.Properties.NullText = ""
        Me.ddlAreaGroup.Properties.ShowHeader = False
        Me.ddlAreaGroup.Size = New System.Drawing.Size(367, 20)
        Me.ddlAreaGroup.TabIndex = 4
        '
        'lblAreaGroup
        '
        Me.lblAreaGroup.Location = New System.Drawing.Point(9, 119)
        Me.lblAreaGroup.Name = "lblAreaGroup"
        Me.lblAreaGroup.Size = New System.Drawing.Size(59, 13)
        Me.lblAreaGroup.TabIndex = 16
        Me.lblAreaGroup.Text = "Area Group:"
        '
        'lblAreaName
        '
        Me.lblAreaName.Location = New System.Drawing.Point(9, 15)
        Me.lblAreaName.Name = "lblAreaName"
        Me.lblAreaName.Size = New System.Drawing.Size(57, 13)
        Me.lblAreaName.TabIndex = 12
        Me.lblAreaName.Text = "Area Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(117, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(367, 20)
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(511, 496)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ddlCountry
        '
        Me.ddlCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlCountry.Location = New System.Drawing.Point(117, 64)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddlCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCountry.Properties.NullText = ""
        Me.ddlCountry.Properties.ShowHeader = False
        Me.ddlCountry.Size = New System.Drawing.Size(367, 20)
        Me.ddlCountry.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "Country:"
        '
        'AreaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 496)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AreaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Area"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlGovernate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltAreaName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAreaGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAreaName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblAreaGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlAreaGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AssociateCtrl1 As LORSAZO.AssociateCtrl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltAreaName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlGovernate As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
