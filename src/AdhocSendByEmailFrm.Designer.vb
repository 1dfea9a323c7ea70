<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdhocSendByEmailFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdhocSendByEmailFrm))
        Me.txtRecepientName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.txtBCC = New DevExpress.XtraEditors.TextEdit()
        Me.txtCC = New DevExpress.XtraEditors.TextEdit()
        Me.txtTo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.lblBCC = New DevExpress.XtraEditors.LabelControl()
        Me.lblCC = New DevExpress.XtraEditors.LabelControl()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.btnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtHTMLCode = New DevExpress.XtraEditors.MemoEdit()
        Me.Err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.txtRecepientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabHTML.SuspendLayout()
        CType(Me.txtHTMLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRecepientName
        '
        Me.txtRecepientName.EditValue = ""
        Me.txtRecepientName.Location = New System.Drawing.Point(65, 16)
        Me.txtRecepientName.Name = "txtRecepientName"
        Me.txtRecepientName.Size = New System.Drawing.Size(264, 20)
        Me.txtRecepientName.TabIndex = 22
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 19)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl3.TabIndex = 32
        Me.LabelControl3.Text = "Recepient:"
        '
        'txtSubject
        '
        Me.txtSubject.EditValue = ""
        Me.txtSubject.Location = New System.Drawing.Point(65, 120)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(264, 20)
        Me.txtSubject.TabIndex = 26
        '
        'txtBCC
        '
        Me.txtBCC.Location = New System.Drawing.Point(65, 94)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.Size = New System.Drawing.Size(264, 20)
        Me.txtBCC.TabIndex = 25
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(65, 68)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(264, 20)
        Me.txtCC.TabIndex = 24
        '
        'txtTo
        '
        Me.txtTo.EditValue = ""
        Me.txtTo.Location = New System.Drawing.Point(65, 42)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(264, 20)
        Me.txtTo.TabIndex = 23
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(7, 123)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(40, 13)
        Me.lblSubject.TabIndex = 27
        Me.lblSubject.Text = "Subject:"
        '
        'lblBCC
        '
        Me.lblBCC.Location = New System.Drawing.Point(7, 97)
        Me.lblBCC.Name = "lblBCC"
        Me.lblBCC.Size = New System.Drawing.Size(24, 13)
        Me.lblBCC.TabIndex = 29
        Me.lblBCC.Text = "BCC:"
        '
        'lblCC
        '
        Me.lblCC.Location = New System.Drawing.Point(7, 71)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(18, 13)
        Me.lblCC.TabIndex = 30
        Me.lblCC.Text = "CC:"
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(7, 45)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 31
        Me.lblTo.Text = "To:"
        '
        'btnSend
        '
        Me.btnSend.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSend.ImageOptions.SvgImage = CType(resources.GetObject("btnSend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSend.Location = New System.Drawing.Point(65, 146)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(264, 56)
        Me.btnSend.TabIndex = 28
        Me.btnSend.Text = "Send"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(341, 235)
        Me.XtraTabControl1.TabIndex = 33
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabHTML})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtRecepientName)
        Me.tabGeneral.Controls.Add(Me.btnSend)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.lblTo)
        Me.tabGeneral.Controls.Add(Me.txtSubject)
        Me.tabGeneral.Controls.Add(Me.lblCC)
        Me.tabGeneral.Controls.Add(Me.txtBCC)
        Me.tabGeneral.Controls.Add(Me.lblBCC)
        Me.tabGeneral.Controls.Add(Me.txtCC)
        Me.tabGeneral.Controls.Add(Me.lblSubject)
        Me.tabGeneral.Controls.Add(Me.txtTo)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(335, 207)
        Me.tabGeneral.Text = "General"
        '
        'tabHTML
        '
        Me.tabHTML.Controls.Add(Me.txtHTMLCode)
        Me.tabHTML.Name = "tabHTML"
        Me.tabHTML.Size = New System.Drawing.Size(335, 207)
        Me.tabHTML.Text = "HTML Code"
        '
        'txtHTMLCode
        '
        Me.txtHTMLCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHTMLCode.Location = New System.Drawing.Point(3, 3)
        Me.txtHTMLCode.Name = "txtHTMLCode"
        Me.txtHTMLCode.Size = New System.Drawing.Size(329, 201)
        Me.txtHTMLCode.TabIndex = 0
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'AdhocSendByEmailFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 245)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "AdhocSendByEmailFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send By Email"
        CType(Me.txtRecepientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabHTML.ResumeLayout(False)
        CType(Me.txtHTMLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtRecepientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBCC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtHTMLCode As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
