<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocNumFrm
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
        Me.txtPreview = New DevExpress.XtraEditors.TextEdit()
        Me.grpFormat = New DevExpress.XtraEditors.GroupControl()
        Me.txtSuffix = New DevExpress.XtraEditors.TextEdit()
        Me.lblSuffix = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrefix = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrefix = New DevExpress.XtraEditors.LabelControl()
        Me.txtNextNumber = New DevExpress.XtraEditors.SpinEdit()
        Me.lblNextNumber = New DevExpress.XtraEditors.LabelControl()
        Me.txtDigits = New DevExpress.XtraEditors.SpinEdit()
        Me.lblPreview = New DevExpress.XtraEditors.LabelControl()
        Me.lblDigits = New DevExpress.XtraEditors.LabelControl()
        Me.lblDocNoCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtDocNumCode = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtPreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFormat.SuspendLayout()
        CType(Me.txtSuffix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocNumCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(374, 205)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtPreview)
        Me.tabGeneral.Controls.Add(Me.grpFormat)
        Me.tabGeneral.Controls.Add(Me.txtDigits)
        Me.tabGeneral.Controls.Add(Me.lblPreview)
        Me.tabGeneral.Controls.Add(Me.lblDigits)
        Me.tabGeneral.Controls.Add(Me.lblDocNoCode)
        Me.tabGeneral.Controls.Add(Me.txtDocNumCode)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(368, 177)
        Me.tabGeneral.Text = "General"
        '
        'txtPreview
        '
        Me.txtPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreview.Location = New System.Drawing.Point(99, 146)
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.Properties.ReadOnly = True
        Me.txtPreview.Size = New System.Drawing.Size(256, 20)
        Me.txtPreview.TabIndex = 4
        '
        'grpFormat
        '
        Me.grpFormat.Controls.Add(Me.txtSuffix)
        Me.grpFormat.Controls.Add(Me.lblSuffix)
        Me.grpFormat.Controls.Add(Me.txtPrefix)
        Me.grpFormat.Controls.Add(Me.lblPrefix)
        Me.grpFormat.Controls.Add(Me.txtNextNumber)
        Me.grpFormat.Controls.Add(Me.lblNextNumber)
        Me.grpFormat.Location = New System.Drawing.Point(99, 64)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(256, 76)
        Me.grpFormat.TabIndex = 3
        Me.grpFormat.Text = "Format"
        '
        'txtSuffix
        '
        Me.txtSuffix.Location = New System.Drawing.Point(161, 48)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(66, 20)
        Me.txtSuffix.TabIndex = 2
        '
        'lblSuffix
        '
        Me.lblSuffix.Location = New System.Drawing.Point(161, 29)
        Me.lblSuffix.Name = "lblSuffix"
        Me.lblSuffix.Size = New System.Drawing.Size(28, 13)
        Me.lblSuffix.TabIndex = 17
        Me.lblSuffix.Text = "Suffix"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(17, 48)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(66, 20)
        Me.txtPrefix.TabIndex = 0
        '
        'lblPrefix
        '
        Me.lblPrefix.Location = New System.Drawing.Point(17, 29)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(28, 13)
        Me.lblPrefix.TabIndex = 12
        Me.lblPrefix.Text = "Prefix"
        '
        'txtNextNumber
        '
        Me.txtNextNumber.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNextNumber.Location = New System.Drawing.Point(89, 48)
        Me.txtNextNumber.Name = "txtNextNumber"
        Me.txtNextNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNextNumber.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtNextNumber.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNextNumber.Size = New System.Drawing.Size(66, 20)
        Me.txtNextNumber.TabIndex = 1
        '
        'lblNextNumber
        '
        Me.lblNextNumber.Location = New System.Drawing.Point(89, 29)
        Me.lblNextNumber.Name = "lblNextNumber"
        Me.lblNextNumber.Size = New System.Drawing.Size(63, 13)
        Me.lblNextNumber.TabIndex = 14
        Me.lblNextNumber.Text = "Next Number"
        '
        'txtDigits
        '
        Me.txtDigits.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.txtDigits.Location = New System.Drawing.Point(99, 38)
        Me.txtDigits.Name = "txtDigits"
        Me.txtDigits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDigits.Properties.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtDigits.Properties.MinValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txtDigits.Size = New System.Drawing.Size(256, 20)
        Me.txtDigits.TabIndex = 2
        '
        'lblPreview
        '
        Me.lblPreview.Location = New System.Drawing.Point(7, 149)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(42, 13)
        Me.lblPreview.TabIndex = 10
        Me.lblPreview.Text = "Preview:"
        '
        'lblDigits
        '
        Me.lblDigits.Location = New System.Drawing.Point(7, 41)
        Me.lblDigits.Name = "lblDigits"
        Me.lblDigits.Size = New System.Drawing.Size(30, 13)
        Me.lblDigits.TabIndex = 10
        Me.lblDigits.Text = "Digits:"
        '
        'lblDocNoCode
        '
        Me.lblDocNoCode.Location = New System.Drawing.Point(7, 14)
        Me.lblDocNoCode.Name = "lblDocNoCode"
        Me.lblDocNoCode.Size = New System.Drawing.Size(82, 13)
        Me.lblDocNoCode.TabIndex = 10
        Me.lblDocNoCode.Text = "Doc. Num. Code:"
        '
        'txtDocNumCode
        '
        Me.txtDocNumCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocNumCode.Location = New System.Drawing.Point(99, 11)
        Me.txtDocNumCode.Name = "txtDocNumCode"
        Me.txtDocNumCode.Size = New System.Drawing.Size(256, 20)
        Me.txtDocNumCode.TabIndex = 1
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(384, 268)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'DocNumFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 268)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocNumFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Numbering Setup"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtPreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFormat.ResumeLayout(False)
        Me.grpFormat.PerformLayout()
        CType(Me.txtSuffix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocNumCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblNextNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrefix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPrefix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDocNumCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDocNoCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtPreview As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpFormat As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtSuffix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSuffix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNextNumber As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtDigits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPreview As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDigits As DevExpress.XtraEditors.LabelControl
End Class
