<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListCtl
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
        Me.pnlTools = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRestore = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkActiveOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWithDeleted = New DevExpress.XtraEditors.CheckEdit()
        Me.grdList = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblRecords = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTools.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlTools.Controls.Add(Me.btnPrint)
        Me.pnlTools.Controls.Add(Me.lblFrom)
        Me.pnlTools.Controls.Add(Me.dtpFrom)
        Me.pnlTools.Controls.Add(Me.lblTo)
        Me.pnlTools.Controls.Add(Me.dtpTo)
        Me.pnlTools.Controls.Add(Me.lblCompany)
        Me.pnlTools.Controls.Add(Me.ddlCompany)
        Me.pnlTools.Controls.Add(Me.chkActiveOnly)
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
        'btnPrint
        '
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"
        '
        'lblFrom
        '
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblFrom.Size = New System.Drawing.Size(32, 18)
        Me.lblFrom.TabIndex = 7
        Me.lblFrom.Text = "From:"
        '
        'dtpFrom
        '
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtpFrom.TabIndex = 8
        '
        'lblTo
        '
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTo.Size = New System.Drawing.Size(20, 18)
        Me.lblTo.TabIndex = 9
        Me.lblTo.Text = "To:"
        '
        'dtpTo
        '
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(100, 20)
        Me.dtpTo.TabIndex = 10
        '
        'lblCompany
        '
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblCompany.Size = New System.Drawing.Size(50, 18)
        Me.lblCompany.TabIndex = 11
        Me.lblCompany.Text = "Company:"
        '
        'ddlCompany
        '
        Me.ddlCompany.Name = "ddlCompany"
        Me.ddlCompany.Size = New System.Drawing.Size(160, 20)
        Me.ddlCompany.TabIndex = 12
        '
        'chkActiveOnly
        '
        Me.chkActiveOnly.Name = "chkActiveOnly"
        Me.chkActiveOnly.Properties.Caption = "Active Only"
        Me.chkActiveOnly.Size = New System.Drawing.Size(90, 20)
        Me.chkActiveOnly.TabIndex = 13
        '
        'chkWithDeleted
        '
        Me.chkWithDeleted.Name = "chkWithDeleted"
        Me.chkWithDeleted.Properties.Caption = "With Deleted"
        Me.chkWithDeleted.Size = New System.Drawing.Size(95, 20)
        Me.chkWithDeleted.TabIndex = 14
        '
        'grdList
        '
        Me.grdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdList.Location = New System.Drawing.Point(0, 30)
        Me.grdList.MainView = Me.grdView
        Me.grdList.Name = "grdList"
        Me.grdList.Size = New System.Drawing.Size(800, 400)
        Me.grdList.TabIndex = 1
        Me.grdList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.GridControl = Me.grdList
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'lblRecords
        '
        Me.lblRecords.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRecords.Location = New System.Drawing.Point(0, 430)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(800, 20)
        Me.lblRecords.TabIndex = 2
        '
        'ListCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.lblRecords)
        Me.Controls.Add(Me.pnlTools)
        Me.Name = "ListCtl"
        Me.Size = New System.Drawing.Size(800, 450)
        Me.pnlTools.ResumeLayout(False)
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCompany As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkActiveOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWithDeleted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdList As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblRecords As DevExpress.XtraEditors.LabelControl
End Class
