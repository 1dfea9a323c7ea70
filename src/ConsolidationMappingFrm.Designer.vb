<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsolidationMappingFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsolidationMappingFrm))
        Me.trvMaster = New DevExpress.XtraTreeList.TreeList()
        Me.colMasterAccountName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConsolidationCOA = New DevExpress.XtraEditors.SimpleButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.qbSecondaryCompany = New LORSAZO.QBrowseFieldCtrl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.trvSecondary = New DevExpress.XtraTreeList.TreeList()
        Me.colSecondaryAccountName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.trvMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.trvSecondary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trvMaster
        '
        Me.trvMaster.AllowDrop = True
        Me.trvMaster.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvMaster.Appearance.FocusedCell.Options.UseBackColor = True
        Me.trvMaster.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colMasterAccountName})
        Me.trvMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvMaster.Location = New System.Drawing.Point(3, 33)
        Me.trvMaster.Name = "trvMaster"
        Me.trvMaster.OptionsBehavior.AutoChangeParent = False
        Me.trvMaster.OptionsBehavior.Editable = False
        Me.trvMaster.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
        Me.trvMaster.OptionsFind.AlwaysVisible = True
        Me.trvMaster.OptionsView.ShowHorzLines = False
        Me.trvMaster.OptionsView.ShowIndicator = False
        Me.trvMaster.OptionsView.ShowVertLines = False
        Me.trvMaster.SelectImageList = Me.ImageCollection1
        Me.trvMaster.Size = New System.Drawing.Size(530, 434)
        Me.trvMaster.TabIndex = 5
        '
        'colMasterAccountName
        '
        Me.colMasterAccountName.Caption = "Account Name"
        Me.colMasterAccountName.FieldName = "TreeListColumn1"
        Me.colMasterAccountName.MinWidth = 33
        Me.colMasterAccountName.Name = "colMasterAccountName"
        Me.colMasterAccountName.Visible = True
        Me.colMasterAccountName.VisibleIndex = 0
        Me.colMasterAccountName.Width = 92
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "open_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "open_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "open_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "open_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("content_16x16.png", "images/miscellaneous/content_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/miscellaneous/content_16x16.png"), 4)
        Me.ImageCollection1.Images.SetKeyName(4, "content_16x16.png")
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1073, 470)
        Me.SplitContainerControl1.SplitterPosition = 536
        Me.SplitContainerControl1.TabIndex = 6
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.trvMaster, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(536, 470)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnCopy, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnConsolidationCOA, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(536, 30)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'btnCopy
        '
        Me.btnCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCopy.Location = New System.Drawing.Point(271, 3)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(262, 24)
        Me.btnCopy.TabIndex = 8
        Me.btnCopy.Text = "Copy from Company..."
        '
        'btnConsolidationCOA
        '
        Me.btnConsolidationCOA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnConsolidationCOA.Location = New System.Drawing.Point(3, 3)
        Me.btnConsolidationCOA.Name = "btnConsolidationCOA"
        Me.btnConsolidationCOA.Size = New System.Drawing.Size(262, 24)
        Me.btnConsolidationCOA.TabIndex = 7
        Me.btnConsolidationCOA.Text = "Consolidation Chart of Account"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.trvSecondary, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(532, 470)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.qbSecondaryCompany)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(532, 30)
        Me.PanelControl1.TabIndex = 9
        '
        'qbSecondaryCompany
        '
        Me.qbSecondaryCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbSecondaryCompany.EditValue = -1
        Me.qbSecondaryCompany.Location = New System.Drawing.Point(60, 5)
        Me.qbSecondaryCompany.Name = "qbSecondaryCompany"
        Me.qbSecondaryCompany.QBActiveOnly = True
        Me.qbSecondaryCompany.QBEnabled = True
        Me.qbSecondaryCompany.QBParam1 = -1
        Me.qbSecondaryCompany.QBParam2 = -1
        Me.qbSecondaryCompany.QBText = ""
        Me.qbSecondaryCompany.QBType = LORSAZO.Model.Common.ListType.Branch
        Me.qbSecondaryCompany.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbSecondaryCompany.Size = New System.Drawing.Size(466, 20)
        Me.qbSecondaryCompany.TabIndex = 11
        Me.qbSecondaryCompany.TextFontSize = 8.25!
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 8)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Map with:"
        '
        'trvSecondary
        '
        Me.trvSecondary.AllowDrop = True
        Me.trvSecondary.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.trvSecondary.Appearance.FocusedCell.Options.UseBackColor = True
        Me.trvSecondary.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colSecondaryAccountName, Me.TreeListColumn3})
        Me.trvSecondary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvSecondary.Location = New System.Drawing.Point(3, 33)
        Me.trvSecondary.Name = "trvSecondary"
        Me.trvSecondary.OptionsBehavior.AutoChangeParent = False
        Me.trvSecondary.OptionsBehavior.Editable = False
        Me.trvSecondary.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
        Me.trvSecondary.OptionsFind.AlwaysVisible = True
        Me.trvSecondary.OptionsView.ShowHorzLines = False
        Me.trvSecondary.OptionsView.ShowIndicator = False
        Me.trvSecondary.OptionsView.ShowVertLines = False
        Me.trvSecondary.SelectImageList = Me.ImageCollection1
        Me.trvSecondary.Size = New System.Drawing.Size(526, 434)
        Me.trvSecondary.TabIndex = 8
        '
        'colSecondaryAccountName
        '
        Me.colSecondaryAccountName.Caption = "Account Name"
        Me.colSecondaryAccountName.FieldName = "TreeListColumn2"
        Me.colSecondaryAccountName.MinWidth = 33
        Me.colSecondaryAccountName.Name = "colSecondaryAccountName"
        Me.colSecondaryAccountName.Visible = True
        Me.colSecondaryAccountName.VisibleIndex = 0
        Me.colSecondaryAccountName.Width = 92
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.Caption = "Consolidation Account"
        Me.TreeListColumn3.FieldName = "ConsolidationAccountName"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(990, 479)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(909, 479)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        '
        'ConsolidationMappingFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1077, 505)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "ConsolidationMappingFrm"
        Me.Text = "Consolidation COA"
        CType(Me.trvMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.trvSecondary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trvMaster As DevExpress.XtraTreeList.TreeList
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnConsolidationCOA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents trvSecondary As DevExpress.XtraTreeList.TreeList
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents colMasterAccountName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSecondaryAccountName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbSecondaryCompany As QBrowseFieldCtrl
End Class
