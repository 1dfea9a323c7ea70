<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HRFormTypeFrm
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
        Me.chkAllowPortalRequest = New DevExpress.XtraEditors.CheckEdit
        Me.chkWithLanguage = New DevExpress.XtraEditors.CheckEdit
        Me.chkWithSalary = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtGroupSortNo = New DevExpress.XtraEditors.SpinEdit
        Me.txtReportName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtGroupName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtAltTypeName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtTypeName = New DevExpress.XtraEditors.TextEdit
        Me.lblName = New DevExpress.XtraEditors.LabelControl
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkAllowPortalRequest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWithSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltTypeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(403, 284)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkAllowPortalRequest)
        Me.tabGeneral.Controls.Add(Me.chkWithLanguage)
        Me.tabGeneral.Controls.Add(Me.chkWithSalary)
        Me.tabGeneral.Controls.Add(Me.LabelControl6)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.LabelControl5)
        Me.tabGeneral.Controls.Add(Me.txtGroupSortNo)
        Me.tabGeneral.Controls.Add(Me.txtReportName)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.txtGroupName)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.txtAltTypeName)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtTypeName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(397, 256)
        Me.tabGeneral.Text = "General"
        '
        'chkAllowPortalRequest
        '
        Me.chkAllowPortalRequest.Location = New System.Drawing.Point(105, 224)
        Me.chkAllowPortalRequest.Name = "chkAllowPortalRequest"
        Me.chkAllowPortalRequest.Properties.Caption = "Allown in Portal (ESS)"
        Me.chkAllowPortalRequest.Size = New System.Drawing.Size(154, 19)
        Me.chkAllowPortalRequest.TabIndex = 30
        '
        'chkWithLanguage
        '
        Me.chkWithLanguage.Location = New System.Drawing.Point(105, 199)
        Me.chkWithLanguage.Name = "chkWithLanguage"
        Me.chkWithLanguage.Properties.Caption = "Language Options"
        Me.chkWithLanguage.Size = New System.Drawing.Size(140, 19)
        Me.chkWithLanguage.TabIndex = 29
        '
        'chkWithSalary
        '
        Me.chkWithSalary.Location = New System.Drawing.Point(105, 174)
        Me.chkWithSalary.Name = "chkWithSalary"
        Me.chkWithSalary.Properties.Caption = "Salary Options"
        Me.chkWithSalary.Size = New System.Drawing.Size(140, 19)
        Me.chkWithSalary.TabIndex = 28
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(103, 141)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 27
        Me.LabelControl6.Text = "Form Order:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(173, 137)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(43, 20)
        Me.txtSortNo.TabIndex = 26
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(274, 141)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 25
        Me.LabelControl5.Text = "Group Order:"
        '
        'txtGroupSortNo
        '
        Me.txtGroupSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGroupSortNo.Location = New System.Drawing.Point(344, 137)
        Me.txtGroupSortNo.Name = "txtGroupSortNo"
        Me.txtGroupSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGroupSortNo.Properties.ReadOnly = True
        Me.txtGroupSortNo.Size = New System.Drawing.Size(43, 20)
        Me.txtGroupSortNo.TabIndex = 24
        '
        'txtReportName
        '
        Me.txtReportName.CausesValidation = False
        Me.txtReportName.Location = New System.Drawing.Point(103, 111)
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Properties.ReadOnly = True
        Me.txtReportName.Size = New System.Drawing.Size(284, 20)
        Me.txtReportName.TabIndex = 21
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(11, 114)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "Report Name:"
        '
        'txtGroupName
        '
        Me.txtGroupName.Location = New System.Drawing.Point(103, 85)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(284, 20)
        Me.txtGroupName.TabIndex = 19
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 88)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl2.TabIndex = 18
        Me.LabelControl2.Text = "Group Name:"
        '
        'txtAltTypeName
        '
        Me.txtAltTypeName.Location = New System.Drawing.Point(103, 59)
        Me.txtAltTypeName.Name = "txtAltTypeName"
        Me.txtAltTypeName.Size = New System.Drawing.Size(284, 20)
        Me.txtAltTypeName.TabIndex = 17
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 62)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Alt. Type Name:"
        '
        'txtTypeName
        '
        Me.txtTypeName.Location = New System.Drawing.Point(103, 33)
        Me.txtTypeName.Name = "txtTypeName"
        Me.txtTypeName.Size = New System.Drawing.Size(284, 20)
        Me.txtTypeName.TabIndex = 15
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(11, 36)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(58, 13)
        Me.lblName.TabIndex = 10
        Me.lblName.Text = "Type Name:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(413, 347)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'HRFormTypeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 347)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HRFormTypeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Type"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkAllowPortalRequest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWithSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltTypeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtReportName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltTypeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTypeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroupSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkAllowPortalRequest As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWithLanguage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWithSalary As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
End Class
