<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WidgetSelectorFrm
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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.grdWidgets = New DevExpress.XtraGrid.GridControl()
        Me.grdvWidgets = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWidgetName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWidgetType = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdWidgets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvWidgets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(253, 447)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(334, 447)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'grdWidgets
        '
        Me.grdWidgets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdWidgets.Location = New System.Drawing.Point(5, 5)
        Me.grdWidgets.MainView = Me.grdvWidgets
        Me.grdWidgets.Name = "grdWidgets"
        Me.grdWidgets.Size = New System.Drawing.Size(406, 438)
        Me.grdWidgets.TabIndex = 7
        Me.grdWidgets.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvWidgets})
        '
        'grdvWidgets
        '
        Me.grdvWidgets.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWidgetName, Me.colGroupName, Me.colWidgetType})
        Me.grdvWidgets.GridControl = Me.grdWidgets
        Me.grdvWidgets.GroupCount = 1
        Me.grdvWidgets.GroupFormat = "[#image]{1} {2}"
        Me.grdvWidgets.Name = "grdvWidgets"
        Me.grdvWidgets.OptionsBehavior.Editable = False
        Me.grdvWidgets.OptionsDetail.EnableMasterViewMode = False
        Me.grdvWidgets.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvWidgets.OptionsSelection.MultiSelect = True
        Me.grdvWidgets.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvWidgets.OptionsView.ShowGroupPanel = False
        Me.grdvWidgets.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colWidgetName
        '
        Me.colWidgetName.Caption = "Widget Name"
        Me.colWidgetName.FieldName = "WidgetName"
        Me.colWidgetName.Name = "colWidgetName"
        Me.colWidgetName.Visible = True
        Me.colWidgetName.VisibleIndex = 1
        Me.colWidgetName.Width = 193
        '
        'colGroupName
        '
        Me.colGroupName.Caption = "Group"
        Me.colGroupName.FieldName = "GroupName"
        Me.colGroupName.Name = "colGroupName"
        Me.colGroupName.Visible = True
        Me.colGroupName.VisibleIndex = 1
        '
        'colWidgetType
        '
        Me.colWidgetType.Caption = "Type"
        Me.colWidgetType.FieldName = "WidgetType"
        Me.colWidgetType.Name = "colWidgetType"
        Me.colWidgetType.Visible = True
        Me.colWidgetType.VisibleIndex = 2
        Me.colWidgetType.Width = 116
        '
        'WidgetSelectorFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 476)
        Me.Controls.Add(Me.grdWidgets)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WidgetSelectorFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Widget Selector"
        CType(Me.grdWidgets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvWidgets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdWidgets As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvWidgets As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colWidgetName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWidgetType As DevExpress.XtraGrid.Columns.GridColumn
End Class
