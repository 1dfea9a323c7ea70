<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VhrTypeFrm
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
        Me.chkIsSecured = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtVhrTypeCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblNature = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtVhrTypeName = New DevExpress.XtraEditors.TextEdit()
        Me.ddlVhrTypeCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabSecurity = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVhrTypeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVhrTypeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlVhrTypeCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSecurity.SuspendLayout()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(370, 189)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabSecurity})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkIsSecured)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.txtVhrTypeCode)
        Me.tabGeneral.Controls.Add(Me.lblCode)
        Me.tabGeneral.Controls.Add(Me.lblNature)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.txtVhrTypeName)
        Me.tabGeneral.Controls.Add(Me.ddlVhrTypeCategory)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(364, 161)
        Me.tabGeneral.Text = "General"
        '
        'chkIsSecured
        '
        Me.chkIsSecured.Location = New System.Drawing.Point(65, 118)
        Me.chkIsSecured.Name = "chkIsSecured"
        Me.chkIsSecured.Properties.AutoWidth = True
        Me.chkIsSecured.Properties.Caption = "Secured"
        Me.chkIsSecured.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIsSecured.Size = New System.Drawing.Size(61, 19)
        Me.chkIsSecured.TabIndex = 25
        '
        'txtSortNo
        '
        Me.txtSortNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(65, 92)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtSortNo.Size = New System.Drawing.Size(290, 20)
        Me.txtSortNo.TabIndex = 3
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(7, 95)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(40, 13)
        Me.lblSortNo.TabIndex = 24
        Me.lblSortNo.Text = "Sort No:"
        '
        'txtVhrTypeCode
        '
        Me.txtVhrTypeCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVhrTypeCode.Location = New System.Drawing.Point(65, 14)
        Me.txtVhrTypeCode.Name = "txtVhrTypeCode"
        Me.txtVhrTypeCode.Size = New System.Drawing.Size(290, 20)
        Me.txtVhrTypeCode.TabIndex = 0
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(7, 17)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(29, 13)
        Me.lblCode.TabIndex = 18
        Me.lblCode.Text = "Code:"
        '
        'lblNature
        '
        Me.lblNature.Location = New System.Drawing.Point(7, 69)
        Me.lblNature.Name = "lblNature"
        Me.lblNature.Size = New System.Drawing.Size(37, 13)
        Me.lblNature.TabIndex = 22
        Me.lblNature.Text = "Nature:"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(7, 43)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 20
        Me.lblName.Text = "Name:"
        '
        'txtVhrTypeName
        '
        Me.txtVhrTypeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVhrTypeName.Location = New System.Drawing.Point(65, 40)
        Me.txtVhrTypeName.Name = "txtVhrTypeName"
        Me.txtVhrTypeName.Size = New System.Drawing.Size(290, 20)
        Me.txtVhrTypeName.TabIndex = 1
        '
        'ddlVhrTypeCategory
        '
        Me.ddlVhrTypeCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlVhrTypeCategory.Location = New System.Drawing.Point(65, 66)
        Me.ddlVhrTypeCategory.Name = "ddlVhrTypeCategory"
        Me.ddlVhrTypeCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlVhrTypeCategory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlVhrTypeCategory.Properties.NullText = ""
        Me.ddlVhrTypeCategory.Properties.ShowHeader = False
        Me.ddlVhrTypeCategory.Size = New System.Drawing.Size(290, 20)
        Me.ddlVhrTypeCategory.TabIndex = 2
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.AccessCtl1)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.PageVisible = False
        Me.tabSecurity.Size = New System.Drawing.Size(364, 161)
        Me.tabSecurity.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "fnVhrType"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(364, 161)
        Me.AccessCtl1.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(377, 252)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'VhrTypeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 252)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VhrTypeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voucher Type"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkIsSecured.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVhrTypeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVhrTypeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlVhrTypeCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSecurity.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtVhrTypeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVhrTypeCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlVhrTypeCategory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As LORSAZO.AccessCtl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents chkIsSecured As DevExpress.XtraEditors.CheckEdit
End Class
