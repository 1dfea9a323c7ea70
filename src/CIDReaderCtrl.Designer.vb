<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CIDReaderCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CIDReaderCtrl))
        Me.ddlReaders = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.txtCivilIDNo = New DevExpress.XtraEditors.TextEdit
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit
        CType(Me.ddlReaders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCivilIDNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlReaders
        '
        Me.ddlReaders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlReaders.Location = New System.Drawing.Point(5, 5)
        Me.ddlReaders.Name = "ddlReaders"
        Me.ddlReaders.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlReaders.Size = New System.Drawing.Size(211, 20)
        Me.ddlReaders.TabIndex = 0
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'txtCivilIDNo
        '
        Me.txtCivilIDNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCivilIDNo.EditValue = "123456789012"
        Me.txtCivilIDNo.Location = New System.Drawing.Point(5, 31)
        Me.txtCivilIDNo.Name = "txtCivilIDNo"
        Me.txtCivilIDNo.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtCivilIDNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtCivilIDNo.Properties.Appearance.ForeColor = System.Drawing.Color.Lime
        Me.txtCivilIDNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCivilIDNo.Properties.Appearance.Options.UseFont = True
        Me.txtCivilIDNo.Properties.Appearance.Options.UseForeColor = True
        Me.txtCivilIDNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCivilIDNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCivilIDNo.Properties.ReadOnly = True
        Me.txtCivilIDNo.Size = New System.Drawing.Size(211, 26)
        Me.txtCivilIDNo.TabIndex = 1
        '
        'txtLog
        '
        Me.txtLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLog.Location = New System.Drawing.Point(5, 63)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(211, 181)
        Me.txtLog.TabIndex = 2
        '
        'CIDReaderCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.txtCivilIDNo)
        Me.Controls.Add(Me.ddlReaders)
        Me.Name = "CIDReaderCtrl"
        Me.Size = New System.Drawing.Size(222, 247)
        CType(Me.ddlReaders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCivilIDNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ddlReaders As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents txtCivilIDNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit

End Class
