<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LogTableFrm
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.chkEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPKColumn = New DevExpress.XtraEditors.LabelControl()
        Me.txtPKColumnName = New DevExpress.XtraEditors.TextEdit()
        Me.lblModule = New DevExpress.XtraEditors.LabelControl()
        Me.ddlModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.qbParent = New LORSAZO.QBrowseFieldCtrl()
        Me.lblParent = New DevExpress.XtraEditors.LabelControl()
        Me.lblTableName = New DevExpress.XtraEditors.LabelControl()
        Me.txtTableName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPKColumnName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(372, 172)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkEnabled)
        Me.tabGeneral.Controls.Add(Me.lblPKColumn)
        Me.tabGeneral.Controls.Add(Me.txtPKColumnName)
        Me.tabGeneral.Controls.Add(Me.lblModule)
        Me.tabGeneral.Controls.Add(Me.ddlModule)
        Me.tabGeneral.Controls.Add(Me.qbParent)
        Me.tabGeneral.Controls.Add(Me.lblParent)
        Me.tabGeneral.Controls.Add(Me.lblTableName)
        Me.tabGeneral.Controls.Add(Me.txtTableName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(366, 144)
        Me.tabGeneral.Text = "General"
        '
        'chkEnabled
        '
        Me.chkEnabled.EditValue = True
        Me.chkEnabled.Location = New System.Drawing.Point(102, 116)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Properties.Caption = "Enabled"
        Me.chkEnabled.Size = New System.Drawing.Size(75, 19)
        Me.chkEnabled.TabIndex = 4
        '
        'lblPKColumn
        '
        Me.lblPKColumn.Location = New System.Drawing.Point(12, 93)
        Me.lblPKColumn.Name = "lblPKColumn"
        Me.lblPKColumn.Size = New System.Drawing.Size(54, 13)
        Me.lblPKColumn.TabIndex = 23
        Me.lblPKColumn.Text = "PK Column:"
        '
        'txtPKColumnName
        '
        Me.txtPKColumnName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPKColumnName.Location = New System.Drawing.Point(102, 90)
        Me.txtPKColumnName.Name = "txtPKColumnName"
        Me.txtPKColumnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPKColumnName.Size = New System.Drawing.Size(257, 20)
        Me.txtPKColumnName.TabIndex = 3
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(12, 41)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(38, 13)
        Me.lblModule.TabIndex = 21
        Me.lblModule.Text = "Module:"
        '
        'ddlModule
        '
        Me.ddlModule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlModule.Location = New System.Drawing.Point(102, 38)
        Me.ddlModule.Name = "ddlModule"
        Me.ddlModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlModule.Properties.NullText = ""
        Me.ddlModule.Properties.ShowHeader = False
        Me.ddlModule.Size = New System.Drawing.Size(257, 20)
        Me.ddlModule.TabIndex = 1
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
        Me.qbParent.QBType = LORSAZO.Model.Common.ListType.tblTables
        Me.qbParent.QBView = LORSAZO.QuickBrowseView.TreeView
        Me.qbParent.Size = New System.Drawing.Size(257, 20)
        Me.qbParent.TabIndex = 0
        Me.qbParent.TextFontSize = 8.25!
        '
        'lblParent
        '
        Me.lblParent.Location = New System.Drawing.Point(14, 15)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(36, 13)
        Me.lblParent.TabIndex = 14
        Me.lblParent.Text = "Parent:"
        '
        'lblTableName
        '
        Me.lblTableName.Location = New System.Drawing.Point(12, 67)
        Me.lblTableName.Name = "lblTableName"
        Me.lblTableName.Size = New System.Drawing.Size(60, 13)
        Me.lblTableName.TabIndex = 17
        Me.lblTableName.Text = "Table Name:"
        '
        'txtTableName
        '
        Me.txtTableName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTableName.Location = New System.Drawing.Point(102, 64)
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTableName.Size = New System.Drawing.Size(257, 20)
        Me.txtTableName.TabIndex = 2
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(378, 235)
        Me.DetailsBarCtl1.TabIndex = 1
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'LogTableFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 235)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LogTableFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log Table"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPKColumnName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblTableName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTableName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblParent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents qbParent As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents chkEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblPKColumn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPKColumnName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblModule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlModule As DevExpress.XtraEditors.LookUpEdit
End Class
