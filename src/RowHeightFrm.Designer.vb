<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RowHeightFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RowHeightFrm))
        Me.txtRowHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIconSize = New DevExpress.XtraEditors.SpinEdit()
        Me.lblIcon = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtRowHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIconSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRowHeight
        '
        Me.txtRowHeight.EditValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtRowHeight.Location = New System.Drawing.Point(160, 12)
        Me.txtRowHeight.Name = "txtRowHeight"
        Me.txtRowHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRowHeight.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtRowHeight.Properties.MinValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtRowHeight.Size = New System.Drawing.Size(75, 20)
        Me.txtRowHeight.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(82, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Row Height:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(160, 69)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(79, 69)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(82, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Icon Size:"
        '
        'txtIconSize
        '
        Me.txtIconSize.EditValue = New Decimal(New Integer() {16, 0, 0, 0})
        Me.txtIconSize.Location = New System.Drawing.Point(160, 38)
        Me.txtIconSize.Name = "txtIconSize"
        Me.txtIconSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIconSize.Properties.MaxValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.txtIconSize.Properties.MinValue = New Decimal(New Integer() {16, 0, 0, 0})
        Me.txtIconSize.Size = New System.Drawing.Size(75, 20)
        Me.txtIconSize.TabIndex = 1
        '
        'lblIcon
        '
        Me.lblIcon.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblIcon.Appearance.Options.UseBackColor = True
        Me.lblIcon.Appearance.Options.UseFont = True
        Me.lblIcon.Appearance.Options.UseTextOptions = True
        Me.lblIcon.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblIcon.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblIcon.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblIcon.ImageOptions.SvgImage = CType(resources.GetObject("lblIcon.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lblIcon.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.lblIcon.Location = New System.Drawing.Point(9, 9)
        Me.lblIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(64, 53)
        Me.lblIcon.TabIndex = 50
        '
        'RowHeightFrm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(241, 98)
        Me.Controls.Add(Me.lblIcon)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtIconSize)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtRowHeight)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "RowHeightFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Row Height"
        CType(Me.txtRowHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIconSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRowHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIconSize As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblIcon As DevExpress.XtraEditors.LabelControl
End Class
