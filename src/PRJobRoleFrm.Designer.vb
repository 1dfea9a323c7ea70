<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRJobRoleFrm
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
        Me.ddlJobRoleGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.lblGroup = New DevExpress.XtraEditors.LabelControl()
        Me.PREmployeeJobRoleCtl1 = New LORSAZO.PREmployeeJobRoleCtl()
        Me.lblJobRole = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.txtContractMonthlySalary = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlJobRoleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractMonthlySalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(519, 401)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtContractMonthlySalary)
        Me.tabGeneral.Controls.Add(Me.LabelControl8)
        Me.tabGeneral.Controls.Add(Me.ddlJobRoleGroup)
        Me.tabGeneral.Controls.Add(Me.txtDescription)
        Me.tabGeneral.Controls.Add(Me.lblGroup)
        Me.tabGeneral.Controls.Add(Me.PREmployeeJobRoleCtl1)
        Me.tabGeneral.Controls.Add(Me.lblJobRole)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(513, 373)
        Me.tabGeneral.Text = "General"
        '
        'ddlJobRoleGroup
        '
        Me.ddlJobRoleGroup.Location = New System.Drawing.Point(109, 39)
        Me.ddlJobRoleGroup.Name = "ddlJobRoleGroup"
        Me.ddlJobRoleGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ddlJobRoleGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlJobRoleGroup.Properties.NullText = ""
        Me.ddlJobRoleGroup.Properties.ShowHeader = False
        Me.ddlJobRoleGroup.Size = New System.Drawing.Size(164, 20)
        Me.ddlJobRoleGroup.TabIndex = 33
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(279, 14)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(230, 71)
        Me.txtDescription.TabIndex = 31
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(10, 42)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(33, 13)
        Me.lblGroup.TabIndex = 15
        Me.lblGroup.Text = "Group:"
        '
        'PREmployeeJobRoleCtl1
        '
        Me.PREmployeeJobRoleCtl1.Location = New System.Drawing.Point(3, 91)
        Me.PREmployeeJobRoleCtl1.Name = "PREmployeeJobRoleCtl1"
        Me.PREmployeeJobRoleCtl1.ReferId = -2
        Me.PREmployeeJobRoleCtl1.ReferType = LORSAZO.PREmployeeJobRoleCtl.RefType.JobRole
        Me.PREmployeeJobRoleCtl1.Size = New System.Drawing.Size(506, 291)
        Me.PREmployeeJobRoleCtl1.TabIndex = 13
        '
        'lblJobRole
        '
        Me.lblJobRole.Location = New System.Drawing.Point(10, 16)
        Me.lblJobRole.Name = "lblJobRole"
        Me.lblJobRole.Size = New System.Drawing.Size(45, 13)
        Me.lblJobRole.TabIndex = 12
        Me.lblJobRole.Text = "Job Role:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(109, 13)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(164, 20)
        Me.txtName.TabIndex = 1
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(529, 464)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'txtContractMonthlySalary
        '
        Me.txtContractMonthlySalary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContractMonthlySalary.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtContractMonthlySalary.Location = New System.Drawing.Point(109, 65)
        Me.txtContractMonthlySalary.Name = "txtContractMonthlySalary"
        Me.txtContractMonthlySalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtContractMonthlySalary.Size = New System.Drawing.Size(164, 20)
        Me.txtContractMonthlySalary.TabIndex = 44
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 68)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl8.TabIndex = 45
        Me.LabelControl8.Text = "Contract Salary:"
        '
        'PRJobRoleFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 464)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PRJobRoleFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job Roles"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlJobRoleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractMonthlySalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblJobRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PREmployeeJobRoleCtl1 As LORSAZO.PREmployeeJobRoleCtl
    Friend WithEvents lblGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ddlJobRoleGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtContractMonthlySalary As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
