<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvailableChequesListFrm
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
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBankAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesignName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 6)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(476, 354)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBankAccountName, Me.colItemNo, Me.colDesignName})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupCount = 1
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsView.ShowGroupPanel = False
        Me.grdvData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colBankAccountName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colBankAccountName
        '
        Me.colBankAccountName.Caption = "Bank Account"
        Me.colBankAccountName.FieldName = "BankAccountName"
        Me.colBankAccountName.Name = "colBankAccountName"
        Me.colBankAccountName.Visible = True
        Me.colBankAccountName.VisibleIndex = 0
        '
        'colItemNo
        '
        Me.colItemNo.Caption = "Cheque #"
        Me.colItemNo.FieldName = "ItemNo"
        Me.colItemNo.Name = "colItemNo"
        Me.colItemNo.Visible = True
        Me.colItemNo.VisibleIndex = 0
        '
        'colDesignName
        '
        Me.colDesignName.Caption = "Design"
        Me.colDesignName.FieldName = "DesignName"
        Me.colDesignName.Name = "colDesignName"
        Me.colDesignName.Visible = True
        Me.colDesignName.VisibleIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(382, 366)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'AvailableChequesListFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(486, 417)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.btnCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AvailableChequesListFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Available Cheques List"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBankAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDesignName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
