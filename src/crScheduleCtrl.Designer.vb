<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class crScheduleCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(crScheduleCtrl))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colDueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettledAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDueAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPaymentType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.chkAllocateSelector = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.lblTotalAmount = New DevExpress.XtraEditors.LabelControl()
        Me.btnSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTerms = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtInstallments = New DevExpress.XtraEditors.SpinEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.chkLocalCurrency = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTotalAmount = New DevExpress.XtraEditors.TextEdit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllocateSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocalCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdData.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdData.Location = New System.Drawing.Point(5, 55)
        Me.grdData.MainView = Me.grdView
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPaymentType, Me.txtAmount, Me.chkAllocateSelector})
        Me.grdData.Size = New System.Drawing.Size(658, 326)
        Me.grdData.TabIndex = 17
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPerc, Me.colAmount, Me.colDueDate, Me.colNote, Me.colSettledAmount, Me.colDueAmount})
        Me.grdView.GridControl = Me.grdData
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.grdView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colPerc
        '
        Me.colPerc.Caption = "Percentage (%)"
        Me.colPerc.FieldName = "Perc"
        Me.colPerc.Name = "colPerc"
        Me.colPerc.Visible = True
        Me.colPerc.VisibleIndex = 1
        Me.colPerc.Width = 86
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.ColumnEdit = Me.txtAmount
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 2
        Me.colAmount.Width = 67
        '
        'txtAmount
        '
        Me.txtAmount.AutoHeight = False
        Me.txtAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Name = "txtAmount"
        '
        'colDueDate
        '
        Me.colDueDate.Caption = "Due Date"
        Me.colDueDate.FieldName = "DueDate"
        Me.colDueDate.Name = "colDueDate"
        Me.colDueDate.Visible = True
        Me.colDueDate.VisibleIndex = 3
        Me.colDueDate.Width = 79
        '
        'colNote
        '
        Me.colNote.Caption = "Condition"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 4
        Me.colNote.Width = 232
        '
        'colSettledAmount
        '
        Me.colSettledAmount.Caption = "Settled"
        Me.colSettledAmount.FieldName = "SettledAmount"
        Me.colSettledAmount.Name = "colSettledAmount"
        Me.colSettledAmount.OptionsColumn.AllowEdit = False
        Me.colSettledAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SettledAmount", "SUM={0:0.##}")})
        Me.colSettledAmount.Visible = True
        Me.colSettledAmount.VisibleIndex = 5
        Me.colSettledAmount.Width = 54
        '
        'colDueAmount
        '
        Me.colDueAmount.Caption = "Due"
        Me.colDueAmount.FieldName = "DueAmount"
        Me.colDueAmount.Name = "colDueAmount"
        Me.colDueAmount.OptionsColumn.AllowEdit = False
        Me.colDueAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DueAmount", "SUM={0:0.##}")})
        Me.colDueAmount.Visible = True
        Me.colDueAmount.VisibleIndex = 6
        Me.colDueAmount.Width = 97
        '
        'ddlPaymentType
        '
        Me.ddlPaymentType.AutoHeight = False
        Me.ddlPaymentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPaymentType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlPaymentType.Name = "ddlPaymentType"
        Me.ddlPaymentType.NullText = ""
        Me.ddlPaymentType.ShowFooter = False
        Me.ddlPaymentType.ShowHeader = False
        Me.ddlPaymentType.ShowLines = False
        '
        'chkAllocateSelector
        '
        Me.chkAllocateSelector.AutoHeight = False
        Me.chkAllocateSelector.Name = "chkAllocateSelector"
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Location = New System.Drawing.Point(6, 7)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(28, 13)
        Me.lblTotalAmount.TabIndex = 50
        Me.lblTotalAmount.Text = "Total:"
        '
        'btnSchedule
        '
        Me.btnSchedule.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSchedule.Appearance.Options.UseFont = True
        Me.btnSchedule.ImageOptions.Image = CType(resources.GetObject("btnSchedule.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSchedule.Location = New System.Drawing.Point(394, 5)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Size = New System.Drawing.Size(84, 40)
        Me.btnSchedule.TabIndex = 56
        Me.btnSchedule.Tag = "0"
        Me.btnSchedule.Text = "Schedule"
        '
        'lblTerms
        '
        Me.lblTerms.Location = New System.Drawing.Point(214, 7)
        Me.lblTerms.Name = "lblTerms"
        Me.lblTerms.Size = New System.Drawing.Size(33, 13)
        Me.lblTerms.TabIndex = 57
        Me.lblTerms.Text = "Terms:"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(288, 25)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpStartDate.TabIndex = 60
        '
        'txtInstallments
        '
        Me.txtInstallments.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtInstallments.Location = New System.Drawing.Point(288, 3)
        Me.txtInstallments.Name = "txtInstallments"
        Me.txtInstallments.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtInstallments.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtInstallments.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtInstallments.Size = New System.Drawing.Size(100, 20)
        Me.txtInstallments.TabIndex = 58
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(214, 29)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(54, 13)
        Me.lblStartDate.TabIndex = 59
        Me.lblStartDate.Text = "Start Date:"
        '
        'chkLocalCurrency
        '
        Me.chkLocalCurrency.Location = New System.Drawing.Point(50, 30)
        Me.chkLocalCurrency.Name = "chkLocalCurrency"
        Me.chkLocalCurrency.Properties.Caption = "Amount in Local Currency"
        Me.chkLocalCurrency.Size = New System.Drawing.Size(150, 19)
        Me.chkLocalCurrency.TabIndex = 61
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalAmount.Location = New System.Drawing.Point(50, 4)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalAmount.Properties.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(136, 20)
        Me.txtTotalAmount.TabIndex = 51
        '
        'crScheduleCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkLocalCurrency)
        Me.Controls.Add(Me.btnSchedule)
        Me.Controls.Add(Me.lblTerms)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.txtInstallments)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.lblTotalAmount)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.txtTotalAmount)
        Me.Name = "crScheduleCtrl"
        Me.Size = New System.Drawing.Size(669, 386)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllocateSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstallments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocalCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPaymentType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents colSettledAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDueAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAllocateSelector As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents lblTotalAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTerms As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtInstallments As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkLocalCurrency As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtTotalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
End Class
