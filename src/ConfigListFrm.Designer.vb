<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigListFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigListFrm))
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdvList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colModule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlModule = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlConfigType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConfigDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDigits = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.txtNextNumber = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlConfigType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdList
        '
        Me.grdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList.Location = New System.Drawing.Point(6, 6)
        Me.grdList.MainView = Me.grdvList
        Me.grdList.Name = "grdList"
        Me.grdList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtDigits, Me.txtNextNumber, Me.ddlModule, Me.ddlConfigType})
        Me.grdList.Size = New System.Drawing.Size(523, 314)
        Me.grdList.TabIndex = 0
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvList})
        '
        'grdvList
        '
        Me.grdvList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colModule, Me.colTypeName, Me.colValue, Me.colConfigDescription})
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
        Me.colTypeName.Caption = "Config. Type"
        Me.colTypeName.ColumnEdit = Me.ddlConfigType
        Me.colTypeName.FieldName = "ConfigTypeId"
        Me.colTypeName.Name = "colTypeName"
        Me.colTypeName.OptionsColumn.AllowEdit = False
        Me.colTypeName.Visible = True
        Me.colTypeName.VisibleIndex = 0
        Me.colTypeName.Width = 188
        '
        'ddlConfigType
        '
        Me.ddlConfigType.AutoHeight = False
        Me.ddlConfigType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlConfigType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlConfigType.Name = "ddlConfigType"
        Me.ddlConfigType.NullText = ""
        Me.ddlConfigType.ShowFooter = False
        Me.ddlConfigType.ShowHeader = False
        Me.ddlConfigType.ShowLines = False
        '
        'colValue
        '
        Me.colValue.Caption = "Value"
        Me.colValue.FieldName = "ConfigValue"
        Me.colValue.Name = "colValue"
        Me.colValue.Visible = True
        Me.colValue.VisibleIndex = 2
        Me.colValue.Width = 107
        '
        'colConfigDescription
        '
        Me.colConfigDescription.Caption = "Description"
        Me.colConfigDescription.FieldName = "ConfigDescription"
        Me.colConfigDescription.Name = "colConfigDescription"
        Me.colConfigDescription.OptionsColumn.AllowEdit = False
        Me.colConfigDescription.Visible = True
        Me.colConfigDescription.VisibleIndex = 1
        Me.colConfigDescription.Width = 210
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
        'txtNextNumber
        '
        Me.txtNextNumber.AutoHeight = False
        Me.txtNextNumber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNextNumber.MaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtNextNumber.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNextNumber.Name = "txtNextNumber"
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
        'ConfigListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 355)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grdList)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurations"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlConfigType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colModule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDigits As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents txtNextNumber As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlModule As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlConfigType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colConfigDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
