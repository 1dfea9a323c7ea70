<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OUFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OUFrm))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnGoogleMaps = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLatitude = New DevExpress.XtraEditors.CalcEdit()
        Me.txtLongitude = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAltOUName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltOUName = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.ddlOUType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.qbParent = New LORSAZO.QBrowseFieldCtrl()
        Me.UserRoleOUCtl1 = New LORSAZO.UserRoleOUCtl()
        Me.lblParent = New DevExpress.XtraEditors.LabelControl()
        Me.lblOUName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.DimensionsCtrl1 = New LORSAZO.DimensionsCtrl()
        Me.tabDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentsCtrl1 = New LORSAZO.DocumentsCtrl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxDistance = New DevExpress.XtraEditors.CalcEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtLatitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLongitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltOUName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlOUType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDimensions.SuspendLayout()
        Me.tabDocuments.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxDistance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(618, 397)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabDimensions, Me.tabDocuments})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl5)
        Me.tabGeneral.Controls.Add(Me.txtMaxDistance)
        Me.tabGeneral.Controls.Add(Me.btnGoogleMaps)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.txtLatitude)
        Me.tabGeneral.Controls.Add(Me.txtLongitude)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.lblAltOUName)
        Me.tabGeneral.Controls.Add(Me.txtAltOUName)
        Me.tabGeneral.Controls.Add(Me.lblDescription)
        Me.tabGeneral.Controls.Add(Me.txtDescription)
        Me.tabGeneral.Controls.Add(Me.ddlOUType)
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.qbParent)
        Me.tabGeneral.Controls.Add(Me.UserRoleOUCtl1)
        Me.tabGeneral.Controls.Add(Me.lblParent)
        Me.tabGeneral.Controls.Add(Me.lblOUName)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(612, 369)
        Me.tabGeneral.Text = "General"
        '
        'btnGoogleMaps
        '
        Me.btnGoogleMaps.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnGoogleMaps.ImageOptions.SvgImage = CType(resources.GetObject("btnGoogleMaps.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGoogleMaps.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnGoogleMaps.Location = New System.Drawing.Point(584, 340)
        Me.btnGoogleMaps.Name = "btnGoogleMaps"
        Me.btnGoogleMaps.Size = New System.Drawing.Size(22, 26)
        Me.btnGoogleMaps.TabIndex = 47
        Me.btnGoogleMaps.Text = "Location on Google Maps"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Location = New System.Drawing.Point(182, 346)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 46
        Me.LabelControl3.Text = "Longitude:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(9, 346)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 45
        Me.LabelControl2.Text = "Latitude:"
        '
        'txtLatitude
        '
        Me.txtLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtLatitude.Location = New System.Drawing.Point(68, 342)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLatitude.Size = New System.Drawing.Size(100, 20)
        Me.txtLatitude.TabIndex = 44
        '
        'txtLongitude
        '
        Me.txtLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtLongitude.Location = New System.Drawing.Point(250, 342)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLongitude.Size = New System.Drawing.Size(100, 20)
        Me.txtLongitude.TabIndex = 43
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(268, 93)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl1.TabIndex = 42
        Me.LabelControl1.Text = "Sort No.:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(318, 90)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(44, 20)
        Me.txtSortNo.TabIndex = 41
        '
        'chkIsActive
        '
        Me.chkIsActive.EditValue = True
        Me.chkIsActive.Location = New System.Drawing.Point(531, 6)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 40
        '
        'lblAltOUName
        '
        Me.lblAltOUName.Location = New System.Drawing.Point(9, 67)
        Me.lblAltOUName.Name = "lblAltOUName"
        Me.lblAltOUName.Size = New System.Drawing.Size(69, 13)
        Me.lblAltOUName.TabIndex = 39
        Me.lblAltOUName.Text = "Alt. OU Name:"
        '
        'txtAltOUName
        '
        Me.txtAltOUName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAltOUName.Location = New System.Drawing.Point(102, 64)
        Me.txtAltOUName.Name = "txtAltOUName"
        Me.txtAltOUName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAltOUName.Size = New System.Drawing.Size(260, 20)
        Me.txtAltOUName.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(368, 12)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 13)
        Me.lblDescription.TabIndex = 37
        Me.lblDescription.Text = "Description:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(368, 31)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(238, 79)
        Me.txtDescription.TabIndex = 4
        '
        'ddlOUType
        '
        Me.ddlOUType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlOUType.Location = New System.Drawing.Point(102, 90)
        Me.ddlOUType.Name = "ddlOUType"
        Me.ddlOUType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlOUType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlOUType.Properties.NullText = ""
        Me.ddlOUType.Properties.ShowHeader = False
        Me.ddlOUType.Size = New System.Drawing.Size(119, 20)
        Me.ddlOUType.TabIndex = 3
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(9, 93)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 18
        Me.lblType.Text = "Type:"
        '
        'qbParent
        '
        Me.qbParent.EditValue = -1
        Me.qbParent.Location = New System.Drawing.Point(102, 12)
        Me.qbParent.Name = "qbParent"
        Me.qbParent.QBActiveOnly = True
        Me.qbParent.QBEnabled = True
        Me.qbParent.QBParam1 = -1
        Me.qbParent.QBParam2 = -1
        Me.qbParent.QBText = ""
        Me.qbParent.QBType = LORSAZO.Model.Common.ListType.OU
        Me.qbParent.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbParent.Size = New System.Drawing.Size(260, 20)
        Me.qbParent.TabIndex = 0
        Me.qbParent.TextFontSize = 8.25!
        '
        'UserRoleOUCtl1
        '
        Me.UserRoleOUCtl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserRoleOUCtl1.Location = New System.Drawing.Point(6, 116)
        Me.UserRoleOUCtl1.Name = "UserRoleOUCtl1"
        Me.UserRoleOUCtl1.ReferId = -2
        Me.UserRoleOUCtl1.ReferType = LORSAZO.UserRoleOUCtl.RefType.OU
        Me.UserRoleOUCtl1.Size = New System.Drawing.Size(601, 220)
        Me.UserRoleOUCtl1.TabIndex = 5
        '
        'lblParent
        '
        Me.lblParent.Location = New System.Drawing.Point(9, 15)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(36, 13)
        Me.lblParent.TabIndex = 14
        Me.lblParent.Text = "Parent:"
        '
        'lblOUName
        '
        Me.lblOUName.Location = New System.Drawing.Point(9, 41)
        Me.lblOUName.Name = "lblOUName"
        Me.lblOUName.Size = New System.Drawing.Size(49, 13)
        Me.lblOUName.TabIndex = 17
        Me.lblOUName.Text = "OU Name:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(102, 38)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(260, 20)
        Me.txtName.TabIndex = 1
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.DimensionsCtrl1)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(612, 369)
        Me.tabDimensions.Text = "Dimensions"
        '
        'DimensionsCtrl1
        '
        Me.DimensionsCtrl1.AllowAddNew = False
        Me.DimensionsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DimensionsCtrl1.IsReadOnly = False
        Me.DimensionsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCtrl1.Name = "DimensionsCtrl1"
        Me.DimensionsCtrl1.Size = New System.Drawing.Size(612, 369)
        Me.DimensionsCtrl1.TabIndex = 15
        Me.DimensionsCtrl1.WithPerc = False
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.DocumentsCtrl1)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Size = New System.Drawing.Size(612, 369)
        Me.tabDocuments.Text = "Documents"
        '
        'DocumentsCtrl1
        '
        Me.DocumentsCtrl1._CompanyId = -1
        Me.DocumentsCtrl1.DMSDocumentId = ""
        Me.DocumentsCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentsCtrl1.DocumentsReadOnly = False
        Me.DocumentsCtrl1.FolderId = -1
        Me.DocumentsCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentsCtrl1.Name = "DocumentsCtrl1"
        Me.DocumentsCtrl1.RefId = -1
        Me.DocumentsCtrl1.RefName = "coOU"
        Me.DocumentsCtrl1.Size = New System.Drawing.Size(612, 369)
        Me.DocumentsCtrl1.TabIndex = 0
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
        Me.DetailsBarCtl1.ListName = ""
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(624, 460)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(358, 345)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl5.TabIndex = 49
        Me.LabelControl5.Text = "Max. Distance (K.M):"
        '
        'txtMaxDistance
        '
        Me.txtMaxDistance.Location = New System.Drawing.Point(465, 342)
        Me.txtMaxDistance.Name = "txtMaxDistance"
        Me.txtMaxDistance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMaxDistance.Size = New System.Drawing.Size(113, 20)
        Me.txtMaxDistance.TabIndex = 48
        '
        'OUFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 460)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OUFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OU"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtLatitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLongitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltOUName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlOUType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDimensions.ResumeLayout(False)
        Me.tabDocuments.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxDistance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblOUName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblParent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserRoleOUCtl1 As LORSAZO.UserRoleOUCtl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents qbParent As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlOUType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DimensionsCtrl1 As LORSAZO.DimensionsCtrl
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblAltOUName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAltOUName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLatitude As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtLongitude As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnGoogleMaps As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaxDistance As DevExpress.XtraEditors.CalcEdit
End Class
