<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocNumListFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocNumListFrm))
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdvList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colModule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlModule = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlDocNumType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDigits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDigits = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colPrefix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNextNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNextNumber = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colSuffix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPreview = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDocNumType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.Location = New System.Drawing.Point(6, 6)
        Me.grdList.MainView = Me.grdvList
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtDigits, Me.txtNextNumber, Me.ddlModule, Me.ddlDocNumType})
        Me.grdList.Size = New System.Drawing.Size(523, 314)
        Me.grdList.TabIndex = 0
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvList})
        '
        'grdvList
        '
        Me.grdvList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colModule, Me.colTypeName, Me.colDigits, Me.colPrefix, Me.colNextNumber, Me.colSuffix, Me.colPreview})
        Me.grdvList.GridControl = Me.grdList
        Me.grdvList.GroupCount = 1
        Me.grdvList.Name = "grdvList"
        Me.grdvList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvList.OptionsView.ShowGroupPanel = False
        Me.grdvList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModule, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colModule
        '
        Me.colModule.Caption = "Module"
        Me.colModule.ColumnEdit = Me.ddlModule
        Me.colModule.FieldName = "ModuleId"
        Me.colModule.Name = "colModule"
        Me.colModule.OptionsColumn.AllowEdit = False
        Me.colModule.Visible = True
        Me.colModule.VisibleIndex = 0
        '
        'ddlModule
        '
        Me.ddlModule.AutoHeight = False
        Me.ddlModule.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlModule.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlModule.Name = "ddlModule"
        Me.ddlModule.NullText = ""
        Me.ddlModule.ShowFooter = False
        Me.ddlModule.ShowHeader = False
        Me.ddlModule.ShowLines = False
        '
        'colTypeName
        '
        Me.colTypeName.Caption = "Doc. Type"
        Me.colTypeName.ColumnEdit = Me.ddlDocNumType
        Me.colTypeName.FieldName = "DocNumTypeId"
        Me.colTypeName.Name = "colTypeName"
        Me.colTypeName.OptionsColumn.AllowEdit = False
        Me.colTypeName.Visible = True
        Me.colTypeName.VisibleIndex = 0
        Me.colTypeName.Width = 151
        '
        'ddlDocNumType
        '
        Me.ddlDocNumType.AutoHeight = False
        Me.ddlDocNumType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDocNumType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlDocNumType.Name = "ddlDocNumType"
        Me.ddlDocNumType.NullText = ""
        Me.ddlDocNumType.ShowFooter = False
        Me.ddlDocNumType.ShowHeader = False
        Me.ddlDocNumType.ShowLines = False
        '
        'colDigits
        '
        Me.colDigits.Caption = "Digits"
        Me.colDigits.ColumnEdit = Me.txtDigits
        Me.colDigits.FieldName = "Digits"
        Me.colDigits.Name = "colDigits"
        Me.colDigits.Visible = True
        Me.colDigits.VisibleIndex = 1
        Me.colDigits.Width = 40
        '
        'txtDigits
        '
        Me.txtDigits.AutoHeight = False
        Me.txtDigits.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDigits.MaxLength = 12
        Me.txtDigits.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtDigits.MinValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txtDigits.Name = "txtDigits"
        '
        'colPrefix
        '
        Me.colPrefix.Caption = "Prefix"
        Me.colPrefix.FieldName = "Prefix"
        Me.colPrefix.Name = "colPrefix"
        Me.colPrefix.Visible = True
        Me.colPrefix.VisibleIndex = 2
        Me.colPrefix.Width = 53
        '
        'colNextNumber
        '
        Me.colNextNumber.Caption = "Next Number"
        Me.colNextNumber.ColumnEdit = Me.txtNextNumber
        Me.colNextNumber.FieldName = "NextNumber"
        Me.colNextNumber.Name = "colNextNumber"
        Me.colNextNumber.Visible = True
        Me.colNextNumber.VisibleIndex = 3
        Me.colNextNumber.Width = 74
        '
        'txtNextNumber
        '
        Me.txtNextNumber.AutoHeight = False
        Me.txtNextNumber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNextNumber.MaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtNextNumber.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNextNumber.Name = "txtNextNumber"
        '
        'colSuffix
        '
        Me.colSuffix.Caption = "Suffix"
        Me.colSuffix.FieldName = "Suffix"
        Me.colSuffix.Name = "colSuffix"
        Me.colSuffix.Visible = True
        Me.colSuffix.VisibleIndex = 4
        Me.colSuffix.Width = 52
        '
        'colPreview
        '
        Me.colPreview.Caption = "Preview"
        Me.colPreview.FieldName = "Preview"
        Me.colPreview.Name = "colPreview"
        Me.colPreview.OptionsColumn.AllowEdit = False
        Me.colPreview.Visible = True
        Me.colPreview.VisibleIndex = 5
        Me.colPreview.Width = 135
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(454, 326)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(373, 326)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'DocNumListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 355)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grdList)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocNumListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documents Numbering"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDocNumType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colModule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDigits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefix As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNextNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSuffix As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreview As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDigits As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents txtNextNumber As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents ddlModule As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlDocNumType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
