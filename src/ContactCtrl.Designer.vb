<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ContactCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactCtrl))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobileNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExtension = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlTitle = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(0, 32)
        Me.grdData.MainView = Me.grdView
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlTitle})
        Me.grdData.Size = New System.Drawing.Size(552, 259)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFullName, Me.colMobileNo, Me.colPhoneNo, Me.colExtension, Me.colJobTitle, Me.colEmail, Me.colTitle})
        Me.grdView.GridControl = Me.grdData
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsFind.AlwaysVisible = True
        '
        'colFullName
        '
        Me.colFullName.Caption = "Name"
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Visible = True
        Me.colFullName.VisibleIndex = 1
        Me.colFullName.Width = 100
        '
        'colMobileNo
        '
        Me.colMobileNo.Caption = "Mobile #"
        Me.colMobileNo.FieldName = "MobileNo"
        Me.colMobileNo.Name = "colMobileNo"
        Me.colMobileNo.Visible = True
        Me.colMobileNo.VisibleIndex = 3
        Me.colMobileNo.Width = 74
        '
        'colPhoneNo
        '
        Me.colPhoneNo.Caption = "Phone #"
        Me.colPhoneNo.FieldName = "PhoneNo"
        Me.colPhoneNo.Name = "colPhoneNo"
        Me.colPhoneNo.Visible = True
        Me.colPhoneNo.VisibleIndex = 4
        Me.colPhoneNo.Width = 60
        '
        'colExtension
        '
        Me.colExtension.Caption = "Ext."
        Me.colExtension.FieldName = "Extension"
        Me.colExtension.Name = "colExtension"
        Me.colExtension.Visible = True
        Me.colExtension.VisibleIndex = 5
        Me.colExtension.Width = 50
        '
        'colJobTitle
        '
        Me.colJobTitle.Caption = "Position"
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 2
        Me.colJobTitle.Width = 102
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 6
        Me.colEmail.Width = 116
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.ColumnEdit = Me.ddlTitle
        Me.colTitle.FieldName = "TitleId"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 0
        Me.colTitle.Width = 32
        '
        'ddlTitle
        '
        Me.ddlTitle.AutoHeight = False
        Me.ddlTitle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlTitle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlTitle.Name = "ddlTitle"
        Me.ddlTitle.NullText = ""
        '
        'btnNew
        '
        Me.btnNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNew.ImageOptions.SvgImage = CType(resources.GetObject("btnNew.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNew.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNew.Location = New System.Drawing.Point(3, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 4
        Me.btnNew.Text = "New"
        '
        'ContactCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.grdData)
        Me.Name = "ContactCtrl"
        Me.Size = New System.Drawing.Size(552, 291)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobileNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhoneNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtension As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlTitle As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
End Class
