<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViolationTypeFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViolationTypeFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.ddlImage = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.grpPenalties = New DevExpress.XtraEditors.GroupControl()
        Me.txtPenaltySortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grdPenalties = New DevExpress.XtraGrid.GridControl()
        Me.grdvPenalties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPenaltyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltPenaltyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAltPenaltyName = New DevExpress.XtraEditors.TextEdit()
        Me.txtPenaltyName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPenalties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPenalties.SuspendLayout()
        CType(Me.txtPenaltySortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPenalties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPenalties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltPenaltyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPenaltyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(620, 383)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl4)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.ddlImage)
        Me.tabGeneral.Controls.Add(Me.LabelControl13)
        Me.tabGeneral.Controls.Add(Me.txtAltName)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Controls.Add(Me.grpPenalties)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(614, 355)
        Me.tabGeneral.Text = "General"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(387, 65)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl4.TabIndex = 92
        Me.LabelControl4.Text = "Sort No.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(437, 62)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(52, 20)
        Me.txtSortNo.TabIndex = 91
        '
        'ddlImage
        '
        Me.ddlImage.Location = New System.Drawing.Point(552, 62)
        Me.ddlImage.Name = "ddlImage"
        Me.ddlImage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlImage.Size = New System.Drawing.Size(53, 20)
        Me.ddlImage.TabIndex = 89
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(512, 65)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl13.TabIndex = 90
        Me.LabelControl13.Text = "Image:"
        '
        'txtAltName
        '
        Me.txtAltName.EditValue = ""
        Me.txtAltName.Location = New System.Drawing.Point(78, 37)
        Me.txtAltName.Name = "txtAltName"
        Me.txtAltName.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAltName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAltName.Size = New System.Drawing.Size(527, 20)
        Me.txtAltName.TabIndex = 14
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 40)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 15
        Me.LabelControl3.Text = "Alt. Name:"
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(78, 63)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(61, 19)
        Me.chkIsActive.TabIndex = 13
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(78, 11)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(527, 20)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(13, 14)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
        '
        'grpPenalties
        '
        Me.grpPenalties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPenalties.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPenalties.AppearanceCaption.Options.UseFont = True
        Me.grpPenalties.Controls.Add(Me.txtPenaltySortNo)
        Me.grpPenalties.Controls.Add(Me.btnSave)
        Me.grpPenalties.Controls.Add(Me.grdPenalties)
        Me.grpPenalties.Controls.Add(Me.txtAltPenaltyName)
        Me.grpPenalties.Controls.Add(Me.txtPenaltyName)
        Me.grpPenalties.Location = New System.Drawing.Point(5, 89)
        Me.grpPenalties.Name = "grpPenalties"
        Me.grpPenalties.Size = New System.Drawing.Size(606, 263)
        Me.grpPenalties.TabIndex = 1
        Me.grpPenalties.Text = "Penalties"
        '
        'txtPenaltySortNo
        '
        Me.txtPenaltySortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPenaltySortNo.Location = New System.Drawing.Point(8, 23)
        Me.txtPenaltySortNo.Name = "txtPenaltySortNo"
        Me.txtPenaltySortNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!)
        Me.txtPenaltySortNo.Properties.Appearance.Options.UseFont = True
        Me.txtPenaltySortNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPenaltySortNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPenaltySortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPenaltySortNo.Size = New System.Drawing.Size(68, 42)
        Me.txtPenaltySortNo.TabIndex = 93
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(539, 23)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(61, 46)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "Save"
        '
        'grdPenalties
        '
        Me.grdPenalties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPenalties.Location = New System.Drawing.Point(6, 75)
        Me.grdPenalties.MainView = Me.grdvPenalties
        Me.grdPenalties.Name = "grdPenalties"
        Me.grdPenalties.Size = New System.Drawing.Size(594, 182)
        Me.grdPenalties.TabIndex = 17
        Me.grdPenalties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPenalties})
        '
        'grdvPenalties
        '
        Me.grdvPenalties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPenaltyName, Me.colAltPenaltyName, Me.colSortNo})
        Me.grdvPenalties.GridControl = Me.grdPenalties
        Me.grdvPenalties.Name = "grdvPenalties"
        Me.grdvPenalties.OptionsBehavior.Editable = False
        Me.grdvPenalties.OptionsView.ShowGroupPanel = False
        '
        'colPenaltyName
        '
        Me.colPenaltyName.Caption = "Description"
        Me.colPenaltyName.FieldName = "PenaltyName"
        Me.colPenaltyName.Name = "colPenaltyName"
        Me.colPenaltyName.Visible = True
        Me.colPenaltyName.VisibleIndex = 1
        Me.colPenaltyName.Width = 295
        '
        'colAltPenaltyName
        '
        Me.colAltPenaltyName.Caption = "Alt. Description"
        Me.colAltPenaltyName.FieldName = "AltPenaltyName"
        Me.colAltPenaltyName.Name = "colAltPenaltyName"
        Me.colAltPenaltyName.Visible = True
        Me.colAltPenaltyName.VisibleIndex = 2
        Me.colAltPenaltyName.Width = 241
        '
        'colSortNo
        '
        Me.colSortNo.Caption = "No."
        Me.colSortNo.FieldName = "SortNo"
        Me.colSortNo.Name = "colSortNo"
        Me.colSortNo.Visible = True
        Me.colSortNo.VisibleIndex = 0
        Me.colSortNo.Width = 40
        '
        'txtAltPenaltyName
        '
        Me.txtAltPenaltyName.EditValue = ""
        Me.txtAltPenaltyName.Location = New System.Drawing.Point(78, 45)
        Me.txtAltPenaltyName.Name = "txtAltPenaltyName"
        Me.txtAltPenaltyName.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAltPenaltyName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAltPenaltyName.Properties.NullValuePrompt = "Alt. Description"
        Me.txtAltPenaltyName.Size = New System.Drawing.Size(455, 20)
        Me.txtAltPenaltyName.TabIndex = 15
        Me.txtAltPenaltyName.Tag = "-1"
        '
        'txtPenaltyName
        '
        Me.txtPenaltyName.EditValue = ""
        Me.txtPenaltyName.Location = New System.Drawing.Point(78, 23)
        Me.txtPenaltyName.Name = "txtPenaltyName"
        Me.txtPenaltyName.Properties.NullText = "Description"
        Me.txtPenaltyName.Properties.NullValuePrompt = "Description"
        Me.txtPenaltyName.Size = New System.Drawing.Size(455, 20)
        Me.txtPenaltyName.TabIndex = 13
        Me.txtPenaltyName.Tag = "-1"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(630, 446)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ViolationTypeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 446)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ViolationTypeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Violation Types"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPenalties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPenalties.ResumeLayout(False)
        CType(Me.txtPenaltySortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPenalties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPenalties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltPenaltyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPenaltyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpPenalties As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAltPenaltyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPenaltyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdPenalties As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPenalties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPenaltyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAltPenaltyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAltName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ddlImage As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colSortNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtPenaltySortNo As DevExpress.XtraEditors.SpinEdit
End Class
