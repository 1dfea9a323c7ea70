<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DisountPolicyFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DisountPolicyFrm))
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPolicyDiscount = New DevExpress.XtraTab.XtraTabPage()
        Me.grdPolicyDiscount = New DevExpress.XtraGrid.GridControl()
        Me.grdvPolicyDiscount = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaxDiscountPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtMaxDiscountPerc = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabPolicyDiscount.SuspendLayout()
        CType(Me.grdPolicyDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPolicyDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxDiscountPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(235, 366)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(316, 366)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabPolicyDiscount
        Me.XtraTabControl1.Size = New System.Drawing.Size(389, 360)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolicyDiscount})
        '
        'tabPolicyDiscount
        '
        Me.tabPolicyDiscount.Controls.Add(Me.grdPolicyDiscount)
        Me.tabPolicyDiscount.Name = "tabPolicyDiscount"
        Me.tabPolicyDiscount.Size = New System.Drawing.Size(383, 332)
        Me.tabPolicyDiscount.Text = "Discount Policy"
        '
        'grdPolicyDiscount
        '
        Me.grdPolicyDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPolicyDiscount.Location = New System.Drawing.Point(0, 0)
        Me.grdPolicyDiscount.MainView = Me.grdvPolicyDiscount
        Me.grdPolicyDiscount.Name = "grdPolicyDiscount"
        Me.grdPolicyDiscount.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtMaxDiscountPerc})
        Me.grdPolicyDiscount.Size = New System.Drawing.Size(383, 332)
        Me.grdPolicyDiscount.TabIndex = 0
        Me.grdPolicyDiscount.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.[Base].BaseView() {Me.grdvPolicyDiscount})
        '
        'grdvPolicyDiscount
        '
        Me.grdvPolicyDiscount.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDisplayName, Me.colMaxDiscountPerc})
        Me.grdvPolicyDiscount.GridControl = Me.grdPolicyDiscount
        Me.grdvPolicyDiscount.Name = "grdvPolicyDiscount"
        Me.grdvPolicyDiscount.OptionsView.ShowGroupPanel = False
        '
        'colDisplayName
        '
        Me.colDisplayName.Caption = "Sales Agent"
        Me.colDisplayName.FieldName = "DisplayName"
        Me.colDisplayName.Name = "colDisplayName"
        Me.colDisplayName.OptionsColumn.AllowEdit = False
        Me.colDisplayName.Visible = True
        Me.colDisplayName.VisibleIndex = 0
        Me.colDisplayName.Width = 243
        '
        'colMaxDiscountPerc
        '
        Me.colMaxDiscountPerc.Caption = "Max. Discount %"
        Me.colMaxDiscountPerc.ColumnEdit = Me.txtMaxDiscountPerc
        Me.colMaxDiscountPerc.FieldName = "MaxDiscountPerc"
        Me.colMaxDiscountPerc.Name = "colMaxDiscountPerc"
        Me.colMaxDiscountPerc.Visible = True
        Me.colMaxDiscountPerc.VisibleIndex = 1
        Me.colMaxDiscountPerc.Width = 122
        '
        'txtMaxDiscountPerc
        '
        Me.txtMaxDiscountPerc.AutoHeight = False
        Me.txtMaxDiscountPerc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMaxDiscountPerc.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtMaxDiscountPerc.Name = "txtMaxDiscountPerc"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DisountPolicyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(396, 393)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DisountPolicyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Discount Policy"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabPolicyDiscount.ResumeLayout(False)
        CType(Me.grdPolicyDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPolicyDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxDiscountPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPolicyDiscount As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdPolicyDiscount As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPolicyDiscount As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDisplayName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaxDiscountPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtMaxDiscountPerc As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
