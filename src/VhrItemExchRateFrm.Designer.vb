<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VhrItemExchRateFrm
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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.txtLCRate = New DevExpress.XtraEditors.SpinEdit()
        Me.txtLCRateTrns = New DevExpress.XtraEditors.SpinEdit()
        Me.dtpExchDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblLCRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblLCRateTrans = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLCRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLCRateTrns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExchDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExchDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(133, 124)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(214, 124)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(12, 12)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(48, 13)
        Me.lblCurrency.TabIndex = 2
        Me.lblCurrency.Text = "Currency:"
        '
        'txtCurrency
        '
        Me.txtCurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurrency.Location = New System.Drawing.Point(98, 9)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Properties.ReadOnly = True
        Me.txtCurrency.Size = New System.Drawing.Size(186, 20)
        Me.txtCurrency.TabIndex = 3
        '
        'txtLCRate
        '
        Me.txtLCRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLCRate.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLCRate.Location = New System.Drawing.Point(98, 64)
        Me.txtLCRate.Name = "txtLCRate"
        Me.txtLCRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLCRate.Properties.ReadOnly = True
        Me.txtLCRate.Size = New System.Drawing.Size(186, 20)
        Me.txtLCRate.TabIndex = 5
        '
        'txtLCRateTrns
        '
        Me.txtLCRateTrns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLCRateTrns.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLCRateTrns.Location = New System.Drawing.Point(98, 90)
        Me.txtLCRateTrns.Name = "txtLCRateTrns"
        Me.txtLCRateTrns.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLCRateTrns.Size = New System.Drawing.Size(186, 20)
        Me.txtLCRateTrns.TabIndex = 0
        '
        'dtpExchDate
        '
        Me.dtpExchDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpExchDate.EditValue = Nothing
        Me.dtpExchDate.Location = New System.Drawing.Point(98, 35)
        Me.dtpExchDate.Name = "dtpExchDate"
        Me.dtpExchDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExchDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExchDate.Properties.ReadOnly = True
        Me.dtpExchDate.Size = New System.Drawing.Size(186, 20)
        Me.dtpExchDate.TabIndex = 4
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(12, 38)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(27, 13)
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Date:"
        '
        'lblLCRate
        '
        Me.lblLCRate.Location = New System.Drawing.Point(12, 67)
        Me.lblLCRate.Name = "lblLCRate"
        Me.lblLCRate.Size = New System.Drawing.Size(42, 13)
        Me.lblLCRate.TabIndex = 8
        Me.lblLCRate.Text = "LC Rate:"
        '
        'lblLCRateTrans
        '
        Me.lblLCRateTrans.Location = New System.Drawing.Point(12, 93)
        Me.lblLCRateTrans.Name = "lblLCRateTrans"
        Me.lblLCRateTrans.Size = New System.Drawing.Size(74, 13)
        Me.lblLCRateTrans.TabIndex = 9
        Me.lblLCRateTrans.Text = "LC Rate (Trns):"
        '
        'VhrItemExchRateFrm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(294, 152)
        Me.Controls.Add(Me.lblLCRateTrans)
        Me.Controls.Add(Me.lblLCRate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpExchDate)
        Me.Controls.Add(Me.txtLCRateTrns)
        Me.Controls.Add(Me.txtLCRate)
        Me.Controls.Add(Me.txtCurrency)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VhrItemExchRateFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exchange Rate"
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLCRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLCRateTrns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExchDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExchDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLCRate As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtLCRateTrns As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dtpExchDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLCRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLCRateTrans As DevExpress.XtraEditors.LabelControl
End Class
