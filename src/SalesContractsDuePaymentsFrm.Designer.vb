<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SalesContractsDuePaymentsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesContractsDuePaymentsFrm))
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReqQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrderNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAltOrderNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrderDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettledAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDueAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        CType(Me.txtReqQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.Appearance.Options.UseFont = True
        Me.btnSelect.ImageOptions.Image = CType(resources.GetObject("btnSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(921, 400)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(83, 24)
        Me.btnSelect.TabIndex = 15
        Me.btnSelect.Text = "Select"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(5, 400)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(83, 24)
        Me.btnRefresh.TabIndex = 13
        Me.btnRefresh.Text = "Refresh"
        '
        'txtReqQuantity
        '
        Me.txtReqQuantity.AutoHeight = False
        Me.txtReqQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtReqQuantity.Name = "txtReqQuantity"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(1010, 401)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 24)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'ddlStatus
        '
        Me.ddlStatus.AutoHeight = False
        Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Name = "ddlStatus"
        '
        'grdvData
        '
        Me.grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCustomerName, Me.colOrderNo, Me.colAltOrderNo, Me.colOrderDate, Me.colNote, Me.colAmount, Me.colCurrencyCode, Me.colLCAmount, Me.colSettledAmount, Me.colDueAmount, Me.colDueDate})
        Me.grdvData.GridControl = Me.grdData
        Me.grdvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CNT", Nothing, "({0})")})
        Me.grdvData.Name = "grdvData"
        Me.grdvData.OptionsBehavior.Editable = False
        Me.grdvData.OptionsFind.AlwaysVisible = True
        Me.grdvData.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdvData.OptionsSelection.MultiSelect = True
        Me.grdvData.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'colCustomerName
        '
        Me.colCustomerName.Caption = "Customer"
        Me.colCustomerName.FieldName = "CustomerName"
        Me.colCustomerName.Name = "colCustomerName"
        Me.colCustomerName.Visible = True
        Me.colCustomerName.VisibleIndex = 1
        Me.colCustomerName.Width = 183
        '
        'colOrderNo
        '
        Me.colOrderNo.Caption = "Contract #"
        Me.colOrderNo.FieldName = "OrderNo"
        Me.colOrderNo.Name = "colOrderNo"
        Me.colOrderNo.Visible = True
        Me.colOrderNo.VisibleIndex = 2
        Me.colOrderNo.Width = 88
        '
        'colAltOrderNo
        '
        Me.colAltOrderNo.Caption = "Manual #"
        Me.colAltOrderNo.FieldName = "AltOrderNo"
        Me.colAltOrderNo.Name = "colAltOrderNo"
        Me.colAltOrderNo.Visible = True
        Me.colAltOrderNo.VisibleIndex = 3
        Me.colAltOrderNo.Width = 66
        '
        'colOrderDate
        '
        Me.colOrderDate.Caption = "Contract Date"
        Me.colOrderDate.FieldName = "OrderDate"
        Me.colOrderDate.Name = "colOrderDate"
        Me.colOrderDate.Visible = True
        Me.colOrderDate.VisibleIndex = 4
        Me.colOrderDate.Width = 86
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 9
        Me.colNote.Width = 190
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 5
        Me.colAmount.Width = 56
        '
        'colCurrencyCode
        '
        Me.colCurrencyCode.Caption = "CUR"
        Me.colCurrencyCode.FieldName = "CurrencyCode"
        Me.colCurrencyCode.Name = "colCurrencyCode"
        Me.colCurrencyCode.Visible = True
        Me.colCurrencyCode.VisibleIndex = 6
        Me.colCurrencyCode.Width = 46
        '
        'colLCAmount
        '
        Me.colLCAmount.Caption = "Amount"
        Me.colLCAmount.FieldName = "LCAmount"
        Me.colLCAmount.Name = "colLCAmount"
        Me.colLCAmount.Visible = True
        Me.colLCAmount.VisibleIndex = 7
        Me.colLCAmount.Width = 59
        '
        'colSettledAmount
        '
        Me.colSettledAmount.Caption = "Invoiced Amount"
        Me.colSettledAmount.FieldName = "SettledAmount"
        Me.colSettledAmount.Name = "colSettledAmount"
        Me.colSettledAmount.Visible = True
        Me.colSettledAmount.VisibleIndex = 8
        Me.colSettledAmount.Width = 119
        '
        'colDueAmount
        '
        Me.colDueAmount.Caption = "Due Amount"
        Me.colDueAmount.FieldName = "DueAmount"
        Me.colDueAmount.Name = "colDueAmount"
        Me.colDueAmount.Visible = True
        Me.colDueAmount.VisibleIndex = 10
        Me.colDueAmount.Width = 81
        '
        'colDueDate
        '
        Me.colDueDate.Caption = "Due Date"
        Me.colDueDate.FieldName = "DueDate"
        Me.colDueDate.Name = "colDueDate"
        Me.colDueDate.Visible = True
        Me.colDueDate.VisibleIndex = 11
        Me.colDueDate.Width = 77
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 6)
        Me.grdData.MainView = Me.grdvData
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus, Me.txtReqQuantity})
        Me.grdData.Size = New System.Drawing.Size(1094, 389)
        Me.grdData.TabIndex = 12
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvData})
        '
        'SalesContractsDuePaymentsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1104, 430)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grdData)
        Me.Name = "SalesContractsDuePaymentsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Contracts Due Payments"
        CType(Me.txtReqQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtReqQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrderNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAltOrderNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrderDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSettledAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDueAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
End Class
