<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequeBookFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChequeBookFrm))
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.grdItems = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlChequeStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.txtNoOfCheques = New DevExpress.XtraEditors.SpinEdit()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.qbDesign = New LORSAZO.QBrowseFieldCtrl()
        Me.lblStartingNumber = New DevExpress.XtraEditors.LabelControl()
        Me.qbBankAccount = New LORSAZO.QBrowseFieldCtrl()
        Me.lblNoOfCheques = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesign = New DevExpress.XtraEditors.LabelControl()
        Me.txtStartingNumber = New DevExpress.XtraEditors.SpinEdit()
        Me.lblBankAccount = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlChequeStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoOfCheques.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartingNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(556, 315)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.PictureEdit1)
        Me.tabGeneral.Controls.Add(Me.grdItems)
        Me.tabGeneral.Controls.Add(Me.txtNoOfCheques)
        Me.tabGeneral.Controls.Add(Me.btnGenerate)
        Me.tabGeneral.Controls.Add(Me.qbDesign)
        Me.tabGeneral.Controls.Add(Me.lblStartingNumber)
        Me.tabGeneral.Controls.Add(Me.qbBankAccount)
        Me.tabGeneral.Controls.Add(Me.lblNoOfCheques)
        Me.tabGeneral.Controls.Add(Me.lblDesign)
        Me.tabGeneral.Controls.Add(Me.txtStartingNumber)
        Me.tabGeneral.Controls.Add(Me.lblBankAccount)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(550, 287)
        Me.tabGeneral.Text = "General"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(216, 249)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(329, 33)
        Me.PictureEdit1.TabIndex = 15
        '
        'grdItems
        '
        Me.grdItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdItems.Location = New System.Drawing.Point(216, 5)
        Me.grdItems.MainView = Me.grdView
        Me.grdItems.Name = "grdItems"
        Me.grdItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlChequeStatus})
        Me.grdItems.Size = New System.Drawing.Size(329, 240)
        Me.grdItems.TabIndex = 7
        Me.grdItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemNo, Me.colStatusId})
        Me.grdView.GridControl = Me.grdItems
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colItemNo
        '
        Me.colItemNo.Caption = "Cheque #"
        Me.colItemNo.FieldName = "ItemNo"
        Me.colItemNo.Name = "colItemNo"
        Me.colItemNo.Visible = True
        Me.colItemNo.VisibleIndex = 0
        Me.colItemNo.Width = 128
        '
        'colStatusId
        '
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.ColumnEdit = Me.ddlChequeStatus
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Name = "colStatusId"
        Me.colStatusId.Visible = True
        Me.colStatusId.VisibleIndex = 1
        Me.colStatusId.Width = 79
        '
        'ddlChequeStatus
        '
        Me.ddlChequeStatus.AutoHeight = False
        Me.ddlChequeStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlChequeStatus.Name = "ddlChequeStatus"
        '
        'txtNoOfCheques
        '
        Me.txtNoOfCheques.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtNoOfCheques.Location = New System.Drawing.Point(12, 178)
        Me.txtNoOfCheques.Name = "txtNoOfCheques"
        Me.txtNoOfCheques.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNoOfCheques.Properties.MaxLength = 4
        Me.txtNoOfCheques.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtNoOfCheques.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNoOfCheques.Size = New System.Drawing.Size(198, 20)
        Me.txtNoOfCheques.TabIndex = 4
        '
        'btnGenerate
        '
        Me.btnGenerate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGenerate.Appearance.Options.UseFont = True
        Me.btnGenerate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGenerate.ImageOptions.SvgImage = CType(resources.GetObject("btnGenerate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGenerate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnGenerate.Location = New System.Drawing.Point(12, 212)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(198, 31)
        Me.btnGenerate.TabIndex = 6
        Me.btnGenerate.Text = "Generate"
        '
        'qbDesign
        '
        Me.qbDesign.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbDesign.EditValue = CType(-1, Long)
        Me.qbDesign.Location = New System.Drawing.Point(11, 79)
        Me.qbDesign.Name = "qbDesign"
        Me.qbDesign.QBActiveOnly = True
        Me.qbDesign.QBEnabled = True
        Me.qbDesign.QBParam1 = -1
        Me.qbDesign.QBParam2 = -1
        Me.qbDesign.QBText = ""
        Me.qbDesign.QBType = LORSAZO.Model.Common.ListType.ChequeDesign
        Me.qbDesign.QBView = QuickBrowseView.ListView
        Me.qbDesign.Size = New System.Drawing.Size(199, 20)
        Me.qbDesign.TabIndex = 3
        Me.qbDesign.TextFontSize = 8.25!
        '
        'lblStartingNumber
        '
        Me.lblStartingNumber.Location = New System.Drawing.Point(11, 114)
        Me.lblStartingNumber.Name = "lblStartingNumber"
        Me.lblStartingNumber.Size = New System.Drawing.Size(82, 13)
        Me.lblStartingNumber.TabIndex = 14
        Me.lblStartingNumber.Text = "Starting Number:"
        '
        'qbBankAccount
        '
        Me.qbBankAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbBankAccount.EditValue = CType(-1, Long)
        Me.qbBankAccount.Location = New System.Drawing.Point(11, 34)
        Me.qbBankAccount.Name = "qbBankAccount"
        Me.qbBankAccount.QBActiveOnly = True
        Me.qbBankAccount.QBEnabled = True
        Me.qbBankAccount.QBParam1 = -1
        Me.qbBankAccount.QBParam2 = -1
        Me.qbBankAccount.QBText = ""
        Me.qbBankAccount.QBType = LORSAZO.Model.Common.ListType.Bankaccount
        Me.qbBankAccount.QBView = QuickBrowseView.ListView
        Me.qbBankAccount.Size = New System.Drawing.Size(199, 20)
        Me.qbBankAccount.TabIndex = 2
        Me.qbBankAccount.TextFontSize = 8.25!
        '
        'lblNoOfCheques
        '
        Me.lblNoOfCheques.Location = New System.Drawing.Point(12, 159)
        Me.lblNoOfCheques.Name = "lblNoOfCheques"
        Me.lblNoOfCheques.Size = New System.Drawing.Size(81, 13)
        Me.lblNoOfCheques.TabIndex = 11
        Me.lblNoOfCheques.Text = "No. Of Cheques:"
        '
        'lblDesign
        '
        Me.lblDesign.Location = New System.Drawing.Point(11, 60)
        Me.lblDesign.Name = "lblDesign"
        Me.lblDesign.Size = New System.Drawing.Size(36, 13)
        Me.lblDesign.TabIndex = 6
        Me.lblDesign.Text = "Design:"
        '
        'txtStartingNumber
        '
        Me.txtStartingNumber.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtStartingNumber.Location = New System.Drawing.Point(11, 133)
        Me.txtStartingNumber.Name = "txtStartingNumber"
        Me.txtStartingNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStartingNumber.Properties.MaxLength = 9
        Me.txtStartingNumber.Properties.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtStartingNumber.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtStartingNumber.Size = New System.Drawing.Size(199, 20)
        Me.txtStartingNumber.TabIndex = 3
        '
        'lblBankAccount
        '
        Me.lblBankAccount.Location = New System.Drawing.Point(11, 15)
        Me.lblBankAccount.Name = "lblBankAccount"
        Me.lblBankAccount.Size = New System.Drawing.Size(69, 13)
        Me.lblBankAccount.TabIndex = 6
        Me.lblBankAccount.Text = "Bank Account:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(561, 378)
        Me.DetailsBarCtl1.TabIndex = 8
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'ChequeBookFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 378)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChequeBookFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque Book"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlChequeStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoOfCheques.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartingNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblNoOfCheques As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNoOfCheques As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtStartingNumber As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblStartingNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents qbDesign As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents qbBankAccount As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblDesign As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBankAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents colItemNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlChequeStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
End Class
