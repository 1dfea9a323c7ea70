<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceDeferredCtrl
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
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMonths = New DevExpress.XtraEditors.LabelControl()
        Me.txtMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.grdSchedule = New DevExpress.XtraGrid.GridControl()
        Me.grdvSchedule = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMonth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        Me.lblStartDate.Location = New System.Drawing.Point(10, 13)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Text = "Start Date:"
        Me.dtpStartDate.Location = New System.Drawing.Point(100, 10)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpStartDate.TabIndex = 0
        Me.lblMonths.Location = New System.Drawing.Point(240, 13)
        Me.lblMonths.Name = "lblMonths"
        Me.lblMonths.Text = "Months:"
        Me.txtMonths.Location = New System.Drawing.Point(300, 10)
        Me.txtMonths.Name = "txtMonths"
        Me.txtMonths.Size = New System.Drawing.Size(80, 20)
        Me.txtMonths.TabIndex = 1
        Me.grdSchedule.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdSchedule.Location = New System.Drawing.Point(5, 40)
        Me.grdSchedule.MainView = Me.grdvSchedule
        Me.grdSchedule.Name = "grdSchedule"
        Me.grdSchedule.Size = New System.Drawing.Size(400, 250)
        Me.grdSchedule.TabIndex = 2
        Me.grdSchedule.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSchedule})
        Me.grdvSchedule.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMonth, Me.colAmount})
        Me.grdvSchedule.GridControl = Me.grdSchedule
        Me.grdvSchedule.Name = "grdvSchedule"
        Me.grdvSchedule.OptionsBehavior.Editable = False
        Me.grdvSchedule.OptionsView.ShowGroupPanel = False
        Me.colMonth.Caption = "Month"
        Me.colMonth.FieldName = "Month"
        Me.colMonth.Name = "colMonth"
        Me.colMonth.Visible = True
        Me.colMonth.VisibleIndex = 0
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblStartDate, Me.dtpStartDate, Me.lblMonths, Me.txtMonths, Me.grdSchedule})
        Me.Name = "InvoiceDeferredCtrl"
        Me.Size = New System.Drawing.Size(410, 295)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMonths As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonths As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grdSchedule As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSchedule As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class
