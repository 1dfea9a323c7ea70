<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EmployeeStatementFrm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grdStatement = New DevExpress.XtraGrid.GridControl()
        Me.grdvStatement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalEarning = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalDeduction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetSalary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaidAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.grdStatement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdStatement.MainView = Me.grdvStatement
        Me.grdStatement.Name = "grdStatement"
        Me.grdStatement.TabIndex = 0
        Me.grdStatement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvStatement})
        Me.grdvStatement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMonth, Me.colTotalEarning, Me.colTotalDeduction, Me.colNetSalary, Me.colPaidAmount, Me.colBalance})
        Me.grdvStatement.GridControl = Me.grdStatement
        Me.grdvStatement.Name = "grdvStatement"
        Me.grdvStatement.OptionsBehavior.Editable = False
        Me.grdvStatement.OptionsView.ShowFooter = True
        Me.grdvStatement.OptionsView.ShowGroupPanel = False
        Me.colMonth.Caption = "Month"
        Me.colMonth.DisplayFormat.FormatString = "MMM-yyyy"
        Me.colMonth.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colMonth.FieldName = "colMonth"
        Me.colMonth.Name = "colMonth"
        Me.colMonth.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colMonth.Visible = True
        Me.colMonth.VisibleIndex = 0
        Me.colTotalEarning.Caption = "Earning"
        Me.colTotalEarning.FieldName = "TotalEarning"
        Me.colTotalEarning.Name = "colTotalEarning"
        Me.colTotalEarning.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalEarning", "{0:n3}")})
        Me.colTotalEarning.Visible = True
        Me.colTotalEarning.VisibleIndex = 1
        Me.colTotalDeduction.Caption = "Deduction"
        Me.colTotalDeduction.FieldName = "TotalDeduction"
        Me.colTotalDeduction.Name = "colTotalDeduction"
        Me.colTotalDeduction.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalDeduction", "{0:n3}")})
        Me.colTotalDeduction.Visible = True
        Me.colTotalDeduction.VisibleIndex = 2
        Me.colNetSalary.Caption = "Net Salary"
        Me.colNetSalary.FieldName = "NetSalary"
        Me.colNetSalary.Name = "colNetSalary"
        Me.colNetSalary.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetSalary", "{0:n3}")})
        Me.colNetSalary.Visible = True
        Me.colNetSalary.VisibleIndex = 3
        Me.colPaidAmount.Caption = "Paid"
        Me.colPaidAmount.FieldName = "PaidAmount"
        Me.colPaidAmount.Name = "colPaidAmount"
        Me.colPaidAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PaidAmount", "{0:n3}")})
        Me.colPaidAmount.Visible = True
        Me.colPaidAmount.VisibleIndex = 4
        Me.colBalance.Caption = "Balance"
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Balance", "{0:n3}")})
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 5
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.grdStatement)
        Me.Name = "EmployeeStatementFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Statement"
        CType(Me.grdStatement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvStatement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grdStatement As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvStatement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalEarning As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalDeduction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNetSalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaidAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
End Class
