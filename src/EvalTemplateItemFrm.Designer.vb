<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvalTemplateItemFrm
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
        Me.chkIsEditable = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGroupName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltItemTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtItemName = New DevExpress.XtraEditors.MemoEdit()
        Me.txtGroupWeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltItemName = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.txtItemWeight = New DevExpress.XtraEditors.SpinEdit()
        Me.txtItemTitle = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.chkIsEditable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltItemTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltItemName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkIsEditable
        '
        Me.chkIsEditable.EditValue = True
        Me.chkIsEditable.Location = New System.Drawing.Point(83, 238)
        Me.chkIsEditable.Name = "chkIsEditable"
        Me.chkIsEditable.Properties.Caption = "Objective"
        Me.chkIsEditable.Size = New System.Drawing.Size(90, 19)
        Me.chkIsEditable.TabIndex = 6
        '
        'txtGroupName
        '
        Me.txtGroupName.Location = New System.Drawing.Point(83, 11)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Properties.NullValuePrompt = "Group"
        Me.txtGroupName.Size = New System.Drawing.Size(374, 20)
        Me.txtGroupName.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 14)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 29
        Me.LabelControl4.Text = "Group:"
        '
        'txtAltItemTitle
        '
        Me.txtAltItemTitle.Location = New System.Drawing.Point(83, 125)
        Me.txtAltItemTitle.Name = "txtAltItemTitle"
        Me.txtAltItemTitle.Properties.NullValuePrompt = "Alt Title"
        Me.txtAltItemTitle.Size = New System.Drawing.Size(374, 20)
        Me.txtAltItemTitle.TabIndex = 3
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(83, 63)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Properties.NullValuePrompt = "Topic"
        Me.txtItemName.Size = New System.Drawing.Size(374, 52)
        Me.txtItemName.TabIndex = 2
        Me.txtItemName.Tag = "-1"
        '
        'txtGroupWeight
        '
        Me.txtGroupWeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGroupWeight.Location = New System.Drawing.Point(395, 237)
        Me.txtGroupWeight.Name = "txtGroupWeight"
        Me.txtGroupWeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGroupWeight.Size = New System.Drawing.Size(62, 20)
        Me.txtGroupWeight.TabIndex = 8
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(11, 213)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "S.N.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(83, 210)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(62, 20)
        Me.txtSortNo.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(315, 214)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "Item Weight:"
        '
        'txtAltItemName
        '
        Me.txtAltItemName.Location = New System.Drawing.Point(83, 152)
        Me.txtAltItemName.Name = "txtAltItemName"
        Me.txtAltItemName.Properties.NullValuePrompt = "Alt. Topic"
        Me.txtAltItemName.Size = New System.Drawing.Size(374, 52)
        Me.txtAltItemName.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(315, 240)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = "Group Weight:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(373, 303)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(99, 25)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'txtItemWeight
        '
        Me.txtItemWeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtItemWeight.Location = New System.Drawing.Point(395, 211)
        Me.txtItemWeight.Name = "txtItemWeight"
        Me.txtItemWeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtItemWeight.Size = New System.Drawing.Size(62, 20)
        Me.txtItemWeight.TabIndex = 7
        '
        'txtItemTitle
        '
        Me.txtItemTitle.Location = New System.Drawing.Point(83, 37)
        Me.txtItemTitle.Name = "txtItemTitle"
        Me.txtItemTitle.Properties.NullValuePrompt = "Title"
        Me.txtItemTitle.Size = New System.Drawing.Size(374, 20)
        Me.txtItemTitle.TabIndex = 1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(472, 292)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.chkIsEditable)
        Me.XtraTabPage1.Controls.Add(Me.txtGroupName)
        Me.XtraTabPage1.Controls.Add(Me.txtAltItemTitle)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.txtItemName)
        Me.XtraTabPage1.Controls.Add(Me.txtItemTitle)
        Me.XtraTabPage1.Controls.Add(Me.txtGroupWeight)
        Me.XtraTabPage1.Controls.Add(Me.txtItemWeight)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.txtSortNo)
        Me.XtraTabPage1.Controls.Add(Me.txtAltItemName)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(466, 264)
        Me.XtraTabPage1.Text = "General"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "Title:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(11, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 34
        Me.LabelControl6.Text = "Description:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 157)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 36
        Me.LabelControl7.Text = "Description:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(11, 132)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 35
        Me.LabelControl8.Text = "Title:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCancel.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCancel.Location = New System.Drawing.Point(268, 303)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'EvalTemplateItemFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 337)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvalTemplateItemFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eval. Template Item"
        CType(Me.chkIsEditable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltItemTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltItemName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkIsEditable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltItemTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtItemName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtGroupWeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltItemName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtItemWeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtItemTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
