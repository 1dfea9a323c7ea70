<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentStatusFrm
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
        Me.txtColor = New DevExpress.XtraEditors.ColorEdit()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.lblColor = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(361, 123)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtColor)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.lblColor)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(355, 95)
        Me.tabGeneral.Text = "General"
        '
        'txtColor
        '
        Me.txtColor.EditValue = System.Drawing.Color.Empty
        Me.txtColor.Location = New System.Drawing.Point(89, 38)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtColor.Size = New System.Drawing.Size(261, 20)
        Me.txtColor.TabIndex = 62
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(14, 69)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(44, 13)
        Me.lblSortNo.TabIndex = 61
        Me.lblSortNo.Text = "Sort No.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(89, 64)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(100, 20)
        Me.txtSortNo.TabIndex = 60
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(12, 41)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(29, 13)
        Me.lblColor.TabIndex = 59
        Me.lblColor.Text = "Color:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(89, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(261, 20)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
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
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(367, 186)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'AppointmentStatusFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 186)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentStatusFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appointment Status"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
End Class
