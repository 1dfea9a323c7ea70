<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeChangeCompanyFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCompany As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents qbEmployee As QBrowseFieldCtrl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents qbOUId As QBrowseFieldCtrl
    Friend WithEvents lblOU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbPosition As QBrowseFieldCtrl
    Friend WithEvents lblPosition As DevExpress.XtraEditors.LabelControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeChangeCompanyFrm))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.qbEmployee = New QBrowseFieldCtrl()
        Me.qbOUId = New QBrowseFieldCtrl()
        Me.lblOU = New DevExpress.XtraEditors.LabelControl()
        Me.qbPosition = New QBrowseFieldCtrl()
        Me.lblPosition = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ddlCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(222, 246)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Location = New System.Drawing.Point(141, 246)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(294, 120)
        Me.GroupControl1.TabIndex = 93
        Me.GroupControl1.Text = "Attention"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(7, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(282, 89)
        Me.LabelControl2.TabIndex = 82
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        '
        'lblCompany
        '
        Me.lblCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompany.Location = New System.Drawing.Point(5, 163)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(64, 13)
        Me.lblCompany.TabIndex = 95
        Me.lblCompany.Text = "To Company:"
        '
        'ddlCompany
        '
        Me.ddlCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlCompany.Location = New System.Drawing.Point(80, 160)
        Me.ddlCompany.Name = "ddlCompany"
        Me.ddlCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.ddlCompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCompany.Properties.NullText = ""
        Me.ddlCompany.Properties.ShowHeader = False
        Me.ddlCompany.Size = New System.Drawing.Size(217, 20)
        Me.ddlCompany.TabIndex = 1
        '
        'lblEmployee
        '
        Me.lblEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEmployee.Location = New System.Drawing.Point(6, 137)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(50, 13)
        Me.lblEmployee.TabIndex = 97
        Me.lblEmployee.Text = "Employee:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'qbEmployee
        '
        Me.qbEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbEmployee.EditValue = -1
        Me.qbEmployee.Location = New System.Drawing.Point(80, 134)
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.QBActiveOnly = True
        Me.qbEmployee.QBEnabled = True
        Me.qbEmployee.QBParam1 = -1
        Me.qbEmployee.QBParam2 = -1
        Me.qbEmployee.QBText = ""
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbEmployee.QBView = QuickBrowseView.ListView
        Me.qbEmployee.Size = New System.Drawing.Size(217, 20)
        Me.qbEmployee.TabIndex = 0
        Me.qbEmployee.TextFontSize = 8.25!
        '
        'qbOUId
        '
        Me.qbOUId.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qbOUId.Appearance.Options.UseBackColor = True
        Me.qbOUId.EditValue = -1
        Me.qbOUId.Location = New System.Drawing.Point(80, 212)
        Me.qbOUId.Name = "qbOUId"
        Me.qbOUId.QBActiveOnly = True
        Me.qbOUId.QBEnabled = True
        Me.qbOUId.QBParam1 = -1
        Me.qbOUId.QBParam2 = -1
        Me.qbOUId.QBText = ""
        Me.qbOUId.QBType = LORSAZO.Model.Common.ListType.OrgUnit
        Me.qbOUId.QBView = QuickBrowseView.TreeView
        Me.qbOUId.Size = New System.Drawing.Size(217, 20)
        Me.qbOUId.TabIndex = 3
        Me.qbOUId.TextFontSize = 8.25!
        '
        'lblOU
        '
        Me.lblOU.Location = New System.Drawing.Point(5, 214)
        Me.lblOU.Name = "lblOU"
        Me.lblOU.Size = New System.Drawing.Size(48, 13)
        Me.lblOU.TabIndex = 101
        Me.lblOU.Text = "Org. Unit:"
        '
        'qbPosition
        '
        Me.qbPosition.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qbPosition.Appearance.Options.UseBackColor = True
        Me.qbPosition.EditValue = -1
        Me.qbPosition.Location = New System.Drawing.Point(80, 186)
        Me.qbPosition.Name = "qbPosition"
        Me.qbPosition.QBActiveOnly = True
        Me.qbPosition.QBEnabled = True
        Me.qbPosition.QBParam1 = -1
        Me.qbPosition.QBParam2 = -1
        Me.qbPosition.QBText = ""
        Me.qbPosition.QBType = LORSAZO.Model.Common.ListType.Position
        Me.qbPosition.QBView = QuickBrowseView.ListView
        Me.qbPosition.Size = New System.Drawing.Size(217, 20)
        Me.qbPosition.TabIndex = 2
        Me.qbPosition.TextFontSize = 8.25!
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(5, 188)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(41, 13)
        Me.lblPosition.TabIndex = 100
        Me.lblPosition.Text = "Position:"
        '
        'EmployeeChangeCompanyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 277)
        Me.Controls.Add(Me.qbOUId)
        Me.Controls.Add(Me.lblOU)
        Me.Controls.Add(Me.qbPosition)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.qbEmployee)
        Me.Controls.Add(Me.lblEmployee)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.ddlCompany)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmployeeChangeCompanyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Change Company"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ddlCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
