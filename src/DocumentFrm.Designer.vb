<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentFrm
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
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentFrm))
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.ddlDocType = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDocNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileSize = New DevExpress.XtraEditors.CalcEdit()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblExpiryDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtFileName = New DevExpress.XtraEditors.ButtonEdit()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDocName = New DevExpress.XtraEditors.TextEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblTags = New DevExpress.XtraEditors.LabelControl()
        Me.lblDocName = New DevExpress.XtraEditors.LabelControl()
        Me.txtTags = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTags.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(6, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(433, 350)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.ddlDocType)
        Me.tabGeneral.Controls.Add(Me.LabelControl15)
        Me.tabGeneral.Controls.Add(Me.txtDocNo)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtFileSize)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Controls.Add(Me.lblExpiryDate)
        Me.tabGeneral.Controls.Add(Me.txtFileName)
        Me.tabGeneral.Controls.Add(Me.dtpIssueDate)
        Me.tabGeneral.Controls.Add(Me.lblIssueDate)
        Me.tabGeneral.Controls.Add(Me.dtpExpiryDate)
        Me.tabGeneral.Controls.Add(Me.txtDocName)
        Me.tabGeneral.Controls.Add(Me.lblNote)
        Me.tabGeneral.Controls.Add(Me.lblTags)
        Me.tabGeneral.Controls.Add(Me.lblDocName)
        Me.tabGeneral.Controls.Add(Me.txtTags)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(427, 322)
        Me.tabGeneral.Text = "General"
        '
        'ddlDocType
        '
        Me.ddlDocType.Location = New System.Drawing.Point(85, 8)
        Me.ddlDocType.Name = "ddlDocType"
        Me.ddlDocType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlDocType.Properties.NullText = ""
        Me.ddlDocType.Properties.ShowHeader = False
        Me.ddlDocType.Size = New System.Drawing.Size(330, 20)
        Me.ddlDocType.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(6, 11)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl15.TabIndex = 40
        Me.LabelControl15.Text = "Doc. Type:"
        '
        'txtDocNo
        '
        Me.txtDocNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocNo.Location = New System.Drawing.Point(85, 34)
        Me.txtDocNo.Name = "txtDocNo"
        Me.txtDocNo.Size = New System.Drawing.Size(330, 20)
        Me.txtDocNo.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 37)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 34
        Me.LabelControl2.Text = "Doc. #:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(398, 127)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl1.TabIndex = 32
        Me.LabelControl1.Text = "KB"
        '
        'txtFileSize
        '
        Me.txtFileSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileSize.Location = New System.Drawing.Point(312, 124)
        Me.txtFileSize.Name = "txtFileSize"
        Me.txtFileSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFileSize.Properties.ReadOnly = True
        Me.txtFileSize.Size = New System.Drawing.Size(82, 20)
        Me.txtFileSize.TabIndex = 31
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(85, 203)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(330, 114)
        Me.txtNote.TabIndex = 7
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Location = New System.Drawing.Point(225, 63)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(60, 13)
        Me.lblExpiryDate.TabIndex = 21
        Me.lblExpiryDate.Text = "Expiry Date:"
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.Location = New System.Drawing.Point(85, 123)
        Me.txtFileName.Name = "txtFileName"
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtFileName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", 1, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", 2, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtFileName.Properties.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(221, 22)
        Me.txtFileName.TabIndex = 4
        '
        'dtpIssueDate
        '
        Me.dtpIssueDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpIssueDate.EditValue = Nothing
        Me.dtpIssueDate.Location = New System.Drawing.Point(85, 60)
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.dtpIssueDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpIssueDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dtpIssueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIssueDate.Size = New System.Drawing.Size(124, 20)
        Me.dtpIssueDate.TabIndex = 2
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Location = New System.Drawing.Point(6, 63)
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Size = New System.Drawing.Size(56, 13)
        Me.lblIssueDate.TabIndex = 20
        Me.lblIssueDate.Text = "Issue Date:"
        '
        'dtpExpiryDate
        '
        Me.dtpExpiryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpExpiryDate.EditValue = Nothing
        Me.dtpExpiryDate.Location = New System.Drawing.Point(291, 60)
        Me.dtpExpiryDate.Name = "dtpExpiryDate"
        Me.dtpExpiryDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpExpiryDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dtpExpiryDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Size = New System.Drawing.Size(124, 20)
        Me.dtpExpiryDate.TabIndex = 3
        '
        'txtDocName
        '
        Me.txtDocName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocName.Location = New System.Drawing.Point(85, 151)
        Me.txtDocName.Name = "txtDocName"
        Me.txtDocName.Size = New System.Drawing.Size(330, 20)
        Me.txtDocName.TabIndex = 5
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(6, 204)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(27, 13)
        Me.lblNote.TabIndex = 29
        Me.lblNote.Text = "Note:"
        '
        'lblTags
        '
        Me.lblTags.Location = New System.Drawing.Point(6, 180)
        Me.lblTags.Name = "lblTags"
        Me.lblTags.Size = New System.Drawing.Size(27, 13)
        Me.lblTags.TabIndex = 27
        Me.lblTags.Text = "Tags:"
        '
        'lblDocName
        '
        Me.lblDocName.Location = New System.Drawing.Point(6, 154)
        Me.lblDocName.Name = "lblDocName"
        Me.lblDocName.Size = New System.Drawing.Size(56, 13)
        Me.lblDocName.TabIndex = 18
        Me.lblDocName.Text = "Doc. Name:"
        '
        'txtTags
        '
        Me.txtTags.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTags.Location = New System.Drawing.Point(85, 177)
        Me.txtTags.Name = "txtTags"
        Me.txtTags.Size = New System.Drawing.Size(330, 20)
        Me.txtTags.TabIndex = 6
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(439, 413)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'DocumentFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 413)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocumentFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.ddlDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTags.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtDocName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDocName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblExpiryDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTags As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTags As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtFileName As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtFileSize As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDocNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlDocType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
End Class
