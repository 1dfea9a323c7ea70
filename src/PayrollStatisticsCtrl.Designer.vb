<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PayrollStatisticsCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEntityName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWithIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWithoutIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdData.Location = New System.Drawing.Point(3, 33)
        Me.grdData.MainView = Me.GridView1
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(401, 237)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEntityName, Me.colWithIBAN, Me.colWithoutIBAN, Me.colTotal})
        Me.GridView1.GridControl = Me.grdData
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 25
        '
        'colEntityName
        '
        Me.colEntityName.Caption = "Name"
        Me.colEntityName.FieldName = "EntityName"
        Me.colEntityName.Name = "colEntityName"
        Me.colEntityName.Visible = True
        Me.colEntityName.VisibleIndex = 0
        Me.colEntityName.Width = 162
        '
        'colWithIBAN
        '
        Me.colWithIBAN.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colWithIBAN.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.colWithIBAN.AppearanceCell.Options.UseFont = True
        Me.colWithIBAN.AppearanceCell.Options.UseForeColor = True
        Me.colWithIBAN.AppearanceCell.Options.UseTextOptions = True
        Me.colWithIBAN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWithIBAN.AppearanceHeader.Options.UseTextOptions = True
        Me.colWithIBAN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWithIBAN.Caption = "With IBAN"
        Me.colWithIBAN.FieldName = "WithIBAN"
        Me.colWithIBAN.Name = "colWithIBAN"
        Me.colWithIBAN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WithIBAN", "SUM={0:0.##}")})
        Me.colWithIBAN.Visible = True
        Me.colWithIBAN.VisibleIndex = 1
        Me.colWithIBAN.Width = 74
        '
        'colWithoutIBAN
        '
        Me.colWithoutIBAN.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colWithoutIBAN.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colWithoutIBAN.AppearanceCell.Options.UseFont = True
        Me.colWithoutIBAN.AppearanceCell.Options.UseForeColor = True
        Me.colWithoutIBAN.AppearanceCell.Options.UseTextOptions = True
        Me.colWithoutIBAN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWithoutIBAN.AppearanceHeader.Options.UseTextOptions = True
        Me.colWithoutIBAN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWithoutIBAN.Caption = "Without IBAN"
        Me.colWithoutIBAN.FieldName = "WithoutIBAN"
        Me.colWithoutIBAN.Name = "colWithoutIBAN"
        Me.colWithoutIBAN.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WithoutIBAN", "SUM={0:0.##}")})
        Me.colWithoutIBAN.Visible = True
        Me.colWithoutIBAN.VisibleIndex = 2
        Me.colWithoutIBAN.Width = 109
        '
        'colTotal
        '
        Me.colTotal.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colTotal.AppearanceCell.ForeColor = System.Drawing.Color.RoyalBlue
        Me.colTotal.AppearanceCell.Options.UseFont = True
        Me.colTotal.AppearanceCell.Options.UseForeColor = True
        Me.colTotal.AppearanceCell.Options.UseTextOptions = True
        Me.colTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotal.Caption = "Total"
        Me.colTotal.FieldName = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "SUM={0:0.##}")})
        Me.colTotal.Visible = True
        Me.colTotal.VisibleIndex = 3
        Me.colTotal.Width = 54
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdData, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(407, 273)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(5)
        Me.lblTitle.Size = New System.Drawing.Size(401, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "By Projects"
        '
        'PayrollStatisticsCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "PayrollStatisticsCtrl"
        Me.Size = New System.Drawing.Size(407, 273)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEntityName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWithIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWithoutIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
End Class
