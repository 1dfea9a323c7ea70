<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankLetterInspectionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankLetterInspectionFrm))
        Me.grdMissed = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsDischarged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSponsored = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContractType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlContractType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabMissed = New DevExpress.XtraTab.XtraTabPage()
        Me.tabExtras = New DevExpress.XtraTab.XtraTabPage()
        Me.grdExtra = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colIsHold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdMissed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabMissed.SuspendLayout()
        Me.tabExtras.SuspendLayout()
        CType(Me.grdExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdMissed
        '
        Me.grdMissed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMissed.Location = New System.Drawing.Point(0, 0)
        Me.grdMissed.MainView = Me.GridView1
        Me.grdMissed.Name = "grdMissed"
        Me.grdMissed.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlContractType})
        Me.grdMissed.Size = New System.Drawing.Size(628, 376)
        Me.grdMissed.TabIndex = 0
        Me.grdMissed.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName, Me.colIsDischarged, Me.colIsSponsored, Me.colContractType, Me.colIsHold})
        Me.GridView1.GridControl = Me.grdMissed
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeName
        '
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 0
        Me.colEmployeeName.Width = 257
        '
        'colIsDischarged
        '
        Me.colIsDischarged.Caption = "Discharged"
        Me.colIsDischarged.FieldName = "IsDischarged"
        Me.colIsDischarged.Name = "colIsDischarged"
        Me.colIsDischarged.Visible = True
        Me.colIsDischarged.VisibleIndex = 3
        Me.colIsDischarged.Width = 100
        '
        'colIsSponsored
        '
        Me.colIsSponsored.Caption = "Sponsored"
        Me.colIsSponsored.FieldName = "IsSponsored"
        Me.colIsSponsored.Name = "colIsSponsored"
        Me.colIsSponsored.Visible = True
        Me.colIsSponsored.VisibleIndex = 4
        Me.colIsSponsored.Width = 102
        '
        'colContractType
        '
        Me.colContractType.Caption = "Contract Type"
        Me.colContractType.ColumnEdit = Me.ddlContractType
        Me.colContractType.FieldName = "ContractTypeId"
        Me.colContractType.Name = "colContractType"
        Me.colContractType.Visible = True
        Me.colContractType.VisibleIndex = 1
        Me.colContractType.Width = 161
        '
        'ddlContractType
        '
        Me.ddlContractType.AutoHeight = False
        Me.ddlContractType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlContractType.Name = "ddlContractType"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(7, 9)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(255, 13)
        Me.lblTotal.TabIndex = 37
        Me.lblTotal.Text = "0 Employees should be included in the payroll"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(566, 435)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "Cancel"
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnExport.Location = New System.Drawing.Point(3, 434)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(131, 23)
        Me.btnExport.TabIndex = 39
        Me.btnExport.Text = "Export to Excel"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(7, 28)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabMissed
        Me.XtraTabControl1.Size = New System.Drawing.Size(634, 404)
        Me.XtraTabControl1.TabIndex = 40
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMissed, Me.tabExtras})
        '
        'tabMissed
        '
        Me.tabMissed.Controls.Add(Me.grdMissed)
        Me.tabMissed.Name = "tabMissed"
        Me.tabMissed.Size = New System.Drawing.Size(628, 376)
        Me.tabMissed.Text = "Missed Employees"
        '
        'tabExtras
        '
        Me.tabExtras.Controls.Add(Me.grdExtra)
        Me.tabExtras.Name = "tabExtras"
        Me.tabExtras.Size = New System.Drawing.Size(628, 376)
        Me.tabExtras.Text = "Extra Employees"
        '
        'grdExtra
        '
        Me.grdExtra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdExtra.Location = New System.Drawing.Point(0, 0)
        Me.grdExtra.MainView = Me.GridView2
        Me.grdExtra.Name = "grdExtra"
        Me.grdExtra.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.grdExtra.Size = New System.Drawing.Size(628, 376)
        Me.grdExtra.TabIndex = 1
        Me.grdExtra.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView2.GridControl = Me.grdExtra
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsFind.AlwaysVisible = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Employee"
        Me.GridColumn1.FieldName = "EmployeeName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 257
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Discharged"
        Me.GridColumn2.FieldName = "IsDischarged"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 100
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Sponsored"
        Me.GridColumn3.FieldName = "IsSponsored"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 102
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Contract Type"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn4.FieldName = "ContractTypeId"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 161
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'colIsHold
        '
        Me.colIsHold.Caption = "Hold"
        Me.colIsHold.FieldName = "IsHold"
        Me.colIsHold.Name = "colIsHold"
        Me.colIsHold.Visible = True
        Me.colIsHold.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Hold"
        Me.GridColumn5.FieldName = "IsHold"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        '
        'BankLetterInspectionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(646, 463)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblTotal)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BankLetterInspectionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Missed Employees"
        CType(Me.grdMissed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlContractType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabMissed.ResumeLayout(False)
        Me.tabExtras.ResumeLayout(False)
        CType(Me.grdExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub

    Friend WithEvents grdMissed As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsDischarged As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsSponsored As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContractType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlContractType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabMissed As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabExtras As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdExtra As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colIsHold As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
End Class
