<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResumeDutyFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmployee = New DevExpress.XtraEditors.TextEdit()
        Me.btnSelectLeave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblToDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblResumeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpResumeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtEmployee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpResumeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(378, 221)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblEmployee)
        Me.tabGeneral.Controls.Add(Me.txtEmployee)
        Me.tabGeneral.Controls.Add(Me.btnSelectLeave)
        Me.tabGeneral.Controls.Add(Me.lblFromDate)
        Me.tabGeneral.Controls.Add(Me.dtpFrom)
        Me.tabGeneral.Controls.Add(Me.lblToDate)
        Me.tabGeneral.Controls.Add(Me.dtpTo)
        Me.tabGeneral.Controls.Add(Me.lblResumeDate)
        Me.tabGeneral.Controls.Add(Me.dtpResumeDate)
        Me.tabGeneral.Controls.Add(Me.lblNote)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(372, 193)
        Me.tabGeneral.Text = "General"
        '
        'lblEmployee
        '
        Me.lblEmployee.Location = New System.Drawing.Point(10, 14)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Text = "Employee:"
        '
        'txtEmployee
        '
        Me.txtEmployee.Location = New System.Drawing.Point(110, 10)
        Me.txtEmployee.Name = "txtEmployee"
        Me.txtEmployee.Properties.ReadOnly = True
        Me.txtEmployee.Size = New System.Drawing.Size(200, 20)
        Me.txtEmployee.TabIndex = 0
        '
        'btnSelectLeave
        '
        Me.btnSelectLeave.Location = New System.Drawing.Point(314, 9)
        Me.btnSelectLeave.Name = "btnSelectLeave"
        Me.btnSelectLeave.Size = New System.Drawing.Size(50, 22)
        Me.btnSelectLeave.TabIndex = 1
        Me.btnSelectLeave.Text = "..."
        '
        'lblFromDate
        '
        Me.lblFromDate.Location = New System.Drawing.Point(10, 40)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(110, 36)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.ReadOnly = True
        Me.dtpFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtpFrom.TabIndex = 2
        '
        'lblToDate
        '
        Me.lblToDate.Location = New System.Drawing.Point(10, 66)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Text = "To:"
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(110, 62)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.ReadOnly = True
        Me.dtpTo.Size = New System.Drawing.Size(100, 20)
        Me.dtpTo.TabIndex = 3
        '
        'lblResumeDate
        '
        Me.lblResumeDate.Location = New System.Drawing.Point(10, 92)
        Me.lblResumeDate.Name = "lblResumeDate"
        Me.lblResumeDate.Text = "Resume Date:"
        '
        'dtpResumeDate
        '
        Me.dtpResumeDate.EditValue = Nothing
        Me.dtpResumeDate.Location = New System.Drawing.Point(110, 88)
        Me.dtpResumeDate.Name = "dtpResumeDate"
        Me.dtpResumeDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpResumeDate.TabIndex = 4
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(10, 118)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note:"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(110, 114)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(254, 70)
        Me.txtNote.TabIndex = 5
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(388, 284)
        Me.DetailsBarCtl1.TabIndex = 6
        '
        'ResumeDutyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(388, 284)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ResumeDutyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resume Duty"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtEmployee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpResumeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmployee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSelectLeave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblToDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblResumeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpResumeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
End Class
