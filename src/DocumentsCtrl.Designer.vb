<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentsCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.grdDocs = New DevExpress.XtraGrid.GridControl()
        Me.grdvDocs = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlButtons.SuspendLayout()
        CType(Me.grdDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnAdd)
        Me.pnlButtons.Controls.Add(Me.btnOpen)
        Me.pnlButtons.Controls.Add(Me.btnDelete)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(450, 32)
        Me.pnlButtons.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(4, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(85, 4)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Open"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(166, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        '
        'grdDocs
        '
        Me.grdDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDocs.Location = New System.Drawing.Point(0, 32)
        Me.grdDocs.MainView = Me.grdvDocs
        Me.grdDocs.Name = "grdDocs"
        Me.grdDocs.Size = New System.Drawing.Size(450, 218)
        Me.grdDocs.TabIndex = 1
        Me.grdDocs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvDocs})
        '
        'grdvDocs
        '
        Me.grdvDocs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFileName, Me.colNote, Me.colCreatedOn})
        Me.grdvDocs.GridControl = Me.grdDocs
        Me.grdvDocs.Name = "grdvDocs"
        Me.grdvDocs.OptionsBehavior.Editable = False
        Me.grdvDocs.OptionsView.ShowGroupPanel = False
        '
        'colFileName
        '
        Me.colFileName.Caption = "File Name"
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.Visible = True
        Me.colFileName.VisibleIndex = 0
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 1
        '
        'colCreatedOn
        '
        Me.colCreatedOn.Caption = "Created On"
        Me.colCreatedOn.FieldName = "CreatedOn"
        Me.colCreatedOn.Name = "colCreatedOn"
        Me.colCreatedOn.Visible = True
        Me.colCreatedOn.VisibleIndex = 2
        '
        'DocumentsCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdDocs)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "DocumentsCtrl"
        Me.Size = New System.Drawing.Size(450, 250)
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.grdDocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdDocs As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvDocs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedOn As DevExpress.XtraGrid.Columns.GridColumn

End Class
