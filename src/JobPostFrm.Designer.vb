<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobPostFrm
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
        Me.components = New System.ComponentModel.Container
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.lnkJobPostApply = New DevExpress.XtraEditors.HyperlinkLabelControl
        Me.lnkAllJobPosts = New DevExpress.XtraEditors.HyperlinkLabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl
        Me.tabEnglish = New DevExpress.XtraTab.XtraTabPage
        Me.txtDescription = New LORSAZO.RichEditCtrl
        Me.txtJobPostTitle = New DevExpress.XtraEditors.TextEdit
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.tabArabic = New DevExpress.XtraTab.XtraTabPage
        Me.txtAltJobPostTitle = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtGUID = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl
        Me.txtAltDescription = New LORSAZO.RichEditCtrl
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabEnglish.SuspendLayout()
        CType(Me.txtJobPostTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabArabic.SuspendLayout()
        CType(Me.txtAltJobPostTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(914, 573)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lnkJobPostApply)
        Me.tabGeneral.Controls.Add(Me.lnkAllJobPosts)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.dtpTo)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.dtpFrom)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.XtraTabControl2)
        Me.tabGeneral.Controls.Add(Me.txtGUID)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(908, 545)
        Me.tabGeneral.Text = "General"
        '
        'lnkJobPostApply
        '
        Me.lnkJobPostApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkJobPostApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkJobPostApply.Location = New System.Drawing.Point(739, 14)
        Me.lnkJobPostApply.Name = "lnkJobPostApply"
        Me.lnkJobPostApply.Size = New System.Drawing.Size(79, 13)
        Me.lnkJobPostApply.TabIndex = 39
        Me.lnkJobPostApply.Text = "Application Form"
        '
        'lnkAllJobPosts
        '
        Me.lnkAllJobPosts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkAllJobPosts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAllJobPosts.Location = New System.Drawing.Point(840, 14)
        Me.lnkAllJobPosts.Name = "lnkAllJobPosts"
        Me.lnkAllJobPosts.Size = New System.Drawing.Size(60, 13)
        Me.lnkAllJobPosts.TabIndex = 38
        Me.lnkAllJobPosts.Text = "All Job Posts"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(245, 42)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl3.TabIndex = 37
        Me.LabelControl3.Text = "To:"
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(277, 38)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(134, 20)
        Me.dtpTo.TabIndex = 36
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 42)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 35
        Me.LabelControl2.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(98, 38)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(134, 20)
        Me.dtpFrom.TabIndex = 34
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(421, 39)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 33
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.Location = New System.Drawing.Point(5, 64)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabEnglish
        Me.XtraTabControl2.Size = New System.Drawing.Size(900, 478)
        Me.XtraTabControl2.TabIndex = 32
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabEnglish, Me.tabArabic})
        '
        'tabEnglish
        '
        Me.tabEnglish.Controls.Add(Me.txtDescription)
        Me.tabEnglish.Controls.Add(Me.txtJobPostTitle)
        Me.tabEnglish.Controls.Add(Me.lblTitle)
        Me.tabEnglish.Name = "tabEnglish"
        Me.tabEnglish.Size = New System.Drawing.Size(894, 450)
        Me.tabEnglish.Text = "English"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(5, 32)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(884, 413)
        Me.txtDescription.TabIndex = 28
        '
        'txtJobPostTitle
        '
        Me.txtJobPostTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJobPostTitle.Location = New System.Drawing.Point(91, 6)
        Me.txtJobPostTitle.Name = "txtJobPostTitle"
        Me.txtJobPostTitle.Size = New System.Drawing.Size(797, 20)
        Me.txtJobPostTitle.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(10, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(24, 13)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "Title:"
        '
        'tabArabic
        '
        Me.tabArabic.Controls.Add(Me.txtAltDescription)
        Me.tabArabic.Controls.Add(Me.txtAltJobPostTitle)
        Me.tabArabic.Controls.Add(Me.LabelControl4)
        Me.tabArabic.Name = "tabArabic"
        Me.tabArabic.Size = New System.Drawing.Size(894, 450)
        Me.tabArabic.Text = "Arabic"
        '
        'txtAltJobPostTitle
        '
        Me.txtAltJobPostTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltJobPostTitle.Location = New System.Drawing.Point(91, 6)
        Me.txtAltJobPostTitle.Name = "txtAltJobPostTitle"
        Me.txtAltJobPostTitle.Size = New System.Drawing.Size(797, 20)
        Me.txtAltJobPostTitle.TabIndex = 29
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl4.TabIndex = 30
        Me.LabelControl4.Text = "Title:"
        '
        'txtGUID
        '
        Me.txtGUID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGUID.Location = New System.Drawing.Point(98, 11)
        Me.txtGUID.Name = "txtGUID"
        Me.txtGUID.Properties.ReadOnly = True
        Me.txtGUID.Size = New System.Drawing.Size(313, 20)
        Me.txtGUID.TabIndex = 30
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl1.TabIndex = 31
        Me.LabelControl1.Text = "GUID:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(924, 636)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'txtAltDescription
        '
        Me.txtAltDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltDescription.Location = New System.Drawing.Point(5, 32)
        Me.txtAltDescription.Name = "txtAltDescription"
        Me.txtAltDescription.Size = New System.Drawing.Size(884, 413)
        Me.txtAltDescription.TabIndex = 31
        '
        'JobPostFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 636)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobPostFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job Post"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabEnglish.ResumeLayout(False)
        Me.tabEnglish.PerformLayout()
        CType(Me.txtJobPostTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabArabic.ResumeLayout(False)
        Me.tabArabic.PerformLayout()
        CType(Me.txtAltJobPostTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJobPostTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabEnglish As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabArabic As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtAltJobPostTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGUID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkAllJobPosts As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents lnkJobPostApply As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents txtDescription As RichEditCtrl
    Friend WithEvents txtAltDescription As RichEditCtrl
End Class
