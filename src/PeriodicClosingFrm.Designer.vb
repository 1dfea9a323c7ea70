<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodicClosingFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PeriodicClosingFrm))
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccount = New DevExpress.XtraEditors.LabelControl()
        Me.qbAccountNo = New LORSAZO.QBrowseFieldCtrl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFiscalYear = New DevExpress.XtraEditors.TextEdit()
        Me.txtFiscalPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtFiscalYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiscalPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(9, 81)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(55, 13)
        Me.lblFrom.TabIndex = 73
        Me.lblFrom.Text = "Fiscal Year:"
        '
        'lblAccount
        '
        Me.lblAccount.Location = New System.Drawing.Point(9, 132)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(80, 13)
        Me.lblAccount.TabIndex = 68
        Me.lblAccount.Text = "Closing Account:"
        '
        'qbAccountNo
        '
        Me.qbAccountNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbAccountNo.EditValue = -1
        Me.qbAccountNo.Location = New System.Drawing.Point(105, 130)
        Me.qbAccountNo.Name = "qbAccountNo"
        Me.qbAccountNo.QBEnabled = True
        Me.qbAccountNo.QBText = ""
        Me.qbAccountNo.QBType = LORSAZO.Model.Common.ListType.LedgerAccounts
        Me.qbAccountNo.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbAccountNo.Size = New System.Drawing.Size(243, 20)
        Me.qbAccountNo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 107)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl1.TabIndex = 73
        Me.LabelControl1.Text = "Fiscal Period:"
        '
        'txtFiscalYear
        '
        Me.txtFiscalYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFiscalYear.Location = New System.Drawing.Point(105, 78)
        Me.txtFiscalYear.Name = "txtFiscalYear"
        Me.txtFiscalYear.Size = New System.Drawing.Size(243, 20)
        Me.txtFiscalYear.TabIndex = 80
        '
        'txtFiscalPeriod
        '
        Me.txtFiscalPeriod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFiscalPeriod.Location = New System.Drawing.Point(105, 104)
        Me.txtFiscalPeriod.Name = "txtFiscalPeriod"
        Me.txtFiscalPeriod.Size = New System.Drawing.Size(243, 20)
        Me.txtFiscalPeriod.TabIndex = 80
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(7, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(334, 30)
        Me.LabelControl2.TabIndex = 82
        Me.LabelControl2.Text = "Closing a fiscal period is not reversable, and no more transactions can be posted" & _
    " to a closed period."
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(346, 61)
        Me.GroupControl1.TabIndex = 83
        Me.GroupControl1.Text = "Attention"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(269, 159)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 84
        Me.SimpleButton1.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(188, 159)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 84
        Me.btnOK.Text = "OK"
        '
        'PeriodicClosingFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 189)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.txtFiscalPeriod)
        Me.Controls.Add(Me.txtFiscalYear)
        Me.Controls.Add(Me.qbAccountNo)
        Me.Controls.Add(Me.lblAccount)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblFrom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PeriodicClosingFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fiscal Period Closing"
        CType(Me.txtFiscalYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiscalPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbAccountNo As QBrowseFieldCtrl
    Friend WithEvents lblAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFiscalYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFiscalPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
End Class
