<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFrm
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
        Me.btnCol5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCol2 = New DevExpress.XtraEditors.SimpleButton()
        Me.colIcon = New DevExpress.XtraEditors.ColorEdit()
        Me.btnCol1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SvgCtl1 = New LORSAZO.SVGCtl()
        Me.chkHasQuickSearch = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHasAddNew = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFormCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFormName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblModule = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormCode = New DevExpress.XtraEditors.TextEdit()
        Me.ddlModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.trkSize = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.tabAccess = New DevExpress.XtraTab.XtraTabPage()
        Me.AccessCtl1 = New LORSAZO.AccessCtl()
        Me.tabDescription = New DevExpress.XtraTab.XtraTabPage()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.btnChangeColor = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.colIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHasQuickSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHasAddNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAccess.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(365, 357)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabAccess, Me.tabDescription})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnCol5)
        Me.tabGeneral.Controls.Add(Me.btnCol4)
        Me.tabGeneral.Controls.Add(Me.btnCol3)
        Me.tabGeneral.Controls.Add(Me.btnCol2)
        Me.tabGeneral.Controls.Add(Me.colIcon)
        Me.tabGeneral.Controls.Add(Me.btnCol1)
        Me.tabGeneral.Controls.Add(Me.SvgCtl1)
        Me.tabGeneral.Controls.Add(Me.chkHasQuickSearch)
        Me.tabGeneral.Controls.Add(Me.chkHasAddNew)
        Me.tabGeneral.Controls.Add(Me.lblFormCode)
        Me.tabGeneral.Controls.Add(Me.lblFormName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblModule)
        Me.tabGeneral.Controls.Add(Me.txtFormCode)
        Me.tabGeneral.Controls.Add(Me.ddlModule)
        Me.tabGeneral.Controls.Add(Me.trkSize)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(359, 329)
        Me.tabGeneral.Text = "General"
        '
        'btnCol5
        '
        Me.btnCol5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btnCol5.Appearance.Options.UseBackColor = True
        Me.btnCol5.Location = New System.Drawing.Point(236, 278)
        Me.btnCol5.Name = "btnCol5"
        Me.btnCol5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol5.Size = New System.Drawing.Size(19, 16)
        Me.btnCol5.TabIndex = 25
        '
        'btnCol4
        '
        Me.btnCol4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCol4.Appearance.Options.UseBackColor = True
        Me.btnCol4.Location = New System.Drawing.Point(210, 278)
        Me.btnCol4.Name = "btnCol4"
        Me.btnCol4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol4.Size = New System.Drawing.Size(19, 16)
        Me.btnCol4.TabIndex = 24
        '
        'btnCol3
        '
        Me.btnCol3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.btnCol3.Appearance.Options.UseBackColor = True
        Me.btnCol3.Location = New System.Drawing.Point(184, 278)
        Me.btnCol3.Name = "btnCol3"
        Me.btnCol3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol3.Size = New System.Drawing.Size(19, 16)
        Me.btnCol3.TabIndex = 23
        '
        'btnCol2
        '
        Me.btnCol2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.btnCol2.Appearance.Options.UseBackColor = True
        Me.btnCol2.Location = New System.Drawing.Point(158, 278)
        Me.btnCol2.Name = "btnCol2"
        Me.btnCol2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol2.Size = New System.Drawing.Size(19, 16)
        Me.btnCol2.TabIndex = 22
        '
        'colIcon
        '
        Me.colIcon.EditValue = System.Drawing.Color.Empty
        Me.colIcon.Location = New System.Drawing.Point(289, 274)
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colIcon.Size = New System.Drawing.Size(65, 20)
        Me.colIcon.TabIndex = 21
        '
        'btnCol1
        '
        Me.btnCol1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnCol1.Appearance.Options.UseBackColor = True
        Me.btnCol1.Location = New System.Drawing.Point(132, 278)
        Me.btnCol1.Name = "btnCol1"
        Me.btnCol1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCol1.Size = New System.Drawing.Size(19, 16)
        Me.btnCol1.TabIndex = 20
        '
        'SvgCtl1
        '
        Me.SvgCtl1.EnablePreview = True
        Me.SvgCtl1.Location = New System.Drawing.Point(132, 140)
        Me.SvgCtl1.Name = "SvgCtl1"
        Me.SvgCtl1.Size = New System.Drawing.Size(222, 132)
        Me.SvgCtl1.SVGImage = Nothing
        Me.SvgCtl1.SVGImageSize = 64
        Me.SvgCtl1.TabIndex = 18
        '
        'chkHasQuickSearch
        '
        Me.chkHasQuickSearch.Location = New System.Drawing.Point(132, 115)
        Me.chkHasQuickSearch.Name = "chkHasQuickSearch"
        Me.chkHasQuickSearch.Properties.Caption = "Allowed in ""Quick Search"""
        Me.chkHasQuickSearch.Size = New System.Drawing.Size(158, 19)
        Me.chkHasQuickSearch.TabIndex = 5
        '
        'chkHasAddNew
        '
        Me.chkHasAddNew.Location = New System.Drawing.Point(132, 90)
        Me.chkHasAddNew.Name = "chkHasAddNew"
        Me.chkHasAddNew.Properties.Caption = "Allowed in ""Add New"""
        Me.chkHasAddNew.Size = New System.Drawing.Size(158, 19)
        Me.chkHasAddNew.TabIndex = 4
        '
        'lblFormCode
        '
        Me.lblFormCode.Location = New System.Drawing.Point(7, 41)
        Me.lblFormCode.Name = "lblFormCode"
        Me.lblFormCode.Size = New System.Drawing.Size(56, 13)
        Me.lblFormCode.TabIndex = 11
        Me.lblFormCode.Text = "Form Code:"
        '
        'lblFormName
        '
        Me.lblFormName.Location = New System.Drawing.Point(7, 67)
        Me.lblFormName.Name = "lblFormName"
        Me.lblFormName.Size = New System.Drawing.Size(95, 13)
        Me.lblFormName.TabIndex = 5
        Me.lblFormName.Text = "Form Name (Plural):"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(132, 64)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(222, 20)
        Me.txtName.TabIndex = 2
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(7, 15)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(38, 13)
        Me.lblModule.TabIndex = 13
        Me.lblModule.Text = "Module:"
        '
        'txtFormCode
        '
        Me.txtFormCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFormCode.Location = New System.Drawing.Point(132, 38)
        Me.txtFormCode.Name = "txtFormCode"
        Me.txtFormCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormCode.Size = New System.Drawing.Size(222, 20)
        Me.txtFormCode.TabIndex = 1
        '
        'ddlModule
        '
        Me.ddlModule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlModule.Location = New System.Drawing.Point(132, 12)
        Me.ddlModule.Name = "ddlModule"
        Me.ddlModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlModule.Properties.NullText = ""
        Me.ddlModule.Properties.ShowHeader = False
        Me.ddlModule.Size = New System.Drawing.Size(222, 20)
        Me.ddlModule.TabIndex = 0
        '
        'trkSize
        '
        Me.trkSize.EditValue = 32
        Me.trkSize.Location = New System.Drawing.Point(132, 304)
        Me.trkSize.Name = "trkSize"
        Me.trkSize.Properties.Maximum = 100
        Me.trkSize.Properties.Minimum = 16
        Me.trkSize.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.trkSize.Properties.ShowValueToolTip = True
        Me.trkSize.Size = New System.Drawing.Size(222, 23)
        Me.trkSize.TabIndex = 19
        Me.trkSize.Value = 32
        '
        'tabAccess
        '
        Me.tabAccess.Controls.Add(Me.AccessCtl1)
        Me.tabAccess.Name = "tabAccess"
        Me.tabAccess.Size = New System.Drawing.Size(359, 329)
        Me.tabAccess.Text = "Security"
        '
        'AccessCtl1
        '
        Me.AccessCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccessCtl1.Location = New System.Drawing.Point(0, 0)
        Me.AccessCtl1.Name = "AccessCtl1"
        Me.AccessCtl1.RefId = -1
        Me.AccessCtl1.RefName = "utForm"
        Me.AccessCtl1.SelectionType = LORSAZO.AccessCtl.SelectType.RadioButtons
        Me.AccessCtl1.Size = New System.Drawing.Size(359, 329)
        Me.AccessCtl1.TabIndex = 0
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(359, 329)
        Me.tabDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(5, 5)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(349, 319)
        Me.txtDescription.TabIndex = 0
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(372, 420)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'btnChangeColor
        '
        Me.btnChangeColor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnChangeColor.Appearance.Options.UseBackColor = True
        Me.btnChangeColor.Location = New System.Drawing.Point(132, 278)
        Me.btnChangeColor.Name = "btnChangeColor"
        Me.btnChangeColor.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnChangeColor.Size = New System.Drawing.Size(15, 16)
        Me.btnChangeColor.TabIndex = 20
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.Location = New System.Drawing.Point(174, 278)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton2.Size = New System.Drawing.Size(15, 16)
        Me.SimpleButton2.TabIndex = 23
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton3.Appearance.Options.UseBackColor = True
        Me.SimpleButton3.Location = New System.Drawing.Point(195, 278)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton3.Size = New System.Drawing.Size(15, 16)
        Me.SimpleButton3.TabIndex = 24
        '
        'FormFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 420)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Text"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.colIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHasQuickSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHasAddNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAccess.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFormName As DevExpress.XtraEditors.LabelControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtFormCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFormCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblModule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents tabAccess As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccessCtl1 As LORSAZO.AccessCtl
    Friend WithEvents chkHasAddNew As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHasQuickSearch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabDescription As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SvgCtl1 As LORSAZO.SVGCtl
    Friend WithEvents trkSize As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents colIcon As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnCol5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCol1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChangeColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
End Class
