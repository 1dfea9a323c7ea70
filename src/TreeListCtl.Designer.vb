<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeListCtl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnExpandAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCollapseAll = New DevExpress.XtraEditors.SimpleButton()
        Me.trvList = New DevExpress.XtraTreeList.TreeList()
        Me.pnlTools = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRestore = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.chkWithDeleted = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlTools.SuspendLayout()
        CType(Me.trvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTools
        '
        Me.pnlTools.AutoSize = True
        Me.pnlTools.Controls.Add(Me.btnSelect)
        Me.pnlTools.Controls.Add(Me.btnNew)
        Me.pnlTools.Controls.Add(Me.btnDelete)
        Me.pnlTools.Controls.Add(Me.btnRestore)
        Me.pnlTools.Controls.Add(Me.btnRefresh)
        Me.pnlTools.Controls.Add(Me.btnExport)
        Me.pnlTools.Controls.Add(Me.btnExpandAll)
        Me.pnlTools.Controls.Add(Me.btnCollapseAll)
        Me.pnlTools.Controls.Add(Me.chkWithDeleted)
        Me.pnlTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTools.Location = New System.Drawing.Point(0, 0)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(800, 30)
        Me.pnlTools.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "Select"
        Me.btnSelect.Visible = False
        '
        'btnNew
        '
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "New"
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        '
        'btnRestore
        '
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(75, 23)
        Me.btnRestore.TabIndex = 3
        Me.btnRestore.Text = "Restore"
        Me.btnRestore.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExport
        '
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 23)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "Export To Excel"
        '
        'chkWithDeleted
        '
        Me.chkWithDeleted.Name = "chkWithDeleted"
        Me.chkWithDeleted.Properties.Caption = "With Deleted"
        Me.chkWithDeleted.Size = New System.Drawing.Size(95, 20)
        Me.chkWithDeleted.TabIndex = 14
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Size = New System.Drawing.Size(75, 23)
        Me.btnExpandAll.TabIndex = 6
        Me.btnExpandAll.Text = "Expand All"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Size = New System.Drawing.Size(75, 23)
        Me.btnCollapseAll.TabIndex = 7
        Me.btnCollapseAll.Text = "Collapse All"
        '
        'trvList
        '
        Me.trvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvList.Location = New System.Drawing.Point(0, 30)
        Me.trvList.Name = "trvList"
        Me.trvList.OptionsBehavior.Editable = False
        Me.trvList.Size = New System.Drawing.Size(800, 420)
        Me.trvList.TabIndex = 1
        '
        'TreeListCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.trvList)
        Me.Controls.Add(Me.pnlTools)
        Me.Name = "TreeListCtl"
        Me.Size = New System.Drawing.Size(800, 450)
        Me.pnlTools.ResumeLayout(False)
        CType(Me.trvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExpandAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCollapseAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents trvList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents chkWithDeleted As DevExpress.XtraEditors.CheckEdit
End Class
