<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DiscountFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblTotalAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalAmount = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDiscountPerc = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscountPerc = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDiscountAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscountAmount = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMaxDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscountPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscountAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Location = New System.Drawing.Point(12, 15)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(90, 13)
        Me.lblTotalAmount.Text = "Total:"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Location = New System.Drawing.Point(110, 12)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Properties.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(150, 20)
        Me.txtTotalAmount.TabStop = False
        '
        'lblDiscountPerc
        '
        Me.lblDiscountPerc.Location = New System.Drawing.Point(12, 41)
        Me.lblDiscountPerc.Name = "lblDiscountPerc"
        Me.lblDiscountPerc.Size = New System.Drawing.Size(90, 13)
        Me.lblDiscountPerc.Text = "Discount %:"
        '
        'txtDiscountPerc
        '
        Me.txtDiscountPerc.Location = New System.Drawing.Point(110, 38)
        Me.txtDiscountPerc.Name = "txtDiscountPerc"
        Me.txtDiscountPerc.Size = New System.Drawing.Size(150, 20)
        Me.txtDiscountPerc.TabIndex = 0
        '
        'lblDiscountAmount
        '
        Me.lblDiscountAmount.Location = New System.Drawing.Point(12, 67)
        Me.lblDiscountAmount.Name = "lblDiscountAmount"
        Me.lblDiscountAmount.Size = New System.Drawing.Size(90, 13)
        Me.lblDiscountAmount.Text = "Discount:"
        '
        'txtDiscountAmount
        '
        Me.txtDiscountAmount.Location = New System.Drawing.Point(110, 64)
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.Size = New System.Drawing.Size(150, 20)
        Me.txtDiscountAmount.TabIndex = 1
        '
        'lblMaxDiscount
        '
        Me.lblMaxDiscount.Location = New System.Drawing.Point(110, 90)
        Me.lblMaxDiscount.Name = "lblMaxDiscount"
        Me.lblMaxDiscount.Size = New System.Drawing.Size(150, 13)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(104, 115)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(185, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DiscountFrm
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(274, 150)
        Me.Controls.Add(Me.lblTotalAmount)
        Me.Controls.Add(Me.txtTotalAmount)
        Me.Controls.Add(Me.lblDiscountPerc)
        Me.Controls.Add(Me.txtDiscountPerc)
        Me.Controls.Add(Me.lblDiscountAmount)
        Me.Controls.Add(Me.txtDiscountAmount)
        Me.Controls.Add(Me.lblMaxDiscount)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiscountFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Discount"
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscountPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscountAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTotalAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalAmount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblDiscountPerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiscountPerc As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblDiscountAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiscountAmount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblMaxDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
