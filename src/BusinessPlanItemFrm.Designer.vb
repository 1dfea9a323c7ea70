<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BusinessPlanItemFrm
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
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.txtItemName = New DevExpress.XtraEditors.TextEdit()
        Me.rdoType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ddlDimension = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblAccountType = New DevExpress.XtraEditors.LabelControl()
        Me.qbDimensionValue = New LORSAZO.QBrowseFieldCtrl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.qbAccountNo = New LORSAZO.QBrowseFieldCtrl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.txtItemName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDimension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(264, 161)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(183, 161)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'txtItemName
        '
        Me.txtItemName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtItemName.Location = New System.Drawing.Point(86, 10)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(253, 20)
        Me.txtItemName.TabIndex = 0
        '
        'rdoType
        '
        Me.rdoType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoType.Location = New System.Drawing.Point(86, 36)
        Me.rdoType.Name = "rdoType"
        Me.rdoType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Existing"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "New"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Overhead")})
        Me.rdoType.Size = New System.Drawing.Size(253, 24)
        Me.rdoType.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Description:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Type:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Value:"
        '
        'ddlDimension
        '
        Me.ddlDimension.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlDimension.Location = New System.Drawing.Point(86, 66)
        Me.ddlDimension.Name = "ddlDimension"
        Me.ddlDimension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddlDimension.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDimension.Properties.NullText = ""
        Me.ddlDimension.Properties.ShowHeader = False
        Me.ddlDimension.Size = New System.Drawing.Size(253, 20)
        Me.ddlDimension.TabIndex = 14
        '
        'lblAccountType
        '
        Me.lblAccountType.Location = New System.Drawing.Point(12, 69)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(52, 13)
        Me.lblAccountType.TabIndex = 15
        Me.lblAccountType.Text = "Dimension:"
        '
        'qbDimensionValue
        '
        Me.qbDimensionValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbDimensionValue.EditValue = -1
        Me.qbDimensionValue.Location = New System.Drawing.Point(86, 92)
        Me.qbDimensionValue.Name = "qbDimensionValue"
        Me.qbDimensionValue.QBActiveOnly = True
        Me.qbDimensionValue.QBEnabled = True
        Me.qbDimensionValue.QBParam1 = -1
        Me.qbDimensionValue.QBParam2 = -1
        Me.qbDimensionValue.QBText = ""
        Me.qbDimensionValue.QBType = Model.Common.ListType.Ledger_Dimension_Value
        Me.qbDimensionValue.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbDimensionValue.Size = New System.Drawing.Size(254, 20)
        Me.qbDimensionValue.TabIndex = 2
        Me.qbDimensionValue.TextFontSize = 8.25!
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 122)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl4.TabIndex = 17
        Me.LabelControl4.Text = "Account No.:"
        '
        'qbAccountNo
        '
        Me.qbAccountNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbAccountNo.EditValue = -1
        Me.qbAccountNo.Location = New System.Drawing.Point(86, 118)
        Me.qbAccountNo.Name = "qbAccountNo"
        Me.qbAccountNo.QBActiveOnly = True
        Me.qbAccountNo.QBEnabled = True
        Me.qbAccountNo.QBParam1 = -1
        Me.qbAccountNo.QBParam2 = -1
        Me.qbAccountNo.QBText = ""
        Me.qbAccountNo.QBType = Model.Common.ListType.Ledger_Account
        Me.qbAccountNo.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbAccountNo.Size = New System.Drawing.Size(254, 20)
        Me.qbAccountNo.TabIndex = 16
        Me.qbAccountNo.TextFontSize = 8.25!
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'BusinessPlanItemFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(344, 189)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.qbAccountNo)
        Me.Controls.Add(Me.ddlDimension)
        Me.Controls.Add(Me.lblAccountType)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.qbDimensionValue)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.rdoType)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BusinessPlanItemFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Business Plan Item"
        CType(Me.txtItemName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDimension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtItemName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rdoType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlDimension As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblAccountType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbDimensionValue As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbAccountNo As QBrowseFieldCtrl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
