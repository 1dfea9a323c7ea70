<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OpportunityCompetitorFrm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblCompetitor = New DevExpress.XtraEditors.LabelControl()
        Me.grpStrengths = New DevExpress.XtraEditors.GroupControl()
        Me.txtStrengths = New DevExpress.XtraEditors.MemoEdit()
        Me.grpWeaknesses = New DevExpress.XtraEditors.GroupControl()
        Me.txtWeaknesses = New DevExpress.XtraEditors.MemoEdit()
        Me.qbCompetitor = New QBrowseFieldCtrl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.grpStrengths, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStrengths.SuspendLayout()
        CType(Me.txtStrengths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpWeaknesses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWeaknesses.SuspendLayout()
        CType(Me.txtWeaknesses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCompetitor
        '
        Me.lblCompetitor.Location = New System.Drawing.Point(12, 19)
        Me.lblCompetitor.Name = "lblCompetitor"
        Me.lblCompetitor.Size = New System.Drawing.Size(57, 13)
        Me.lblCompetitor.TabIndex = 0
        Me.lblCompetitor.Text = "Competitor:"
        '
        'grpStrengths
        '
        Me.grpStrengths.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpStrengths.AppearanceCaption.Options.UseFont = True
        Me.grpStrengths.Controls.Add(Me.txtStrengths)
        Me.grpStrengths.Location = New System.Drawing.Point(6, 44)
        Me.grpStrengths.Name = "grpStrengths"
        Me.grpStrengths.Size = New System.Drawing.Size(459, 136)
        Me.grpStrengths.TabIndex = 1
        Me.grpStrengths.Text = "Strengths"
        '
        'txtStrengths
        '
        Me.txtStrengths.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStrengths.Location = New System.Drawing.Point(2, 20)
        Me.txtStrengths.Name = "txtStrengths"
        Me.txtStrengths.Size = New System.Drawing.Size(455, 114)
        Me.txtStrengths.TabIndex = 0
        '
        'grpWeaknesses
        '
        Me.grpWeaknesses.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpWeaknesses.AppearanceCaption.Options.UseFont = True
        Me.grpWeaknesses.Controls.Add(Me.txtWeaknesses)
        Me.grpWeaknesses.Location = New System.Drawing.Point(4, 185)
        Me.grpWeaknesses.Name = "grpWeaknesses"
        Me.grpWeaknesses.Size = New System.Drawing.Size(459, 136)
        Me.grpWeaknesses.TabIndex = 2
        Me.grpWeaknesses.Text = "Weaknesses"
        '
        'txtWeaknesses
        '
        Me.txtWeaknesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWeaknesses.Location = New System.Drawing.Point(2, 20)
        Me.txtWeaknesses.Name = "txtWeaknesses"
        Me.txtWeaknesses.Size = New System.Drawing.Size(455, 114)
        Me.txtWeaknesses.TabIndex = 0
        '
        'qbCompetitor
        '
        Me.qbCompetitor.EditValue = -1
        Me.qbCompetitor.Location = New System.Drawing.Point(86, 16)
        Me.qbCompetitor.Name = "qbCompetitor"
        Me.qbCompetitor.QBActiveOnly = True
        Me.qbCompetitor.QBEnabled = True
        Me.qbCompetitor.QBParam1 = -1
        Me.qbCompetitor.QBParam2 = -1
        Me.qbCompetitor.QBText = ""
        Me.qbCompetitor.QBType = LORSAZO.Model.Common.ListType.CompetitorList
        Me.qbCompetitor.QBView = QuickBrowseView.ListView
        Me.qbCompetitor.Size = New System.Drawing.Size(377, 20)
        Me.qbCompetitor.TabIndex = 0
        Me.qbCompetitor.TextFontSize = 8.25!
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(308, 327)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(389, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'OpportunityCompetitorFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(469, 356)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.qbCompetitor)
        Me.Controls.Add(Me.grpWeaknesses)
        Me.Controls.Add(Me.grpStrengths)
        Me.Controls.Add(Me.lblCompetitor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpportunityCompetitorFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Competitor Analysis"
        CType(Me.grpStrengths, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStrengths.ResumeLayout(False)
        CType(Me.txtStrengths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpWeaknesses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWeaknesses.ResumeLayout(False)
        CType(Me.txtWeaknesses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCompetitor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpStrengths As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtStrengths As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grpWeaknesses As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtWeaknesses As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents qbCompetitor As QBrowseFieldCtrl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
