<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutstandingInvoicesFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutstandingInvoicesFrm))
        Me.grdInvoices = New DevExpress.XtraGrid.GridControl()
        Me.grdvInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colInvoiceFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceVhrNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceCurCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceSettledAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceLCDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdInvoices
        '
        Me.grdInvoices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInvoices.Location = New System.Drawing.Point(5, 4)
        Me.grdInvoices.MainView = Me.grdvInvoices
        Me.grdInvoices.Name = "grdInvoices"
        Me.grdInvoices.Size = New System.Drawing.Size(868, 399)
        Me.grdInvoices.TabIndex = 2
        Me.grdInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvInvoices})
        '
        'grdvInvoices
        '
        Me.grdvInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInvoiceFullName, Me.colInvoiceVhrNo, Me.colInvoiceNo, Me.colInvoiceDate, Me.colInvoiceNote, Me.colInvoiceCurCode, Me.colInvoiceAmount, Me.colInvoiceSettledAmount, Me.colInvoiceDue, Me.colInvoiceLCDue})
        Me.grdvInvoices.GridControl = Me.grdInvoices
        Me.grdvInvoices.Name = "grdvInvoices"
        Me.grdvInvoices.OptionsBehavior.Editable = False
        Me.grdvInvoices.OptionsFind.AlwaysVisible = True
        Me.grdvInvoices.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.grdvInvoices.OptionsSelection.MultiSelect = True
        Me.grdvInvoices.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grdvInvoices.OptionsView.ShowFooter = True
        Me.grdvInvoices.OptionsView.ShowGroupPanel = False
        '
        'colInvoiceFullName
        '
        Me.colInvoiceFullName.Caption = "Name"
        Me.colInvoiceFullName.FieldName = "FullName"
        Me.colInvoiceFullName.Name = "colInvoiceFullName"
        Me.colInvoiceFullName.Visible = True
        Me.colInvoiceFullName.VisibleIndex = 1
        Me.colInvoiceFullName.Width = 160
        '
        'colInvoiceVhrNo
        '
        Me.colInvoiceVhrNo.Caption = "GL #"
        Me.colInvoiceVhrNo.FieldName = "VhrNo"
        Me.colInvoiceVhrNo.Name = "colInvoiceVhrNo"
        Me.colInvoiceVhrNo.Visible = True
        Me.colInvoiceVhrNo.VisibleIndex = 2
        Me.colInvoiceVhrNo.Width = 70
        '
        'colInvoiceNo
        '
        Me.colInvoiceNo.Caption = "Invoice #"
        Me.colInvoiceNo.FieldName = "InvoiceNo"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        Me.colInvoiceNo.Visible = True
        Me.colInvoiceNo.VisibleIndex = 3
        Me.colInvoiceNo.Width = 70
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.Caption = "Date"
        Me.colInvoiceDate.FieldName = "DueDate"
        Me.colInvoiceDate.Name = "colInvoiceDate"
        Me.colInvoiceDate.Visible = True
        Me.colInvoiceDate.VisibleIndex = 4
        Me.colInvoiceDate.Width = 71
        '
        'colInvoiceNote
        '
        Me.colInvoiceNote.Caption = "Note"
        Me.colInvoiceNote.FieldName = "Note"
        Me.colInvoiceNote.Name = "colInvoiceNote"
        Me.colInvoiceNote.Visible = True
        Me.colInvoiceNote.VisibleIndex = 5
        Me.colInvoiceNote.Width = 135
        '
        'colInvoiceCurCode
        '
        Me.colInvoiceCurCode.Caption = "Cur"
        Me.colInvoiceCurCode.FieldName = "CurrencyCode"
        Me.colInvoiceCurCode.Name = "colInvoiceCurCode"
        Me.colInvoiceCurCode.Visible = True
        Me.colInvoiceCurCode.VisibleIndex = 6
        Me.colInvoiceCurCode.Width = 32
        '
        'colInvoiceAmount
        '
        Me.colInvoiceAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colInvoiceAmount.AppearanceCell.Options.UseFont = True
        Me.colInvoiceAmount.Caption = "Amount"
        Me.colInvoiceAmount.FieldName = "Amount"
        Me.colInvoiceAmount.Name = "colInvoiceAmount"
        Me.colInvoiceAmount.Visible = True
        Me.colInvoiceAmount.VisibleIndex = 7
        Me.colInvoiceAmount.Width = 62
        '
        'colInvoiceSettledAmount
        '
        Me.colInvoiceSettledAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colInvoiceSettledAmount.AppearanceCell.Options.UseFont = True
        Me.colInvoiceSettledAmount.Caption = "Settled"
        Me.colInvoiceSettledAmount.FieldName = "SettledAmount"
        Me.colInvoiceSettledAmount.Name = "colInvoiceSettledAmount"
        Me.colInvoiceSettledAmount.Visible = True
        Me.colInvoiceSettledAmount.VisibleIndex = 8
        Me.colInvoiceSettledAmount.Width = 84
        '
        'colInvoiceDue
        '
        Me.colInvoiceDue.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colInvoiceDue.AppearanceCell.Options.UseFont = True
        Me.colInvoiceDue.Caption = "Due"
        Me.colInvoiceDue.FieldName = "DueAmount"
        Me.colInvoiceDue.Name = "colInvoiceDue"
        Me.colInvoiceDue.Visible = True
        Me.colInvoiceDue.VisibleIndex = 9
        Me.colInvoiceDue.Width = 77
        '
        'colInvoiceLCDue
        '
        Me.colInvoiceLCDue.Caption = "Due"
        Me.colInvoiceLCDue.FieldName = "LCDueAmount"
        Me.colInvoiceLCDue.Name = "colInvoiceLCDue"
        Me.colInvoiceLCDue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LCDueAmount", "SUM={0:0.##}")})
        Me.colInvoiceLCDue.Visible = True
        Me.colInvoiceLCDue.VisibleIndex = 10
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExport.Appearance.Options.UseFont = True
        Me.btnExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.ImageOptions.SvgImage = CType(resources.GetObject("btnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnExport.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnExport.Location = New System.Drawing.Point(776, 14)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(89, 28)
        Me.btnExport.TabIndex = 41
        Me.btnExport.Text = "Export"
        '
        'OutstandingInvoicesFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 407)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.grdInvoices)
        Me.Name = "OutstandingInvoicesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Outstanding Invoices"
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInvoiceFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceVhrNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceCurCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceSettledAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceLCDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
End Class
