<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentScheduleFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentScheduleFrm))
        Me.lblPaymentPlan = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPaymentPlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTotalAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.grdScheduleItems = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPaymentType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colSettledAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDueAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkAllocateSelector = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInstallments = New DevExpress.XtraEditors.LabelControl()
        Me.txtInstallments = New DevExpress.XtraEditors.SpinEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.RecordInfoCtl1 = New LORSAZO.RecordInfoCtl()
        Me.chkLocalCurrency = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowSettled = New DevExpress.XtraEditors.CheckEdit()
        Me.colAllocateSelector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtTotalSettled = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotalSettled = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDue = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalDue = New DevExpress.XtraEditors.CalcEdit()
        CType(Me.ddlPaymentPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdScheduleItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllocateSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocalCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowSettled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSettled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPaymentPlan
        '
        Me.lblPaymentPlan.Location = New System.Drawing.Point(214, 15)
        Me.lblPaymentPlan.Name = "lblPaymentPlan"
        Me.lblPaymentPlan.Size = New System.Drawing.Size(69, 13)
        Me.lblPaymentPlan.TabIndex = 0
        Me.lblPaymentPlan.Text = "Payment Plan:"
        '
        'ddlPaymentPlan
        '
        Me.ddlPaymentPlan.Location = New System.Drawing.Point(294, 12)
        Me.ddlPaymentPlan.Name = "ddlPaymentPlan"
        Me.ddlPaymentPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPaymentPlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPaymentPlan.Properties.NullText = ""
        Me.ddlPaymentPlan.Properties.ReadOnly = True
        Me.ddlPaymentPlan.Properties.ShowHeader = False
        Me.ddlPaymentPlan.Size = New System.Drawing.Size(222, 20)
        Me.ddlPaymentPlan.TabIndex = 13
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Location = New System.Drawing.Point(5, 15)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(68, 13)
        Me.lblTotalAmount.TabIndex = 14
        Me.lblTotalAmount.Text = "Total Amount:"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalAmount.Location = New System.Drawing.Point(101, 12)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTotalAmount.Properties.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalAmount.TabIndex = 15
        '
        'grdScheduleItems
        '
        Me.grdScheduleItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdScheduleItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdScheduleItems.Location = New System.Drawing.Point(5, 90)
        Me.grdScheduleItems.MainView = Me.grdView
        Me.grdScheduleItems.Name = "grdScheduleItems"
        Me.grdScheduleItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPaymentType, Me.txtAmount, Me.chkAllocateSelector})
        Me.grdScheduleItems.Size = New System.Drawing.Size(767, 315)
        Me.grdScheduleItems.TabIndex = 16
        Me.grdScheduleItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDueDate, Me.colPaymentType, Me.colAmount, Me.colSettledAmount, Me.colDueAmount})
        Me.grdView.GridControl = Me.grdScheduleItems
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.grdView.OptionsView.ShowFooter = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'colDueDate
        '
        Me.colDueDate.Caption = "Due Date"
        Me.colDueDate.FieldName = "DueDate"
        Me.colDueDate.Name = "colDueDate"
        Me.colDueDate.Visible = True
        Me.colDueDate.VisibleIndex = 0
        Me.colDueDate.Width = 105
        '
        'colPaymentType
        '
        Me.colPaymentType.Caption = "Payment Type"
        Me.colPaymentType.ColumnEdit = Me.ddlPaymentType
        Me.colPaymentType.FieldName = "PaymentTypeId"
        Me.colPaymentType.Name = "colPaymentType"
        Me.colPaymentType.Visible = True
        Me.colPaymentType.VisibleIndex = 1
        Me.colPaymentType.Width = 202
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
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.ColumnEdit = Me.txtAmount
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 2
        Me.colAmount.Width = 133
        '
        'txtAmount
        '
        Me.txtAmount.AutoHeight = False
        Me.txtAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Name = "txtAmount"
        '
        'colSettledAmount
        '
        Me.colSettledAmount.Caption = "Settled"
        Me.colSettledAmount.FieldName = "SettledAmount"
        Me.colSettledAmount.Name = "colSettledAmount"
        Me.colSettledAmount.OptionsColumn.AllowEdit = False
        Me.colSettledAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SettledAmount", "SUM={0:0.##}")})
        Me.colSettledAmount.Visible = True
        Me.colSettledAmount.VisibleIndex = 3
        Me.colSettledAmount.Width = 114
        '
        'colDueAmount
        '
        Me.colDueAmount.Caption = "Due"
        Me.colDueAmount.FieldName = "DueAmount"
        Me.colDueAmount.Name = "colDueAmount"
        Me.colDueAmount.OptionsColumn.AllowEdit = False
        Me.colDueAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DueAmount", "SUM={0:0.##}")})
        Me.colDueAmount.Visible = True
        Me.colDueAmount.VisibleIndex = 4
        Me.colDueAmount.Width = 141
        '
        'chkAllocateSelector
        '
        Me.chkAllocateSelector.AutoHeight = False
        Me.chkAllocateSelector.Name = "chkAllocateSelector"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSave.Location = New System.Drawing.Point(616, 411)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(697, 411)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        '
        'btnSchedule
        '
        Me.btnSchedule.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSchedule.Appearance.Options.UseFont = True
        Me.btnSchedule.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSchedule.ImageOptions.SvgImage = CType(resources.GetObject("btnSchedule.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSchedule.Location = New System.Drawing.Point(400, 38)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Size = New System.Drawing.Size(116, 46)
        Me.btnSchedule.TabIndex = 19
        Me.btnSchedule.Tag = "0"
        Me.btnSchedule.Text = "Schedule"
        '
        'lblInstallments
        '
        Me.lblInstallments.Location = New System.Drawing.Point(214, 41)
        Me.lblInstallments.Name = "lblInstallments"
        Me.lblInstallments.Size = New System.Drawing.Size(62, 13)
        Me.lblInstallments.TabIndex = 20
        Me.lblInstallments.Text = "Installments:"
        '
        'txtInstallments
        '
        Me.txtInstallments.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtInstallments.Location = New System.Drawing.Point(294, 38)
        Me.txtInstallments.Name = "txtInstallments"
        Me.txtInstallments.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtInstallments.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtInstallments.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtInstallments.Size = New System.Drawing.Size(100, 20)
        Me.txtInstallments.TabIndex = 21
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(214, 67)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(54, 13)
        Me.lblStartDate.TabIndex = 22
        Me.lblStartDate.Text = "Start Date:"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(294, 64)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpStartDate.TabIndex = 23
        '
        'RecordInfoCtl1
        '
        Me.RecordInfoCtl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RecordInfoCtl1.Location = New System.Drawing.Point(5, 414)
        Me.RecordInfoCtl1.Name = "RecordInfoCtl1"
        Me.RecordInfoCtl1.Size = New System.Drawing.Size(20, 20)
        Me.RecordInfoCtl1.TabIndex = 38
        '
        'chkLocalCurrency
        '
        Me.chkLocalCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLocalCurrency.Location = New System.Drawing.Point(630, 12)
        Me.chkLocalCurrency.Name = "chkLocalCurrency"
        Me.chkLocalCurrency.Properties.Caption = "Amount in Local Currency"
        Me.chkLocalCurrency.Size = New System.Drawing.Size(150, 19)
        Me.chkLocalCurrency.TabIndex = 44
        '
        'chkShowSettled
        '
        Me.chkShowSettled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowSettled.Location = New System.Drawing.Point(630, 34)
        Me.chkShowSettled.Name = "chkShowSettled"
        Me.chkShowSettled.Properties.Caption = "Show settled amounts"
        Me.chkShowSettled.Size = New System.Drawing.Size(150, 19)
        Me.chkShowSettled.TabIndex = 43
        '
        'colAllocateSelector
        '
        Me.colAllocateSelector.Caption = " "
        Me.colAllocateSelector.FieldName = "AllocateSelector"
        Me.colAllocateSelector.Name = "colAllocateSelector"
        Me.colAllocateSelector.Width = 23
        '
        'txtTotalSettled
        '
        Me.txtTotalSettled.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSettled.Location = New System.Drawing.Point(101, 38)
        Me.txtTotalSettled.Name = "txtTotalSettled"
        Me.txtTotalSettled.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTotalSettled.Properties.ReadOnly = True
        Me.txtTotalSettled.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalSettled.TabIndex = 46
        '
        'lblTotalSettled
        '
        Me.lblTotalSettled.Location = New System.Drawing.Point(5, 41)
        Me.lblTotalSettled.Name = "lblTotalSettled"
        Me.lblTotalSettled.Size = New System.Drawing.Size(65, 13)
        Me.lblTotalSettled.TabIndex = 47
        Me.lblTotalSettled.Text = "Total Settled:"
        '
        'lblTotalDue
        '
        Me.lblTotalDue.Location = New System.Drawing.Point(5, 67)
        Me.lblTotalDue.Name = "lblTotalDue"
        Me.lblTotalDue.Size = New System.Drawing.Size(50, 13)
        Me.lblTotalDue.TabIndex = 49
        Me.lblTotalDue.Text = "Total Due:"
        '
        'txtTotalDue
        '
        Me.txtTotalDue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalDue.Location = New System.Drawing.Point(101, 64)
        Me.txtTotalDue.Name = "txtTotalDue"
        Me.txtTotalDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTotalDue.Properties.ReadOnly = True
        Me.txtTotalDue.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalDue.TabIndex = 48
        '
        'PaymentScheduleFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 440)
        Me.Controls.Add(Me.lblTotalDue)
        Me.Controls.Add(Me.txtTotalDue)
        Me.Controls.Add(Me.lblTotalSettled)
        Me.Controls.Add(Me.txtTotalSettled)
        Me.Controls.Add(Me.chkLocalCurrency)
        Me.Controls.Add(Me.chkShowSettled)
        Me.Controls.Add(Me.RecordInfoCtl1)
        Me.Controls.Add(Me.lblPaymentPlan)
        Me.Controls.Add(Me.ddlPaymentPlan)
        Me.Controls.Add(Me.lblTotalAmount)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtTotalAmount)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSchedule)
        Me.Controls.Add(Me.grdScheduleItems)
        Me.Controls.Add(Me.lblInstallments)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.txtInstallments)
        Me.Controls.Add(Me.lblStartDate)
        Me.Name = "PaymentScheduleFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment Schedule"
        CType(Me.ddlPaymentPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdScheduleItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllocateSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstallments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocalCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowSettled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSettled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPaymentPlan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPaymentPlan As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblTotalAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents grdScheduleItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSettledAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDueAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInstallments As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInstallments As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ddlPaymentType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents chkAllocateSelector As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RecordInfoCtl1 As LORSAZO.RecordInfoCtl
    Friend WithEvents chkLocalCurrency As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowSettled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colAllocateSelector As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTotalSettled As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTotalSettled As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalDue As DevExpress.XtraEditors.CalcEdit
End Class
