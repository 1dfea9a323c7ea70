<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssociateCtrl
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
        Me.tblLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.lstFrom = New DevExpress.XtraEditors.ListBoxControl()
        Me.pnlButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemoveAll = New DevExpress.XtraEditors.SimpleButton()
        Me.lstTo = New DevExpress.XtraEditors.ListBoxControl()
        Me.tblLayout.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblLayout
        '
        Me.tblLayout.ColumnCount = 3
        Me.tblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblLayout.Controls.Add(Me.lstFrom, 0, 0)
        Me.tblLayout.Controls.Add(Me.pnlButtons, 1, 0)
        Me.tblLayout.Controls.Add(Me.lstTo, 2, 0)
        Me.tblLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblLayout.Location = New System.Drawing.Point(0, 0)
        Me.tblLayout.Name = "tblLayout"
        Me.tblLayout.RowCount = 1
        Me.tblLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblLayout.Size = New System.Drawing.Size(450, 250)
        Me.tblLayout.TabIndex = 0
        '
        'lstFrom
        '
        Me.lstFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFrom.Name = "lstFrom"
        Me.lstFrom.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstFrom.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlButtons.Controls.Add(Me.btnAdd)
        Me.pnlButtons.Controls.Add(Me.btnAddAll)
        Me.pnlButtons.Controls.Add(Me.btnRemove)
        Me.pnlButtons.Controls.Add(Me.btnRemoveAll)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(5, 40)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(34, 23)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = ">"
        '
        'btnAddAll
        '
        Me.btnAddAll.Location = New System.Drawing.Point(5, 69)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(34, 23)
        Me.btnAddAll.TabIndex = 1
        Me.btnAddAll.Text = ">>"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(5, 108)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(34, 23)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "<"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Location = New System.Drawing.Point(5, 137)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(34, 23)
        Me.btnRemoveAll.TabIndex = 3
        Me.btnRemoveAll.Text = "<<"
        '
        'lstTo
        '
        Me.lstTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTo.Name = "lstTo"
        Me.lstTo.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTo.TabIndex = 2
        '
        'AssociateCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tblLayout)
        Me.Name = "AssociateCtrl"
        Me.Size = New System.Drawing.Size(450, 250)
        Me.pnlButtons.ResumeLayout(False)
        Me.tblLayout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstFrom As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents pnlButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemoveAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstTo As DevExpress.XtraEditors.ListBoxControl

End Class
