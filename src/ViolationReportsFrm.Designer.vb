<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViolationReportsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViolationReportsFrm))
        Me.ddlSignatory = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSignatory = New DevExpress.XtraEditors.LabelControl()
        Me.rdoLanguage = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.txtBatchNo = New DevExpress.XtraEditors.TextEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.rdoReportType = New DevExpress.XtraEditors.RadioGroup()
        Me.qbOU = New LORSAZO.QBrowseFieldCtrl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlViolationType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ddlSignatory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.rdoReportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlViolationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlSignatory
        '
        Me.ddlSignatory.Location = New System.Drawing.Point(92, 144)
        Me.ddlSignatory.Name = "ddlSignatory"
        Me.ddlSignatory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSignatory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlSignatory.Properties.NullText = ""
        Me.ddlSignatory.Properties.ShowHeader = False
        Me.ddlSignatory.Size = New System.Drawing.Size(313, 20)
        Me.ddlSignatory.TabIndex = 6
        '
        'lblSignatory
        '
        Me.lblSignatory.Location = New System.Drawing.Point(15, 147)
        Me.lblSignatory.Name = "lblSignatory"
        Me.lblSignatory.Size = New System.Drawing.Size(50, 13)
        Me.lblSignatory.TabIndex = 43
        Me.lblSignatory.Text = "Signatory:"
        '
        'rdoLanguage
        '
        Me.rdoLanguage.Location = New System.Drawing.Point(92, 170)
        Me.rdoLanguage.Name = "rdoLanguage"
        Me.rdoLanguage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoLanguage.Properties.Appearance.Options.UseBackColor = True
        Me.rdoLanguage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoLanguage.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "English"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Arabic")})
        Me.rdoLanguage.Size = New System.Drawing.Size(74, 91)
        Me.rdoLanguage.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 69)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 40
        Me.LabelControl1.Text = "Batch #:"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(92, 92)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFrom.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpFrom.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(107, 20)
        Me.dtpFrom.TabIndex = 3
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(15, 95)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(28, 13)
        Me.lblDate.TabIndex = 39
        Me.lblDate.Text = "From:"
        '
        'qbEmployee
        '
        Me.qbEmployee.EditValue = -1
        Me.qbEmployee.Location = New System.Drawing.Point(92, 14)
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.QBActiveOnly = True
        Me.qbEmployee.QBEnabled = True
        Me.qbEmployee.QBParam1 = -1
        Me.qbEmployee.QBParam2 = -1
        Me.qbEmployee.QBText = ""
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.EmployeeSimplified
        Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbEmployee.Size = New System.Drawing.Size(313, 20)
        Me.qbEmployee.TabIndex = 0
        Me.qbEmployee.TextFontSize = 8.25!
        '
        'lblEmployee
        '
        Me.lblEmployee.Location = New System.Drawing.Point(15, 16)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(50, 13)
        Me.lblEmployee.TabIndex = 38
        Me.lblEmployee.Text = "Employee:"
        '
        'txtBatchNo
        '
        Me.txtBatchNo.Location = New System.Drawing.Point(92, 66)
        Me.txtBatchNo.Name = "txtBatchNo"
        Me.txtBatchNo.Size = New System.Drawing.Size(313, 20)
        Me.txtBatchNo.TabIndex = 2
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(298, 92)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpTo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(107, 20)
        Me.dtpTo.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(254, 95)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl2.TabIndex = 45
        Me.LabelControl2.Text = "To:"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 6)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(431, 292)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.rdoReportType)
        Me.XtraTabPage1.Controls.Add(Me.qbOU)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.ddlViolationType)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.qbEmployee)
        Me.XtraTabPage1.Controls.Add(Me.dtpTo)
        Me.XtraTabPage1.Controls.Add(Me.txtBatchNo)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.lblEmployee)
        Me.XtraTabPage1.Controls.Add(Me.ddlSignatory)
        Me.XtraTabPage1.Controls.Add(Me.lblDate)
        Me.XtraTabPage1.Controls.Add(Me.lblSignatory)
        Me.XtraTabPage1.Controls.Add(Me.dtpFrom)
        Me.XtraTabPage1.Controls.Add(Me.rdoLanguage)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(425, 264)
        Me.XtraTabPage1.Text = "General"
        '
        'rdoReportType
        '
        Me.rdoReportType.EditValue = 1
        Me.rdoReportType.Location = New System.Drawing.Point(254, 170)
        Me.rdoReportType.Name = "rdoReportType"
        Me.rdoReportType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdoReportType.Properties.Appearance.Options.UseBackColor = True
        Me.rdoReportType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rdoReportType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Violations Report"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "By Employee"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Violation Letter")})
        Me.rdoReportType.Size = New System.Drawing.Size(151, 91)
        Me.rdoReportType.TabIndex = 8
        '
        'qbOU
        '
        Me.qbOU.EditValue = -1
        Me.qbOU.Location = New System.Drawing.Point(92, 40)
        Me.qbOU.Name = "qbOU"
        Me.qbOU.QBActiveOnly = True
        Me.qbOU.QBEnabled = True
        Me.qbOU.QBParam1 = -1
        Me.qbOU.QBParam2 = -1
        Me.qbOU.QBText = ""
        Me.qbOU.QBType = LORSAZO.Model.Common.ListType.OU
        Me.qbOU.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbOU.Size = New System.Drawing.Size(313, 20)
        Me.qbOU.TabIndex = 1
        Me.qbOU.TextFontSize = 8.25!
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(15, 43)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl4.TabIndex = 49
        Me.LabelControl4.Text = "Department:"
        '
        'ddlViolationType
        '
        Me.ddlViolationType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlViolationType.Location = New System.Drawing.Point(92, 118)
        Me.ddlViolationType.Name = "ddlViolationType"
        Me.ddlViolationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlViolationType.Properties.PopupSizeable = True
        Me.ddlViolationType.Size = New System.Drawing.Size(313, 20)
        Me.ddlViolationType.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 121)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 47
        Me.LabelControl3.Text = "Violation:"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrintPreview.Location = New System.Drawing.Point(311, 301)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(114, 23)
        Me.btnPrintPreview.TabIndex = 1
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'ViolationReportsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 330)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ViolationReportsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Violation Reports"
        CType(Me.ddlSignatory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.rdoReportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlViolationType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ddlSignatory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSignatory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoLanguage As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbEmployee As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBatchNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlViolationType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbOU As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdoReportType As DevExpress.XtraEditors.RadioGroup
End Class
